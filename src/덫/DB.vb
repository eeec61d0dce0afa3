Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Management
Imports System.Web
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports App

Namespace 덫
''' <summary>
''' Keeps one machine's licence state in public fields and moves it between three places.
''' CollectHardwareInfo, called from the constructor, builds a hardware fingerprint. SaveLicenseFile
''' and LoadLicenseFile keep an encrypted local file, and the Post-based methods send the
''' fingerprint to the server and parse its line-based replies.
''' </summary>
Public Class LicenseClient

    ''' <summary>
    ''' Values used for the Status field. Status is -1 after construction and after ResetStatus, and
    ''' 1 or 2 in trial handling. CheckForUpdate sets it to 0, 1 or 2. The code writes these numbers
    ''' as literals rather than through these constants.
    ''' </summary>
    Public Const StatusLevel1 As Integer = 1
    Public Const StatusLevel2 As Integer = 2
    Public Const StatusNone As Integer = 0
    Public Const StatusUnset As Integer = -1


    ''' <summary>
    ''' Values for LicenseState, which GetStateMessage turns into display text. FetchLicenseInfo can
    ''' also store any other number the server sends.
    ''' </summary>
    Public Const LicenseActive As Integer = 1
    Public Const LicenseBlocked As Integer = 2
    Public Const LicenseTrial As Integer = 3

    Public Const LicenseNone As Integer = 0


    ''' <summary>
    ''' Serial and AuthCode are the licence credentials. SaveLicenseFile persists them, and
    ''' Deactivate clears them.
    ''' </summary>
    Public Serial As String 'serial
    Public AuthCode As String '인증번호
    Public MachineName As String '머신이름
    ''' <summary>
    ''' MainboardId and CpuId are read from the registry. An empty string means every lookup failed.
    ''' </summary>
    Public MainboardId As String 'mainboardID
    Public CpuId As String 'CPUID

    ''' <summary>
    ''' These three are filled by WMI queries in CollectHardwareInfo and become empty when a query
    ''' fails.
    ''' </summary>
    Public ProductKeyDefault As String
    Public ProductKeyOem As String
    Public ProductKeyBackup As String

    Public ProductCode As String


    ''' <summary>
    ''' Assigned from Networks.Program_Version() in the constructor. Only CheckLicenseStatus sends
    ''' it.
    ''' </summary>
    Public MachineGuid As String


    ''' <summary>
    ''' LicenseCount, LicensePeriod and LicenseDate are set only by FetchLicenseInfo. LicenseOwner
    ''' and LicenseDetail are also restored from the licence file.
    ''' </summary>
    Public LicenseOwner As String
    Public LicenseDetail As String
    Public LicenseCount As Integer
    Public LicensePeriod As Integer
    Public LicenseDate As Date
    Public LicenseState As Integer

    Public ServerText As String
    Public ServerExtra As String
    Public ServerLink As String
    Public ServerFlag As Boolean
    Public Status As Integer

    Public LatestVersion As String
    Public ReleaseDate As Date
    Public LastMessage As String
    ''' <summary>
    ''' Holds the base64 ciphertext most recently written or read by SaveLicenseFile or
    ''' LoadLicenseFile.
    ''' </summary>
    Public LicenseData As String

    ''' <summary>
    ''' Clears the per-request results before each server check. Without it, a message left from an
    ''' earlier call would reach the MsgBox in CheckLicenseStatus. It always returns True.
    ''' </summary>
    Private Function ResetStatus() As Object
        LicenseState = LicenseNone
        Status = -1
        LatestVersion = StringDecoder.댙()
        ReleaseDate = Date.MinValue
        LastMessage = StringDecoder.댙()
        Return True
    End Function


    ''' <summary>
    ''' Fields are first set to empty values. CollectHardwareInfo runs last and overwrites the
    ''' hardware fields with the machine's real values.
    ''' </summary>
    Public Sub New()

        Serial = StringDecoder.댙()
        AuthCode = StringDecoder.댙()
        MachineName = StringDecoder.댙()
        CpuId = StringDecoder.댙()
        ProductKeyDefault = StringDecoder.댙()
        ProductKeyOem = StringDecoder.댙()
        ProductKeyBackup = StringDecoder.댙()

        ProductCode = StringDecoder.댙댷()
        MachineGuid = Networks.Program_Version()
        LicenseState = LicenseNone
        Status = -1
        LatestVersion = StringDecoder.댙()
        LastMessage = StringDecoder.댙()
        LicenseData = StringDecoder.댙()
        CollectHardwareInfo()
    End Sub

    ''' <summary>
    ''' The Case Else branch covers any LicenseState outside 0 to 3, such as a value assigned from
    ''' the server in FetchLicenseInfo.
    ''' </summary>
    Public Function GetStateMessage() As Object
        Dim msg As String = StringDecoder.댙()

        Select Case LicenseState

            Case LicenseActive
                msg = StringDecoder.댙덩()


            Case LicenseBlocked
                msg = StringDecoder.댙댴()

            Case LicenseNone


                msg = StringDecoder.댙덿()

            Case LicenseTrial
                msg = StringDecoder.댙덪()

            Case Else

                msg = StringDecoder.댙덒()
        End Select


        Return msg
    End Function

    ''' <summary>
    ''' Runs only when the current licence file is missing and a legacy file exists. It activates
    ''' the legacy serial on a separate LicenseClient, writes the new file and deletes the legacy
    ''' one. This instance's own fields are left unchanged. The function has no Return, so it yields
    ''' Nothing.
    ''' </summary>
    Public Function MigrateLegacyFile() As Object


        ' With On Error Resume Next, a failed step such as a missing row or column does not stop
        ' the method. Execution continues with the next statement.
        On Error Resume Next


        Dim DIC As New Dictionary(Of String, String)

        Dim pdb As New LicenseClient

        DIC.Clear()

        If File.Exists(Constant.DebugFile & StringDecoder.댙덝()) = False Then
            If File.Exists(Constant.DebugFile & StringDecoder.댙댑()) = True Then

                Networks.debug_log(StringDecoder.댙댏())

                ' The four keys are seeded with empty values so the later indexer assignments
                ' replace them. If reading fails, the values stay empty.
                DIC.Add(StringDecoder.댙덉(), StringDecoder.댙())

                DIC.Add(StringDecoder.댙댹(), StringDecoder.댙())


                DIC.Add(StringDecoder.댙댐(), StringDecoder.댙())
                DIC.Add(StringDecoder.댙덮(), StringDecoder.댙())


                Dim tempXml As XmlDocument = New XmlDocument()



                Dim ds As New DataSet()


                ' Calls a method of the XmlDocument by name, with the legacy file path as its
                ' argument. The root element's XML is then re-read into a DataSet so fields can be
                ' read by column name.
                CallByName(tempXml, StringDecoder.댙덲(), CallType.Method, Constant.DebugFile & StringDecoder.댙댑())
                ds.ReadXml(New XmlTextReader(New StringReader(tempXml.DocumentElement.OuterXml)))

                ' Only the first row of the first table is read. Of the four values, only one is
                ' used afterwards, as the serial.
                DIC(StringDecoder.댙덉()) = ds.Tables(0).Rows(0)(StringDecoder.댙덉()).ToString()

                DIC(StringDecoder.댙댹()) = ds.Tables(0).Rows(0)(StringDecoder.댙댹()).ToString()
                DIC(StringDecoder.댙댐()) = ds.Tables(0).Rows(0)(StringDecoder.댙댐()).ToString()
                DIC(StringDecoder.댙덮()) = ds.Tables(0).Rows(0)(StringDecoder.댙덮()).ToString()

                pdb.Serial = DIC(StringDecoder.댙댐())

                ' Activate talks to the server but does not write the file, so SaveLicenseFile
                ' must follow before the legacy file is deleted.
                If pdb.Activate() = True Then

                    pdb.SaveLicenseFile()

                    File.Delete(Constant.DebugFile & StringDecoder.댙댑())
                    Networks.debug_log(StringDecoder.댙덐())

                Else
                    MsgBox(StringDecoder.댙댛() & pdb.LastMessage, MsgBoxStyle.Exclamation)
                    Networks.debug_log(StringDecoder.댙댛() & pdb.LastMessage)
                End If

            End If
        End If

    End Function

    ''' <summary>
    ''' On Error Resume Next lets a failure in one source leave that field unchanged while the other
    ''' sources are still read. The helper methods already catch their own errors and return an
    ''' empty string.
    ''' </summary>
    Public Function CollectHardwareInfo() As Object

        On Error Resume Next

        MachineName = Environment.MachineName

        MainboardId = GetMainboardId()
        CpuId = GetCpuId()

        ProductKeyDefault = QueryWmi(StringDecoder.댙덧(), StringDecoder.댙덑())
        ProductKeyBackup = QueryWmi(StringDecoder.댙덈(), StringDecoder.댙덑())

        ProductKeyOem = QueryWmi(StringDecoder.댙댗(), StringDecoder.댙덥())
        Return True
    End Function

    ''' <summary>
    ''' The order of the list is the file format: 0 Serial, 1 AuthCode, 2 ProductCode, 3 Owner, 4
    ''' Detail, 5 Status, 6 ReleaseDate, 7 LatestVersion, 8 to 13 fingerprint. LoadLicenseFile reads
    ''' by these positions, so both methods must change together.
    ''' </summary>
    Public Function SaveLicenseFile() As Object
        Dim list As New List(Of String)
        Dim textWriter As New StringWriter
        Dim serializer As New XmlSerializer(list.GetType)

        list.Add(Serial)
        list.Add(AuthCode)
        list.Add(ProductCode)
        list.Add(LicenseOwner)
        list.Add(LicenseDetail)
        ' Status and ReleaseDate are converted to strings when added to the List(Of String).
        ' LoadLicenseFile parses them back with CDbl and Date.Parse.
        list.Add(Status)

        list.Add(ReleaseDate)
        list.Add(LatestVersion)
        list.Add(MachineName)
        list.Add(MainboardId)
        list.Add(CpuId)
        list.Add(ProductKeyDefault)
        list.Add(ProductKeyOem)
        list.Add(ProductKeyBackup)


        serializer.Serialize(textWriter, list)

        ' The same passphrase must be passed to DecryptText in LoadLicenseFile, or loading fails.
        LicenseData = EncryptText(textWriter.ToString(), StringDecoder.댙덨())


        ' Overwrites any existing licence file in full.
        File.WriteAllText(Constant.DebugFile & StringDecoder.댙덝(), LicenseData)
        Return True
    End Function

    ''' <summary>
    ''' Any exception is swallowed and leaves LicenseState as it was. Examples are a missing file,
    ''' bad base64, a wrong key or fewer than 14 entries. The method always returns True.
    ''' </summary>
    Public Function LoadLicenseFile() As Object
        Try
            LicenseData = File.ReadAllText(Constant.DebugFile & StringDecoder.댙덝())

            ' An empty file is treated as no licence.
            If LicenseData.Length > 0 Then
                Dim xmlText As String = DecryptText(LicenseData, StringDecoder.댙덨())
                Dim settings As New XmlReaderSettings()
                ' With CheckCharacters off, characters that are invalid in XML do not stop
                ' deserialization.
                settings.CheckCharacters = False
                Dim serializer As New XmlSerializer(GetType(List(Of String)))
                Dim saved As List(Of String) = DirectCast(serializer.Deserialize(XmlReader.Create(New StringReader(xmlText), settings)), List(Of String))

                Serial = saved(0)
                AuthCode = saved(1)
                LicenseOwner = saved(3)
                LicenseDetail = saved(4)
                LatestVersion = saved(7)

                ' Counts how many of the six stored fingerprint values equal the current machine's
                ' values. For example, a renamed machine with a replaced board still has 4 matches
                ' and passes. Only 2 matches blocks the licence.
                Dim matches As Integer = 0
                If saved(8) = MachineName Then
                    matches += 1
                End If
                If saved(9) = MainboardId Then
                    matches += 1
                End If
                If saved(10) = CpuId Then
                    matches += 1
                End If
                If saved(11) = ProductKeyDefault Then
                    matches += 1
                End If
                If saved(12) = ProductKeyOem Then
                    matches += 1
                End If
                If saved(13) = ProductKeyBackup Then
                    matches += 1
                End If

                ' Blocking returns at once, so serial, trial and rewrite handling are skipped.
                If matches < 3 Then
                    LicenseState = LicenseBlocked
                    Return True
                End If

                ' A serial with content plus any AuthCode counts as active. Otherwise the state is
                ' none.
                If saved(0).Trim().Length > 0 AndAlso saved(1).Length > 0 Then
                    LicenseState = LicenseActive
                Else
                    LicenseState = LicenseNone
                End If

                ' A trial is marked when there is no serial and the stored Status is 0 or above.
                ' Index 6 holds the saved ReleaseDate. If that date is already earlier than now,
                ' the trial becomes blocked with Status 2.
                If saved(0).Trim().Length = 0 And CDbl(saved(5)) > -1 Then
                    LicenseState = LicenseTrial
                    Status = 1
                    If Date.Compare(Date.Parse(saved(6)), Date.Now) < 0 Then
                        LicenseState = LicenseBlocked
                        Status = 2
                    End If
                End If

                ' With 3 to 5 matches, the file is rewritten using the current fingerprint. Small
                ' hardware changes are then absorbed and do not add up over time.
                If matches < 6 Then
                    SaveLicenseFile()
                End If
            Else
                LicenseState = LicenseNone
            End If
        Catch ex As Exception
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Reloads the file on every call. Only the Active state returns True, so a trial returns
    ''' False.
    ''' </summary>
    Public Function IsLicensed() As Object


        LoadLicenseFile()

        If LicenseState = LicenseActive Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Sends the product code, serial and fingerprint. The first response line must have at least
    ''' three colon-separated fields: field 1 is the status token and field 2 is the auth code or an
    ''' error message. A shorter line raises an exception in the caller.
    ''' </summary>
    Public Function Activate() As Object
        Dim nvc = HttpUtility.ParseQueryString(String.Empty)

        nvc.Add(StringDecoder.댙덓(), ProductCode)

        nvc.Add(StringDecoder.댙댐(), Serial)
        nvc.Add(StringDecoder.댙덶(), MachineName)
        nvc.Add(StringDecoder.댙덏(), MainboardId)
        nvc.Add(StringDecoder.댙덠(), CpuId)
        nvc.Add(StringDecoder.댙덛(), ProductKeyDefault)
        nvc.Add(StringDecoder.댙덙(), ProductKeyOem)
        nvc.Add(StringDecoder.뎃덫(), ProductKeyBackup)

        Dim postvalues As String = nvc.ToString()

        Dim result As String = PostRequest(StringDecoder.뎃댙(), postvalues)

        If result IsNot Nothing Then


            Dim resultsplit As String() = result.Split(Chr(&HA))

            Dim retsplit As String() = (resultsplit(0).Split(":"c))

            Select Case retsplit(1)
                Case StringDecoder.뎃뎃()

                    ' FetchLicenseInfo runs before AuthCode is assigned, so that request carries
                    ' the previous AuthCode.
                    FetchLicenseInfo()


                    AuthCode = retsplit(2)

                    LicenseState = LicenseActive


                    Return True

                Case Else
                    LastMessage = retsplit(2)

            End Select

        End If

        Return False


    End Function
    ''' <summary>
    ''' Unlike Activate, this also sends AuthCode. Success clears the credentials and deletes the
    ''' licence file. A second known token stores the server message. Any other reply returns False
    ''' without a message.
    ''' </summary>
    Public Function Deactivate() As Object
        Dim nvc = HttpUtility.ParseQueryString(String.Empty)


        nvc.Add(StringDecoder.댙덓(), ProductCode)
        nvc.Add(StringDecoder.댙댐(), Serial)
        nvc.Add(StringDecoder.댙덶(), MachineName)
        nvc.Add(StringDecoder.뎃덄(), AuthCode)
        nvc.Add(StringDecoder.댙덏(), MainboardId)
        nvc.Add(StringDecoder.댙덠(), CpuId)
        nvc.Add(StringDecoder.댙덛(), ProductKeyDefault)
        nvc.Add(StringDecoder.댙덙(), ProductKeyOem)
        nvc.Add(StringDecoder.뎃덫(), ProductKeyBackup)

        Dim postvalues As String = nvc.ToString()

        Dim result As String = PostRequest(StringDecoder.뎃덢(), postvalues)

        If result IsNot Nothing Then

            Dim resultsplit As String() = result.Split(Chr(&HA))
            Dim retsplit As String() = (resultsplit(0).Split(":"c))
            Select Case retsplit(1)

                Case StringDecoder.뎃뎃()


                    Serial = StringDecoder.댙()
                    AuthCode = StringDecoder.댙()

                    LicenseState = LicenseNone

                    File.Delete(Constant.DebugFile & StringDecoder.댙덝())

                    Return True
                Case StringDecoder.뎃댍()
                    LastMessage = retsplit(2)

                    Return False

            End Select
        End If

        Return False
    End Function

    Public Function FetchLicenseInfo() As Object
        Dim nvc = HttpUtility.ParseQueryString(String.Empty)

        nvc.Add(StringDecoder.댙댐(), Serial)
        nvc.Add(StringDecoder.댙덶(), MachineName)
        nvc.Add(StringDecoder.뎃덄(), AuthCode)
        nvc.Add(StringDecoder.댙덏(), MainboardId)
        nvc.Add(StringDecoder.댙덠(), CpuId)
        nvc.Add(StringDecoder.댙덛(), ProductKeyDefault)
        nvc.Add(StringDecoder.댙덙(), ProductKeyOem)
        nvc.Add(StringDecoder.뎃덫(), ProductKeyBackup)

        Dim postvalues As String = nvc.ToString()

        Dim result As String = PostRequest(StringDecoder.뎃덤(), postvalues)
        If result IsNot Nothing Then

            Dim resultsplit As String() = result.Split(Chr(&HA))
            Dim retsplit As String() = (resultsplit(0).Split(":"c))

            If retsplit(1) = StringDecoder.뎃뎃() Then

                LicenseCount = resultsplit(2)
                LicensePeriod = resultsplit(3)
                LicenseOwner = resultsplit(4)


                LicenseDetail = resultsplit(5)


                LicenseDate = resultsplit(6)

                If resultsplit.Count > 7 Then
                    If resultsplit(7).ToString <> StringDecoder.댙() Then
                        LicenseState = resultsplit(7)
                    End If
                End If


            End If

            Return True

        Else
            Return False
        End If
    End Function

    Public Function CheckLicenseStatus() As Object
        ResetStatus()
        Dim nvc = HttpUtility.ParseQueryString(String.Empty)

        nvc.Add(StringDecoder.댙덓(), ProductCode)
        nvc.Add(StringDecoder.뎃댋(), MachineGuid)

        nvc.Add(StringDecoder.댙댐(), Serial)
        nvc.Add(StringDecoder.뎃덄(), AuthCode)
        nvc.Add(StringDecoder.댙덶(), MachineName)

        nvc.Add(StringDecoder.댙덏(), MainboardId)
        nvc.Add(StringDecoder.댙덠(), CpuId)
        nvc.Add(StringDecoder.댙덛(), ProductKeyDefault)
        nvc.Add(StringDecoder.댙덙(), ProductKeyOem)
        nvc.Add(StringDecoder.뎃덫(), ProductKeyBackup)

        Dim postvalues As String = nvc.ToString()


        Dim result As String = PostRequest(StringDecoder.뎃덬(), postvalues)


        If result IsNot Nothing Then

            Dim resultsplit As String() = result.Split(Chr(&HA))
            Dim retsplit As String() = (resultsplit(0).Split(Chr(&H3A)))
            Select Case retsplit(0)


                Case StringDecoder.뎃뎃()
                    LicenseState = LicenseActive

                ' This token keeps a trial with Status 2 and saves the file so LoadLicenseFile
                ' sees the new Status. The blocked token below deletes the licence file instead.
                Case StringDecoder.뎃댼()
                    LicenseState = LicenseTrial
                    Status = 2
                    LastMessage = retsplit(1)
                    SaveLicenseFile()


                Case StringDecoder.뎃덾()
                    LicenseState = LicenseTrial
                    Status = 1

                Case StringDecoder.뎃덻()
                    LicenseState = LicenseBlocked
                    LastMessage = retsplit(1)


                    File.Delete(Constant.DebugFile & StringDecoder.댙덝())
                Case Else

                    LicenseState = LicenseNone

            End Select

            ServerText = resultsplit(2)
            ServerLink = resultsplit(4)
            ServerExtra = resultsplit(5)
            ServerFlag = resultsplit(3)

            ' Messages of one character or fewer are not shown.
            If LastMessage.Length > 1 Then
                MsgBox(LastMessage, MsgBoxStyle.Exclamation)
            End If

            If ServerFlag Then
                Networks.debug_log(StringDecoder.뎃덟())
            End If
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' The Status value depends on the token: 0, 2 or 1. An unknown token leaves the -1 set by
    ''' ResetStatus.
    ''' </summary>
    Public Function CheckForUpdate() As Object
        ResetStatus()
        Dim nvc = HttpUtility.ParseQueryString(String.Empty)

        nvc.Add(StringDecoder.댙덓(), ProductCode)

        nvc.Add(StringDecoder.댙덶(), MachineName)

        nvc.Add(StringDecoder.댙덏(), MainboardId)
        nvc.Add(StringDecoder.댙덠(), CpuId)
        nvc.Add(StringDecoder.댙덛(), ProductKeyDefault)
        nvc.Add(StringDecoder.댙덙(), ProductKeyOem)
        nvc.Add(StringDecoder.뎃덫(), ProductKeyBackup)

        Dim postvalues As String = nvc.ToString()


        Dim result As String = PostRequest(StringDecoder.뎃덞(), postvalues)

        ' In Visual Basic, Nothing compares equal to an empty string, so a failed request
        ' (Nothing) takes the False branch.
        If result <> StringDecoder.댙() Then

            Dim resultsplit As String() = result.Split(Chr(&HA))

            Select Case resultsplit(0).Split(Chr(&H3A))(0)
                Case StringDecoder.뎃뎃()
                    Status = 0

                Case StringDecoder.뎃덳()
                    Status = 2

                Case StringDecoder.뎃델()
                    Status = 1
            End Select
            LatestVersion = resultsplit(1)
            ReleaseDate = resultsplit(2)


            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Posts UTF-8 form data and returns the response body, or Nothing on any error after showing a
    ''' message box. Callers test for Nothing.
    ''' </summary>
    Private Function PostRequest(ByVal url As String, ByVal data As String) As Object

        ' The callback is set process-wide and accepts a certificate only when there are no policy
        ' errors.
        ServicePointManager.ServerCertificateValidationCallback = Function(sender, certificate, chain, errors) errors = SslPolicyErrors.None

        Try


            Dim request = DirectCast(WebRequest.Create(url), HttpWebRequest)
            Dim mem = Encoding.UTF8.GetBytes(data)

            request.UserAgent = StringDecoder.뎃덼()
            request.Method = StringDecoder.뎃덜()
            request.ContentType = StringDecoder.뎃댻()
            ' ContentLength must equal the UTF-8 byte count, not the character count, or the
            ' request is rejected.
            request.ContentLength = mem.Length

            Dim reqStream = request.GetRequestStream()
            reqStream.Write(mem, 0, mem.Length)
            reqStream.Close()

            Dim responseStream = (DirectCast(request.GetResponse, HttpWebResponse)).GetResponseStream()
            Dim result As String = New StreamReader(responseStream).ReadToEnd()


            If result IsNot Nothing Then
                Return result
            End If
        Catch ex As Exception

            MsgBox(StringDecoder.뎃덗() & ex.Message, MsgBoxStyle.Exclamation)


        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Opens HKLM in the 64-bit view on 64-bit Windows so a 32-bit process reads the native hive.
    ''' It tries registry values in order until one is non-empty. Any exception yields an empty
    ''' string.
    ''' </summary>
    Private Function GetMainboardId() As Object


        Dim id As String = StringDecoder.댙()

        Try
            Dim build As RegistryKey = If(Environment.Is64BitOperatingSystem, RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64), RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry32))

            id = ToHex(build.OpenSubKey(StringDecoder.뎃뎆()).GetValue(StringDecoder.뎃댣()))

            If id = StringDecoder.댙() Or id = Nothing Then
                id = ToHex(build.OpenSubKey(StringDecoder.뎃뎆()).GetValue(StringDecoder.뎃댔()))
            End If

            If id = StringDecoder.댙() Or id = Nothing Then
                id = build.OpenSubKey(StringDecoder.뎃뎆()).GetValue(StringDecoder.뎃댱())
            End If
        Catch ex As Exception

            id = StringDecoder.댙()
        End Try

        Return id

    End Function


    ''' <summary>
    ''' Works the same way as GetMainboardId. The first value is read as text and the fallbacks are
    ''' binary values turned into hex.
    ''' </summary>
    Private Function GetCpuId() As Object

        Dim id As String = StringDecoder.댙()

        Try


            Dim reg As RegistryKey = If(Environment.Is64BitOperatingSystem, RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry64), RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, RegistryView.Registry32))

            id = reg.OpenSubKey(StringDecoder.뎃뎂()).GetValue(StringDecoder.뎃뎅()).ToString()

            If id = StringDecoder.댙() Or id = Nothing Then
                id = ToHex(reg.OpenSubKey(StringDecoder.뎃뎆()).GetValue(StringDecoder.뎃덣()))
            End If


            If id = StringDecoder.댙() Or id = Nothing Then
                id = ToHex(reg.OpenSubKey(StringDecoder.뎃뎆()).GetValue(StringDecoder.뎃댝()))
            End If


        Catch ex As Exception
            id = StringDecoder.댙()
        End Try

        Return id


    End Function

    ''' <summary>
    ''' Builds the query from a format string with the property and source. It returns the trimmed
    ''' property of the first result, or an empty string when there are no results or the property
    ''' is absent.
    ''' </summary>
    Private Function QueryWmi(ByVal source As String, ByVal propertyName As String) As Object

        Try
            Dim query As New ManagementObjectSearcher(String.Format(StringDecoder.뎃댲(), (propertyName), source))
            Return query.Get()(0)(propertyName).ToString().Trim()
        Catch ex As Exception
            Return StringDecoder.댙()
        End Try

    End Function

    ''' <summary>
    ''' Hex gives no leading zero, so the output length varies. For example, bytes &amp;H0A and
    ''' &amp;HFF become "AFF". The capacity is only an upper bound.
    ''' </summary>
    Private Function ToHex(ByVal bytes As Byte()) As String
        Dim sb As New StringBuilder(bytes.Length * 2)
        For Each b As Byte In bytes
            sb.Append(Hex(b))
        Next

        Return sb.ToString
    End Function

    ''' <summary>
    ''' Derives a 32-byte AES key from the MD5 hash of the password. It encrypts the ASCII bytes in
    ''' ECB mode and returns base64.
    ''' </summary>
    Private Function EncryptText(ByVal plainText As String, ByVal password As String) As String
        Dim iRijn As New RijndaelManaged()
        Dim length As Integer = 32
        Dim rb As Byte() = New Byte(length - 1) {}
        Dim mBytes As Byte() = New MD5CryptoServiceProvider().ComputeHash(Encoding.ASCII.GetBytes(password))

        ' The second copy starts at 15. The result is key[0..14] = hash[0..14], key[15..30] =
        ' hash[0..15], and key[31] stays 0. DecryptText must build the same layout.
        Array.Copy(mBytes, 0, rb, 0, 16)
        Array.Copy(mBytes, 0, rb, 15, 16)

        iRijn.Key = rb
        iRijn.Mode = CipherMode.ECB
        Dim encryptor As ICryptoTransform = iRijn.CreateEncryptor
        ' ASCII encoding turns any non-ASCII character into '?', so such text in licence fields
        ' does not survive a save and load.
        Dim req As Byte() = Encoding.ASCII.GetBytes(plainText)

        Return Convert.ToBase64String(encryptor.TransformFinalBlock(req, 0, req.Length))


    End Function

    ''' <summary>
    ''' Mirrors EncryptText exactly. Any change to key derivation, mode or encoding must be made in
    ''' both methods.
    ''' </summary>
    Private Function DecryptText(ByVal cipherText As String, ByVal password As String) As String
        Dim iRijn As New RijndaelManaged()
        Dim length As Integer = 32
        Dim rb As Byte() = New Byte(length - 1) {}

        Dim mBytes As Byte() = New MD5CryptoServiceProvider().ComputeHash(Encoding.ASCII.GetBytes(password))

        Array.Copy(mBytes, 0, rb, 0, 16)
        Array.Copy(mBytes, 0, rb, 15, 16)

        iRijn.Key = rb
        iRijn.Mode = CipherMode.ECB
        Dim decryptor As ICryptoTransform = iRijn.CreateDecryptor
        Dim req As Byte() = Convert.FromBase64String(cipherText)

        Return Encoding.ASCII.GetString(decryptor.TransformFinalBlock(req, 0, req.Length))

    End Function


