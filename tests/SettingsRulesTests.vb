''' <summary>
''' Checks rules that need no database or form: how Constant assembles a connection string,
''' CryptoHelper round trips, the version string and the defaults read from the SQL Server settings
''' file. The connection string is built once from the four SettingsKey values and once from
''' arguments, and both must match one expected text. The settings file is read first after deleting
''' it, then from a written XML file that Finally removes.
''' </summary>
Public Class SettingsRulesTests
    <Fact>
    Public Sub ConnectionStringPartsGoInInTheWrittenOrder()
        Prepare()
        Constant.SettingsKey(StringDecoder.뎃댚()) = "IP"
        Constant.SettingsKey(StringDecoder.뎃댕()) = "INSTANCE"
        Constant.SettingsKey(StringDecoder.뎃댩()) = "USER"
        Constant.SettingsKey(StringDecoder.뎃덚()) = "PASSWD"
        ' The values appear as IP, PASSWD, INSTANCE, USER, not in the order they were assigned,
        ' and the overload given arguments in assignment order must produce the same text.
        Dim expected = StringDecoder.뎃댿() & "IP" & StringDecoder.뎃덍() & "PASSWD" & StringDecoder.뎃덅() & "INSTANCE" & StringDecoder.뎃덵() & "USER" & StringDecoder.뎃댥()
        Assert.Equal(expected, Constant.GetSQL_ConnectionString())
        Assert.Equal(expected, Constant.GetSQL_ConnectionString("IP", "INSTANCE", "USER", "PASSWD"))
    End Sub

    <Fact>
    Public Sub CryptoHelperGivesBackTextBeyondAscii()
        Dim helper As New CryptoHelper()
        Assert.Equal("암호 zażółć", helper.Decrypt(helper.Encrypt("암호 zażółć")))
    End Sub

    <Fact>
    Public Sub ProgramVersionIsTheFirstThreeParts()
        ' The program's version is 1.0.0.0 (src/App.vbproj).
        Assert.Equal(String.Join(StringDecoder.뎃덀(), {"1", "0", "0"}), Networks.Program_Version())
    End Sub

    ''' <summary>The SQL Server settings file that the first start reads its defaults from.</summary>
    <Fact>
    Public Sub SqlServerSettingsComeFromTheirFileOrStayEmpty()
        Dim file = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringDecoder.뎃댬()
        IO.File.Delete(file)
        Dim defaults As Dictionary(Of String, String) = Networks.Reading_MSSQL_Info()
        Assert.Equal({StringDecoder.댙(), StringDecoder.댙(), StringDecoder.댙()},
                     {defaults(StringDecoder.뎃댚()), defaults(StringDecoder.뎃댕()), defaults(StringDecoder.뎃덚())})
        Dim table = StringDecoder.뎃댪()
        IO.File.WriteAllText(file, $"<settings><{table}><{StringDecoder.뎃덭()}>SERVER</{StringDecoder.뎃덭()}>" &
            $"<{StringDecoder.뎃덡()}>ACCOUNTS</{StringDecoder.뎃덡()}><{StringDecoder.뎃댯()}>HOST\SQL2019</{StringDecoder.뎃댯()}></{table}></settings>")
        Try
            Dim read As Dictionary(Of String, String) = Networks.Reading_MSSQL_Info()
            ' The stored HOST\SQL2019 is expected to come back as HOST, the part before the
            ' backslash.
            Assert.Equal({"SERVER", "HOST", "ACCOUNTS"}, {read(StringDecoder.뎃댚()), read(StringDecoder.뎃댕()), read(StringDecoder.뎃덚())})
        Finally
            IO.File.Delete(file)
        End Try
    End Sub
End Class
