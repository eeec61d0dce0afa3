Imports System
Imports System.Management
Imports System.Text
Imports System.IO
Imports System.Net
Imports System.Web
Imports System.Xml
Imports Microsoft.VisualBasic
Imports System.Security.Cryptography
Imports App
Namespace 덫
Module Networks
    Public ApiControl As New LicenseClient
    Public Ini_Information As New Ini_Info
    Public ConnectionState As Boolean = False    ' 인터넷 연결확인
    Public DB_Connection As Boolean = False
    Public encryptDB As New AesControl(StringDecoder.뎃덯())
    '===============================================================================================================
    ' 프로그램 버전 확인
    Function Program_Version()
        Dim Ver() As String = Application.ProductVersion.ToString.Split(".")
        Return Ver(0) & StringDecoder.뎃덀() & Ver(1) & StringDecoder.뎃덀() & Ver(2)
    End Function

    '================================================== 데이터분석 ======================================================
    ' 사용자 데이터  분석
    Function NewUser_Data_Analyzed(ByVal [as] As String, ByVal by As String)
        Try
            Dim [do] = DirectCast(HttpWebRequest.Create(StringDecoder.뎃댘()), HttpWebRequest)
            Dim ev As String = StringDecoder.뎃덃() & Program_Version() & StringDecoder.뎃덌() & HttpUtility.UrlEncode(Ini_Information.Name) & StringDecoder.뎃덂() & HttpUtility.UrlEncode([as] + StringDecoder.뎃댰() + by) & StringDecoder.뎃댜() & HttpUtility.UrlEncode(Environment.OSVersion.VersionString & StringDecoder.뎃댉() & If(Environment.Is64BitOperatingSystem, StringDecoder.뎃댶(), StringDecoder.뎃댊()))
            Dim ew As Byte() = System.Text.Encoding.UTF8.GetBytes(ev)
            [do].Timeout = 1000 : [do].UserAgent = StringDecoder.뎃댨() : [do].Method = StringDecoder.뎃덜() : [do].ContentType = StringDecoder.뎃댻() : [do].ContentLength = ew.Length
            Dim ex As Stream = [do].GetRequestStream() : ex.Write(ew, 0, ew.Length) : ex.Close()
            Dim ey As Stream = DirectCast([do].GetResponse(), HttpWebResponse).GetResponseStream()
            Dim ez As New StreamReader(ey)
            Dim ex_Value As String = ez.ReadToEnd() : ez.Close()
        Catch
        End Try
        ' 플레이어 리포트
        Dim Player As New ErrorDialog
        Player.txtException.Text = [as]
        Player.txtStackTrace.Text = by
        Player.ShowDialog()
        Return True
    End Function
    '================================================== 로그기록 ======================================================
    '========================== 클라이언트 ===========================
    ' 로그기록
    Sub debug_log(ByVal [as] As String)
        On Error Resume Next
        Using [do] As StreamWriter = File.AppendText(Constant.DebugFile & StringDecoder.뎃덎())
            [do].WriteLine(StringDecoder.뎃뎀(), Date.Now.ToLongTimeString(), Date.Now.ToLongDateString(), [as])
        End Using
    End Sub

    '======================================================================== SQL 제어 【클라이언트】 ==========================================================
    ' MSSQL정보읽기
    Function Reading_MSSQL_Info()
        Dim SqlInfo As New Dictionary(Of String, String)
        SqlInfo.Add(StringDecoder.뎃댚(), StringDecoder.댙())
        SqlInfo.Add(StringDecoder.뎃댕(), StringDecoder.댙())
        SqlInfo.Add(StringDecoder.뎃덚(), StringDecoder.댙())
        Try
            Dim FilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringDecoder.뎃댬()
            If Not File.Exists(FilePath) Then
                Return SqlInfo
            Else
                Dim xml As New Xml.XmlDocument
                Dim ds As New DataSet
                Dim readXML As XmlNodeList
                xml.Load(FilePath)
                ds.ReadXml(New System.Xml.XmlTextReader(New System.IO.StringReader(xml.DocumentElement.OuterXml)))
                readXML = xml.GetElementsByTagName(StringDecoder.뎃댯)
                SqlInfo(StringDecoder.뎃댚()) = ds.Tables(StringDecoder.뎃댪).Rows(0)(StringDecoder.뎃덭).ToString()
                SqlInfo(StringDecoder.뎃댕()) = readXML(0).InnerText
                SqlInfo(StringDecoder.뎃덚()) = ds.Tables(StringDecoder.뎃댪).Rows(0)(StringDecoder.뎃덡).ToString()
                If SqlInfo(StringDecoder.뎃댕()).Trim.Length > 0 Then
                    Dim InstanceName() As String = SqlInfo(StringDecoder.뎃댕()).Split("\")
                    SqlInfo(StringDecoder.뎃댕()) = InstanceName(0)
                End If
            End If
        Catch ex As Exception
        End Try
        Return SqlInfo
    End Function


    ' DB연결상태 체크
    Function CheckDB_Connection(ByVal [as] As String, ByVal by As String, ByVal [do] As String, ByVal ev As Boolean)
        Dim ew As String = StringDecoder.뎃덱()
        Dim ex As String = Constant.GetSQL_ConnectionString([as], by, [do], ev)
        Dim ey As SqlClient.SqlCommand
        Dim ez As SqlClient.SqlConnection = Nothing
        Dim fa As SqlClient.SqlDataReader = Nothing
        Dim Result As String
        Try
            ConnectionState = True
            ez = New SqlClient.SqlConnection(ex)
            ey = ez.CreateCommand()
            ey.CommandText = ew
            ez.Open()
            If Not ez.State = 1 Then
                ConnectionState = False
                Return StringDecoder.댙()
            End If

            fa = ey.ExecuteReader()
            fa.Read()
            Result = fa.GetValue(0).ToString
            fa.Close()
            ez.Close()
        Catch ex2 As Exception
            ConnectionState = False
            Return StringDecoder.댙()
        Finally
            If fa IsNot Nothing Then fa.Dispose()
            If ez IsNot Nothing Then ez.Dispose()
        End Try
        Return Result
    End Function

    ' 캐릭터 접속기록
    Function Address_Log(ByVal [as] As String, ByVal by As String, ByVal [do] As String)
        Dim ev As String = StringDecoder.뎃덖()
        Dim ew As New Dictionary(Of String, String)
        Try
            Dim ex As String = Constant.GetSQL_ConnectionString([as], by, [do])
            ConnectionState = True
            Using ey As SqlClient.SqlConnection = New SqlClient.SqlConnection(ex)
                Dim ez As SqlClient.SqlCommand = ey.CreateCommand()
                ez.CommandText = ev
                ey.Open()
                If Not ey.State = 1 Then
                    ConnectionState = False
                    Return ew
                End If

                Dim fa As SqlClient.SqlDataReader = ez.ExecuteReader()
                While fa.Read()

                    Dim Name As String
                    Dim CharListRead As String
                    Using TempConnection As New SqlClient.SqlConnection(ex)
                        TempConnection.Open()

                        Dim CharacterNameTable As New DataTable
                        Using Dt_Adapter As New SqlClient.SqlDataAdapter(StringDecoder.뎃덁() & fa(StringDecoder.뎃댢()).ToString().Replace("'", "''") & StringDecoder.뎃댓(), TempConnection)
                            Dt_Adapter.Fill(CharacterNameTable)
                        End Using

                        If CharacterNameTable.Rows.Count > 0 Then
                            If CharacterNameTable.Rows(0)(StringDecoder.뎃댧()).ToString.Length > 1 Then
                                Name = CharacterNameTable.Rows(0)(StringDecoder.뎃댧())
                                CharListRead = fa(StringDecoder.뎃댢()).ToString
                            Else
                                Name = fa(StringDecoder.뎃댢()).ToString
                                CharListRead = fa(StringDecoder.뎃댢()).ToString
                            End If
                        Else
                            Name = fa(StringDecoder.뎃댢()).ToString
                            CharListRead = fa(StringDecoder.뎃댢()).ToString
                        End If

                        ew.Add(CharListRead, Name)

                        TempConnection.Close()
                    End Using
                End While
                ey.Close()
            End Using
        Catch ex As Exception
            ConnectionState = False
            MsgBox(StringDecoder.뎃댡(), vbExclamation)
        End Try
        Return ew
    End Function
End Module

Public NotInheritable Class AesControl
    Private m_des As TripleDESCryptoServiceProvider

    Private Function KeyIvMaker(ByVal key As String, ByVal size As Integer) As Byte()
        Dim sha As New SHA1CryptoServiceProvider
        Dim byteSource() As Byte = Encoding.Unicode.GetBytes(key)
        Dim hash() As Byte = sha.ComputeHash(byteSource)
        ReDim Preserve hash(size - 1)
        Return hash
    End Function

    Public Sub New(ByVal [do] As String)
        m_des = New TripleDESCryptoServiceProvider
        m_des.Key = KeyIvMaker([do], (m_des.KeySize \ 8))
        m_des.IV = KeyIvMaker(StringDecoder.댙(), (m_des.BlockSize \ 8))
    End Sub

    ' 암호화
    Public Function Encryption([as] As String) As String
        Dim byteSource() As Byte = Encoding.Unicode.GetBytes([as])
        Dim ms As New MemoryStream
        Dim cs As New CryptoStream(ms, m_des.CreateEncryptor, CryptoStreamMode.Write)
        cs.Write(byteSource, 0, byteSource.Length)
        cs.FlushFinalBlock()
        Return Convert.ToBase64String(ms.ToArray)
    End Function

    ' 복호화
    Public Function Decryption([by] As String) As String
        Dim byteSource() As Byte = Convert.FromBase64String([by])
        Dim ms As New MemoryStream
        Dim cs As New CryptoStream(ms, m_des.CreateDecryptor, CryptoStreamMode.Write)
        cs.Write(byteSource, 0, byteSource.Length)
        cs.FlushFinalBlock()
        Return Encoding.Unicode.GetString(ms.ToArray)
    End Function
End Class

Public Class Ini_Info
    Public Name As String
End Class
End Namespace