End Class
''' <summary>
''' Shared query helpers that use the connection string from Constant.GetSQL_ConnectionString().
''' </summary>
Public Class DataQueries
    ''' <summary>
    ''' Returns the first column of the first row as text. It returns an empty string when there is
    ''' no result or on an error, which is logged.
    ''' </summary>
    Public Shared Function GetScalarValue() As Object


        Dim connectionString As String = Constant.GetSQL_ConnectionString()

        Dim connection As New SqlConnection(connectionString)

        Try


            Dim command = connection.CreateCommand()
            command.CommandText = StringDecoder.뎃덆()

            connection.Open()
            Dim result As Object

            result = command.ExecuteScalar()

            If result <> Nothing Then
                connection.Close()
                Return result.ToString

            End If
            connection.Close()
        Catch ex As Exception
            Networks.debug_log(StringDecoder.뎃댳() & ex.ToString)
            connection.Close()
        End Try

        Return StringDecoder.댙()

    End Function
    ''' <summary>
    ''' Returns a two-column table with an Integer and a String column, copied from two named
    ''' columns of the query result. The table is empty if there are no rows. Only a SqlException is
    ''' caught and logged; other exceptions reach the caller.
    ''' </summary>
    Public Shared Function GetListTable() As Object


        Dim query As String = StringDecoder.뎃뎄()
        Dim connectionString As String = Constant.GetSQL_ConnectionString()
        Dim source As New DataTable
        Dim connection As SqlConnection


        Dim table As New DataTable
        table.Columns.Add(StringDecoder.댺(), GetType(Integer))
        table.Columns.Add(StringDecoder.댱(), GetType(String))
        Try
            connection = New SqlConnection(connectionString)
            Dim command As SqlCommand = connection.CreateCommand()
            command.CommandText = query
            connection.Open()
            Using adapter As New SqlDataAdapter(query, connection)
                adapter.Fill(source)
            End Using
            connection.Close()

            Dim view As New DataView(source)
            If view.Count > 0 Then

                ' Passing False keeps duplicate rows, because no distinct filtering is applied.
                Dim selected As DataTable = view.ToTable(False, StringDecoder.뎃댌(), StringDecoder.뎃덊())
                For Each row As DataRow In selected.Rows
                    table.Rows.Add(row(0), row(1))
                Next

                ' The columns are made read-only only after the rows are added, and only when rows
                ' exist. Setting them earlier would not stop Rows.Add, but it would block later
                ' edits by callers.
                table.Columns(0).ReadOnly = True
                table.Columns(1).ReadOnly = True
            End If
        Catch ex As SqlException
            Networks.debug_log(StringDecoder.뎃뎇() & ex.ToString)
            connection.Close()
        End Try

        Return table
    End Function

    Public Sub New()
    End Sub
End Class
End Namespace
