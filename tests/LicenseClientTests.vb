Imports System.IO

''' <summary>The licence check stays in force: none of these files passes it.</summary>
Public Class LicenseClientTests
    Private Shared Function FreshClient() As LicenseClient
        Prepare()
        File.Delete(Constant.DebugFile & StringDecoder.댙덝())
        Return New LicenseClient()
    End Function

    ''' <summary>Fixed hardware values, as LicenseClient collects them on a machine.</summary>
    Private Shared Function OnThisMachine(client As LicenseClient) As LicenseClient
        client.MachineName = "host"
        client.MainboardId = "board"
        client.CpuId = "cpu"
        client.ProductKeyDefault = "key-default"
        client.ProductKeyOem = "key-oem"
        client.ProductKeyBackup = "key-backup"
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
        Dim other = FreshClient()
        other.Serial = "S-1"
        other.AuthCode = ""
        other.MachineName = "other-machine"
        other.MainboardId = "other-board"
        other.CpuId = "other-cpu"
        other.ProductKeyDefault = "k1"
        other.ProductKeyOem = "k2"
        other.ProductKeyBackup = "k3"
        other.SaveLicenseFile()
        Dim client = OnThisMachine(New LicenseClient())
        Assert.Equal(False, client.IsLicensed())
        Assert.Equal(LicenseClient.LicenseBlocked, client.LicenseState)
        Assert.Equal(StringDecoder.댙댴(), client.GetStateMessage())
    End Sub

    <Fact>
    Public Sub ExpiredTrialIsBlocked()
        Dim trial = OnThisMachine(FreshClient())
        trial.Serial = ""
        trial.Status = 1
        trial.ReleaseDate = Date.Now.AddDays(-1)
        trial.SaveLicenseFile()
        Dim client = OnThisMachine(New LicenseClient())
        Assert.Equal(False, client.IsLicensed())
        Assert.Equal(LicenseClient.LicenseBlocked, client.LicenseState)
        Assert.Equal(2, client.Status)
    End Sub
End Class
