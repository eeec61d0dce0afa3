Imports System.IO

Public Class DatabaseSettingsTests
    ''' <summary>What SaveSettings_Click writes, MainForm_Load reads back on the next start.</summary>
    <Fact>
    Public Sub SettingsRoundTripThroughTheIniFileWithAnEncryptedPassword()
        ' Prepare points Constant.DebugPath into the temporary folder, and deleting that file
        ' starts every key unset.
        Prepare()
        File.Delete(Constant.DebugPath)
        ' The server key is written twice, so reading it back shows that the later value replaces
        ' the earlier one.
        For Each server In {"old", "srv\SQL2019"}
            IniController.WritePrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃댚(), server, StringDecoder.뎃댽())
        Next
        IniController.WritePrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃댕(), "sa", StringDecoder.뎃댽())
        IniController.WritePrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃댩(), Networks.encryptDB.Encryption("pa$$ word"), StringDecoder.뎃댽())

        ' The password is stored only through encryptDB.Encryption, so its plain text must not
        ' appear in the file, while Decryption must give it back.
        Assert.DoesNotContain("pa$$ word", File.ReadAllText(Constant.DebugPath))
        Assert.Equal("srv\SQL2019", IniController.GetPrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃댚(), StringDecoder.뎃댽()))
        Assert.Equal("sa", IniController.GetPrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃댕(), StringDecoder.뎃댽()))
        Assert.Equal("pa$$ word", Networks.encryptDB.Decryption(IniController.GetPrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃댩(), StringDecoder.뎃댽())))
        ' A key that was never written reads back as an empty string.
        Assert.Equal("", IniController.GetPrivateProfileString(StringDecoder.뎃댸(), StringDecoder.뎃덚(), StringDecoder.뎃댽()))
    End Sub
End Class
