''' <summary>
''' Checks that LoadTabsData without a login leaves only tab 0 of tabs 0 to 8 enabled and turns
''' Networks.DB_Connection back off.
''' </summary>
Public Class LoginTabTests
    <Fact>
    Public Sub LoadTabsDataWithoutLoginKeepsTabsLocked()
        Using form = NewForm()
            Constant.SettingsKey(StringDecoder.뎃덋()) = False
            Networks.DB_Connection = True
            form.LoadTabsData()
            For id As Integer = 1 To 8
                Assert.False(form.TabControlMain.TabPages(id).Enabled)
            Next
            Assert.True(form.TabControlMain.TabPages(0).Enabled)
            Assert.False(Networks.DB_Connection)
        End Using
    End Sub
End Class
