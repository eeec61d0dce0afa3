Imports System.Linq

''' <summary>
''' Each test builds a MainForm through NewForm, fills a grid with Users rows and raises events or
''' sets values, so that MainForm's own handlers run.
''' </summary>
Public Class RightsTabsTests
    <Fact>
    Public Sub SelectAllLinkSelectsThenDeselectsEveryUser()
        Using form = NewForm()
            form.dgTables.DataSource = Users(2, 3, 4)
            Dim link = form.lnkTables
            Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
            Assert.Equal(3, form.dgTables.SelectedRows.Count)
            Assert.Equal(StringDecoder.뎃덝(), link.Text)
            Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
            Assert.Equal(0, form.dgTables.SelectedRows.Count)
            Assert.Equal(StringDecoder.뎃덒(), link.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatisticsSelectAllLinkFlipsItsOwnText()
        Using form = NewForm()
            form.dgOpTables.DataSource = Users(2, 3)
            Raise(form.lnkOpTables, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.lnkOpTables.Links(0)))
            Assert.Equal(2, form.dgOpTables.SelectedRows.Count)
            Assert.Equal(StringDecoder.뎃덝(), form.lnkOpTables.Text)
            Assert.Equal(StringDecoder.뎃덒(), form.lnkTypeDefTables.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpaceTogglesTheCheckColumnOfTheSelectedRows()
        Using form = NewForm()
            Dim grid = form.dgOrdersToConfirm
            grid.DataSource = Users(5, 6, 7)
            ' The current cell is on row 1 but only rows 0 and 2 are selected. Space must toggle
            ' column 0 in the selected rows only, leaving row 1 at Nothing, and a second press
            ' turns True back to False.
            grid.CurrentCell = grid.Rows(1).Cells(1)
            grid.ClearSelection()
            grid.Rows(0).Selected = True
            grid.Rows(2).Selected = True
            Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.Space))
            Assert.Equal(True, grid.Rows(0).Cells(0).Value)
            Assert.Null(grid.Rows(1).Cells(0).Value)
            Assert.Equal(True, grid.Rows(2).Cells(0).Value)
            Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.Space))
            Assert.Equal(False, grid.Rows(0).Cells(0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub ChangedRightIsRecordedForTheSave()
        Using form = NewForm()
            form.dgOrdersToConfirm.DataSource = Users(5, 6)
            ' DB_Connection is set only after the data is bound, so only the edit of row 1 (id 6)
            ' can be recorded in DeviceIds and enable the save button.
            Networks.DB_Connection = True
            form.dgOrdersToConfirm.Rows(1).Cells(0).Value = True
            Assert.Equal({6}, form.DeviceIds)
            Assert.True(form.btnSaveOrders.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DevicesDefaultColumnAllowsOneCheckedRow()
        Using form = NewForm()
            Dim grid = form.dgDetailedOrders
            grid.DataSource = Users(8, 9, 10)
            Networks.DB_Connection = True
            ' Column 1 acts as a single choice: checking row 2 after row 0 must clear row 0.
            ' ItemIds is sorted before the comparison because the order in which ids are added is
            ' not checked.
            grid.Rows(0).Cells(1).Value = True
            grid.Rows(2).Cells(1).Value = True
            Assert.Equal(False, grid.Rows(0).Cells(1).Value)
            Assert.Equal(True, grid.Rows(2).Cells(1).Value)
            ' The rows cleared on the way are recorded too.
            Assert.Equal({8, 9, 10}, form.ItemIds.OrderBy(Function(id) id))
            Assert.True(form.btnSaveDetailedOrders.Enabled)
        End Using
    End Sub

    ''' <summary>Each user list's refresh hands the busy flag back, whichever way it ends.</summary>
    <Fact>
    Public Sub EveryUserListStaysResponsiveAfterARefreshThatStopsEarly()
        Using form = NewForm()
            ' DB_Connection acts as the busy flag. It is False while the data is bound and the
            ' selection cleared, so no refresh runs, and True before each selection; after row 0
            ' (id 0) and row 1 (DBNull id) it must be True again.
            For Each grid In {form.dgTables, form.dgTableGroups, form.dgWhTables, form.dgOpTables,
                              form.dgTypeDefTables, form.dgButtonsTables, form.dgDetailedOrdersTables}
                ' Id 0 ends the refresh early; an empty id ends it in its Catch, with a message.
                Dim noId = Users(0)
                noId.Rows.Add(DBNull.Value, "none")
                Networks.DB_Connection = False
                grid.DataSource = noId
                grid.ClearSelection()
                Networks.DB_Connection = True
                grid.Rows(0).Selected = True
                Assert.True(Networks.DB_Connection, grid.Name)
                grid.ClearSelection()
                ' Selecting the DBNull row must show exactly one message box, which
                ' CloseMessageBoxes closes so the test does not hang.
                Assert.Equal(1, CloseMessageBoxes(Sub() grid.Rows(1).Selected = True))
                Assert.True(Networks.DB_Connection, grid.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PrivilegesFilterReloadsTheRightsAndEndsAtTheDatabaseStep()
        Using form = NewForm()
            Dim before = Users(5)
            form.dgOrdersToConfirm.DataSource = before
            Networks.DB_Connection = True
            ' Unchecking chbActive is expected to bind a new, empty table and disable the save
            ' button. The failed database step must leave StringDecoder.뎃뎀's text in the log and
            ' still hand DB_Connection back as True.
            form.chbActive.Checked = False
            Assert.NotSame(before, form.dgOrdersToConfirm.DataSource)
            Assert.Equal(0, form.dgOrdersToConfirm.Rows.Count)
            Assert.False(form.btnSaveOrders.Enabled)
            Assert.True(Networks.DB_Connection)
            Assert.Contains(StringDecoder.뎃뎀(), LogText())
        End Using
    End Sub

    <Fact>
    Public Sub DictionariesFilterReloadsTheDictionariesGridOnly()
        Using form = NewForm()
            Dim privileges = Users(5)
            Dim dictionaries = Users(6)
            form.dgOrdersToConfirm.DataSource = privileges
            form.dgWorkingHours.DataSource = dictionaries
            Networks.DB_Connection = True
            ' Typing in the working-hours search box must replace only dgWorkingHours' data
            ' source; Same checks that dgOrdersToConfirm still holds the very same table.
            form.txtAutoSearchWorkingHours.Text = "a"
            Assert.Same(privileges, form.dgOrdersToConfirm.DataSource)
            Assert.NotSame(dictionaries, form.dgWorkingHours.DataSource)
            Assert.True(Networks.DB_Connection)
        End Using
    End Sub
End Class
