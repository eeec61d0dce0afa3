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
    ''' <summary>
    ''' MainForm reads the license state, owner, detail and serial shown on its login tab from this
    ''' object.
    ''' </summary>
    Public ApiControl As New LicenseClient
    Public Ini_Information As New Ini_Info
    ''' <summary>
    ''' Each query function sets this True when it starts and False when the connection or query
    ''' fails, so it reflects only the most recent attempt.
    ''' </summary>
    Public ConnectionState As Boolean = False    ' 인터넷 연결확인
    ''' <summary>
    ''' MainForm's LoadTabsData and Refresh methods use this as a re-entry guard. It starts False,
    ''' so no refresh does anything until a successful login has loaded the tabs.
    ''' </summary>
    Public DB_Connection As Boolean = False
    ''' <summary>
    ''' One shared instance is built from one key, so text that MainForm saves through Encryption
    ''' can be read back through Decryption on the next start.
    ''' </summary>
    Public encryptDB As New AesControl(StringDecoder.뎃덯())
    '===============================================================================================================
    ' 프로그램 버전 확인
    Function Program_Version()
        Dim Ver() As String = Application.ProductVersion.ToString.Split(".")
        Return Ver(0) & StringDecoder.뎃덀() & Ver(1) & StringDecoder.뎃덀() & Ver(2)
    End Function

    '================================================== 데이터분석 ======================================================
    ' 사용자 데이터  분석
    Function NewUser_Data_Analyzed(ByVal message As String, ByVal trace As String)
        ' Sending the report is best effort: any network or HTTP failure is swallowed, and the
        ' dialog below is still shown.
        Try
            Dim request = DirectCast(HttpWebRequest.Create(StringDecoder.뎃댘()), HttpWebRequest)
            ' Every value is URL-encoded for a form body. The message and trace are sent as one
            ' field, and the OS string carries one of two suffixes chosen by bitness.
            Dim postData As String = StringDecoder.뎃덃() & Program_Version() & StringDecoder.뎃덌() & HttpUtility.UrlEncode(Ini_Information.Name) & StringDecoder.뎃덂() & HttpUtility.UrlEncode(message + StringDecoder.뎃댰() + trace) & StringDecoder.뎃댜() & HttpUtility.UrlEncode(Environment.OSVersion.VersionString & StringDecoder.뎃댉() & If(Environment.Is64BitOperatingSystem, StringDecoder.뎃댶(), StringDecoder.뎃댊()))
            Dim body As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)
            ' With a 1000 ms timeout, a slow or unreachable endpoint fails fast instead of
            ' delaying the error dialog.
            request.Timeout = 1000 : request.UserAgent = StringDecoder.뎃댨() : request.Method = StringDecoder.뎃덜() : request.ContentType = StringDecoder.뎃댻() : request.ContentLength = body.Length
            Dim requestStream As Stream = request.GetRequestStream() : requestStream.Write(body, 0, body.Length) : requestStream.Close()
            Dim responseStream As Stream = DirectCast(request.GetResponse(), HttpWebResponse).GetResponseStream()
            Dim reader As New StreamReader(responseStream)
            ' The response is read and discarded. Only getting through without an exception
            ' matters.
            reader.ReadToEnd() : reader.Close()
        Catch
        End Try
        ' 플레이어 리포트
        Dim dialog As New ErrorDialog
        dialog.txtException.Text = message
        dialog.txtStackTrace.Text = trace
        dialog.ShowDialog()
        ' It always returns True, whether or not the report was sent.
        Return True
    End Function
    '================================================== 로그기록 ======================================================
    '========================== 클라이언트 ===========================
    ' 로그기록
    Sub debug_log(ByVal message As String)
        ' All errors are ignored, so a failed log write never interrupts the caller.
        On Error Resume Next
        Using writer As StreamWriter = File.AppendText(Constant.DebugFile & StringDecoder.뎃덎())
            ' The decoded format string receives time, date and message as arguments 0, 1 and 2.
            writer.WriteLine(StringDecoder.뎃뎀(), Date.Now.ToLongTimeString(), Date.Now.ToLongDateString(), message)
        End Using
    End Sub

    '======================================================================== SQL 제어 【클라이언트】 ==========================================================
    ' MSSQL정보읽기
    Function Reading_MSSQL_Info()
        ' All three keys are filled before anything is read. MainForm indexes them directly, so
        ' they must exist even when the file is missing or parsing fails.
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
                ' The same XML is loaded a second time into a DataSet, so values can be read by
                ' table and column. The second value is taken separately by tag name.
                ds.ReadXml(New System.Xml.XmlTextReader(New System.IO.StringReader(xml.DocumentElement.OuterXml)))
                readXML = xml.GetElementsByTagName(StringDecoder.뎃댯)
                ' Only the first row of that table is used.
                SqlInfo(StringDecoder.뎃댚()) = ds.Tables(StringDecoder.뎃댪).Rows(0)(StringDecoder.뎃덭).ToString()
                SqlInfo(StringDecoder.뎃댕()) = readXML(0).InnerText
                SqlInfo(StringDecoder.뎃덚()) = ds.Tables(StringDecoder.뎃댪).Rows(0)(StringDecoder.뎃덡).ToString()
                ' Anything after a backslash is dropped. For example, "HOST\INST" becomes "HOST".
                ' A blank value is left as it is.
                If SqlInfo(StringDecoder.뎃댕()).Trim.Length > 0 Then
                    Dim InstanceName() As String = SqlInfo(StringDecoder.뎃댕()).Split("\")
                    SqlInfo(StringDecoder.뎃댕()) = InstanceName(0)
                End If
            End If
        Catch ex As Exception
        End Try
        ' On an exception the values read so far are kept, and the rest keep their defaults.
        Return SqlInfo
    End Function


    ' DB연결상태 체크
    Function CheckDB_Connection(ByVal ip As String, ByVal instance As String, ByVal user As String, ByVal passwd As Boolean)
        Dim query As String = StringDecoder.뎃덱()
        Dim connectionString As String = Constant.GetSQL_ConnectionString(ip, instance, user, passwd)
        Dim command As SqlClient.SqlCommand
        Dim connection As SqlClient.SqlConnection = Nothing
        Dim reader As SqlClient.SqlDataReader = Nothing
        Dim Result As String
        Try
            ' The flag is set optimistically and cleared on every failure path below.
            ConnectionState = True
            connection = New SqlClient.SqlConnection(connectionString)
            command = connection.CreateCommand()
            command.CommandText = query
            connection.Open()
            If Not connection.State = Data.ConnectionState.Open Then
                ConnectionState = False
                ' Failure returns StringDecoder.댙(). Login_Click compares the result with that
                ' same value before it tries to parse a version.
                Return StringDecoder.댙()
            End If

            reader = command.ExecuteReader()
            reader.Read()
            ' Only the first column of the first row is used. If no row comes back, GetValue
            ' throws and the Catch returns the failure value.
            Result = reader.GetValue(0).ToString
            reader.Close()
            connection.Close()
        Catch ex As Exception
            ConnectionState = False
            Return StringDecoder.댙()
        Finally
            ' The Finally disposes both objects even when a Return inside the Try leaves early.
            If reader IsNot Nothing Then reader.Dispose()
            If connection IsNot Nothing Then connection.Dispose()
        End Try
        Return Result
    End Function

    ' 캐릭터 접속기록
    Function Address_Log(ByVal ip As String, ByVal instance As String, ByVal user As String)
        Dim query As String = StringDecoder.뎃덖()
        Dim list As New Dictionary(Of String, String)
        Try
            ' This uses the three-argument overload, while CheckDB_Connection passes a fourth
            ' argument.
            Dim connectionString As String = Constant.GetSQL_ConnectionString(ip, instance, user)
            ConnectionState = True
            Using connection As SqlClient.SqlConnection = New SqlClient.SqlConnection(connectionString)
                Dim command As SqlClient.SqlCommand = connection.CreateCommand()
                command.CommandText = query
                connection.Open()
                If Not connection.State = Data.ConnectionState.Open Then
                    ConnectionState = False
                    Return list
                End If

                ' While this reader is open it occupies the first connection, so each per-row
                ' lookup below opens its own second connection.
                Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
                While reader.Read()

                    Dim Name As String
                    Dim CharListRead As String
                    Using TempConnection As New SqlClient.SqlConnection(connectionString)
                        TempConnection.Open()

                        Dim CharacterNameTable As New DataTable
                        ' Single quotes are doubled so the row value stays inside the SQL string
                        ' literal built around it.
                        Using Dt_Adapter As New SqlClient.SqlDataAdapter(StringDecoder.뎃덁() & reader(StringDecoder.뎃댢()).ToString().Replace("'", "''") & StringDecoder.뎃댓(), TempConnection)
                            Dt_Adapter.Fill(CharacterNameTable)
                        End Using

                        If CharacterNameTable.Rows.Count > 0 Then
                            ' The looked-up name is used only when it is longer than one
                            ' character. Otherwise the raw row value becomes both key and display
                            ' text.
                            If CharacterNameTable.Rows(0)(StringDecoder.뎃댧()).ToString.Length > 1 Then
                                Name = CharacterNameTable.Rows(0)(StringDecoder.뎃댧())
                                CharListRead = reader(StringDecoder.뎃댢()).ToString
                            Else
                                Name = reader(StringDecoder.뎃댢()).ToString
                                CharListRead = reader(StringDecoder.뎃댢()).ToString
                            End If
                        Else
                            Name = reader(StringDecoder.뎃댢()).ToString
                            CharListRead = reader(StringDecoder.뎃댢()).ToString
                        End If

                        ' Dictionary.Add throws on a duplicate key. The Catch then shows a message
                        ' and returns only the entries added before it.
                        list.Add(CharListRead, Name)

                        TempConnection.Close()
                    End Using
                End While
                connection.Close()
            End Using
        Catch ex As Exception
            ConnectionState = False
            MsgBox(StringDecoder.뎃댡(), vbExclamation)
        End Try
        ' On failure the caller gets an empty or partial dictionary, never Nothing.
        Return list
    End Function
End Module

Public NotInheritable Class AesControl
    Private m_des As TripleDESCryptoServiceProvider

    ''' <summary>
    ''' The SHA-1 hash is 20 bytes. ReDim Preserve cuts it down, or pads it with zero bytes, to the
    ''' requested size.
    ''' </summary>
    Private Function KeyIvMaker(ByVal key As String, ByVal size As Integer) As Byte()
        Dim sha As New SHA1CryptoServiceProvider
        Dim byteSource() As Byte = Encoding.Unicode.GetBytes(key)
        Dim hash() As Byte = sha.ComputeHash(byteSource)
        ReDim Preserve hash(size - 1)
        Return hash
    End Function

    Public Sub New(ByVal key As String)
        m_des = New TripleDESCryptoServiceProvider
        ' With the default 192-bit TripleDES key size this asks for 24 bytes: the 20 hash bytes
        ' followed by 4 zero bytes.
        m_des.Key = KeyIvMaker(key, (m_des.KeySize \ 8))
        ' The 64-bit block size gives an 8-byte IV, taken from the first 8 hash bytes. The IV is
        ' the same for every call, so equal plaintexts encrypt to equal text.
        m_des.IV = KeyIvMaker(StringDecoder.댙(), (m_des.BlockSize \ 8))
    End Sub

    ' 암호화
    Public Function Encryption(text As String) As String
        ' Text is encoded as UTF-16, two bytes per character. For example, "abc" is 6 bytes,
        ' padded to one 8-byte block, and becomes 12 Base64 characters.
        Dim byteSource() As Byte = Encoding.Unicode.GetBytes(text)
        Dim ms As New MemoryStream
        Dim cs As New CryptoStream(ms, m_des.CreateEncryptor, CryptoStreamMode.Write)
        cs.Write(byteSource, 0, byteSource.Length)
        cs.FlushFinalBlock()
        Return Convert.ToBase64String(ms.ToArray)
    End Function

    ' 복호화
    Public Function Decryption(text As String) As String
        ' Input that is not Base64 throws here. Ciphertext made with another key usually fails at
        ' FlushFinalBlock.
        Dim byteSource() As Byte = Convert.FromBase64String(text)
        Dim ms As New MemoryStream
        Dim cs As New CryptoStream(ms, m_des.CreateDecryptor, CryptoStreamMode.Write)
        cs.Write(byteSource, 0, byteSource.Length)
        cs.FlushFinalBlock()
        Return Encoding.Unicode.GetString(ms.ToArray)
    End Function
End Class

Public Class Ini_Info
    ''' <summary>
    ''' The error report sends this value URL-encoded as one of its fields.
    ''' </summary>
    Public Name As String
End Class
End Namespace
