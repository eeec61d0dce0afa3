Imports System.IO

''' <summary>The licence check stays in force: none of these files passes it.</summary>
Public Class LicenseClientTests
    ''' <summary>
    ''' The licence file is deleted before the client is built, so a file saved by an earlier test
    ''' cannot be read.
    ''' </summary>
    Private Shared Function FreshClient() As LicenseClient
        Prepare()
        File.Delete(Constant.DebugFile & StringDecoder.댙덝())
        Return New LicenseClient()
    End Function

    ''' <summary>Fixed hardware values, as LicenseClient collects them on a machine.</summary>
    Private Shared Function OnMachine(client As LicenseClient, machine As String) As LicenseClient
        ' Each machine string gives its own full hardware set. OnMachine(x, "host") yields
        ' "host-board", "host-cpu" and so on, so a file saved under "other" differs in every
        ' value.
        client.MachineName = machine
        client.MainboardId = machine & "-board"
        client.CpuId = machine & "-cpu"
        client.ProductKeyDefault = machine & "-key-default"
        client.ProductKeyOem = machine & "-key-oem"
        client.ProductKeyBackup = machine & "-key-backup"
        Return client
    End Function

    <Fact>
    Public Sub NoLicenceFileIsNotLicensed()
        Dim client = FreshClient()
        Assert.Equal(False, client.IsLicensed())
        Assert.Equal(StringDecoder.댙덿(), client.GetStateMessage())
    End Sub

    <Fact>
    Public Sub FileSavedForOtherHardwareIsBlocked()
        Dim other = OnMachine(FreshClient(), "other")
        other.Serial = "S-1"
        other.AuthCode = ""
        other.SaveLicenseFile()
        ' A fresh client for "host" reads the file saved under "other" and is expected to mark it
        ' LicenseBlocked.
        Dim client = OnMachine(New LicenseClient(), "host")
        Assert.Equal(False, client.IsLicensed())
        Assert.Equal(LicenseClient.LicenseBlocked, client.LicenseState)
        Assert.Equal(StringDecoder.댙댴(), client.GetStateMessage())
    End Sub

    <Fact>
    Public Sub ExpiredTrialIsBlocked()
        Dim trial = OnMachine(FreshClient(), "host")
        trial.Serial = ""
        ' A trial with Status 1 and a release date one day past is expected to be moved to Status
        ' 2 when it is loaded.
        trial.Status = 1
        trial.ReleaseDate = Date.Now.AddDays(-1)
        trial.SaveLicenseFile()
        Dim client = OnMachine(New LicenseClient(), "host")
        Assert.Equal(False, client.IsLicensed())
        Assert.Equal(LicenseClient.LicenseBlocked, client.LicenseState)
        Assert.Equal(2, client.Status)
    End Sub
End Class
