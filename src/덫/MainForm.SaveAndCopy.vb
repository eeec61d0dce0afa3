' Tracks which rows the user changes in five permission grids and writes those rows to each target
' picked in a companion grid. It also copies chosen groups of rights from one entry to a list of
' others. A checkbox edit, whether from a mouse click committed on mouse up or from a Space
' toggle, raises CellValueChanged. That handler records the row's ID in a class-level list and
' enables the matching save button. Each save click needs a license, a connection and a target
' selection, then calls a data method per tracked row and target. A second handler on the same
' click clears the edited grid and re-runs the target grid's selection handler. Message copying
' runs up to seven fixed copy steps in order and logs each result to a text box.
Imports App

Namespace 덫
    Partial Public Class MainForm
        Inherits Form

    #Region "CheckedCellchanged"

        ''' <summary>
        ''' Records the edited row of dgTableList for btnSaveTables_Click. Column 1 holds the ID
        ''' here because column 0 is the checkbox. The Contains test means a row edited several
        ''' times is still written only once per save. If reading the row throws, for example on a
        ''' value that can't become an Integer, the empty Catch drops the error before the button is
        ''' enabled, so nothing is tracked.
        ''' </summary>
        Private Sub dgTableList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTableList.CellValueChanged
            Try
                If Networks.DB_Connection = True Then
                    Dim IDZmiana As Integer = dgTableList.Rows(e.RowIndex).Cells(1).Value
                    btnSaveTables.Enabled = True

                    If ServiceIds.Contains(IDZmiana) = False Then
                        ServiceIds.Add(IDZmiana)
                    End If
                End If

            Catch

            End Try


        End Sub


        Private Sub CheckedGridBudynekZm2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        End Sub

        ''' <summary>
        ''' A DataGridView checkbox keeps a new tick uncommitted while the cell is in edit mode, and
        ''' CellValueChanged waits until focus leaves. Calling EndEdit on mouse up over columns 3 or
        ''' 4 commits the tick at once, so dgTypeDefinitions_CellValueChanged tracks the row right
        ''' away. The RowIndex test skips the header row.
        ''' </summary>
        Private Sub dgTypeDefinitions_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgTypeDefinitions.CellMouseUp
            If (e.ColumnIndex = 3 Or e.ColumnIndex = 4) And e.RowIndex > -1 Then

                dgTypeDefinitions.EndEdit()
            End If
        End Sub

        '########################################################################################################################### Zmiana Nazwy Oddziału
        Private Sub dgTypeDefinitions_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgTypeDefinitions.CellValueChanged
            Try
                If Networks.DB_Connection = True Then
                    ' In this grid column 0 is the ID, and columns 3 and 4 are the two checkboxes
                    ' that btnSaveTypeDefinitions_Click reads for each tracked ID.
                    Dim IDZmiana As Integer = dgTypeDefinitions.Rows(e.RowIndex).Cells(0).Value
                    btnSaveTypeDefinitions.Enabled = True

                    If FirstGridLoadedIds.Contains(IDZmiana) = False Then
                        FirstGridLoadedIds.Add(IDZmiana)
                    End If
                End If

            Catch

            End Try


        End Sub

        Private Sub CheckedGridZmianaNazwyOddzialu2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        End Sub

        ''' <summary>
        ''' Same immediate commit as dgTypeDefinitions_CellMouseUp, so dgButtons_CellValueChanged
        ''' fires while the pointer is still on the cell.
        ''' </summary>
        Private Sub dgButtons_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgButtons.CellMouseUp
            If (e.ColumnIndex = 3 Or e.ColumnIndex = 4) And e.RowIndex > -1 Then

                dgButtons.EndEdit()
            End If
        End Sub

        Private Sub dgButtons_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgButtons.CellValueChanged
            Try
                If Networks.DB_Connection = True Then
                    ' ID from column 0. ExtraIds is the filter that btnSaveButtons_Click applies
                    ' before each Prof.SetLinks call.
                    Dim IDZmiana As Integer = dgButtons.Rows(e.RowIndex).Cells(0).Value
                    btnSaveButtons.Enabled = True

                    If ExtraIds.Contains(IDZmiana) = False Then
                        ExtraIds.Add(IDZmiana)
                    End If
                End If

            Catch

            End Try


        End Sub

        ''' <summary>
        ''' Space flips column 0 in every selected row at once. Value is tested as a Boolean, so a
        ''' cell that is still Nothing counts as unticked and becomes True. Each assignment raises
        ''' the grid's CellValueChanged, just as a click would.
        ''' </summary>
        Private Sub dgOperators_KeyDown(sender As Object, e As KeyEventArgs) Handles dgOperators.KeyDown
            Dim row As DataGridViewRow
            If e.KeyCode = Keys.Space Then
                For Each row In dgOperators.SelectedRows
                    If row.Cells(0).Value Then
                        row.Cells(0).Value = False
                    Else
                        row.Cells(0).Value = True
                    End If

                Next
            End If
        End Sub

        ''' <summary>
        ''' Toggles column 0, the value that btnSaveWorkingHours_Click passes to
        ''' RoomDao.SetUserRoom. The ID sits in column 1.
        ''' </summary>
        Private Sub dgWorkingHours_KeyDown(sender As Object, e As KeyEventArgs) Handles dgWorkingHours.KeyDown
            Dim row As DataGridViewRow
            If e.KeyCode = Keys.Space Then
                For Each row In dgWorkingHours.SelectedRows
                    If row.Cells(0).Value Then

                        row.Cells(0).Value = False


                    Else
                        row.Cells(0).Value = True


                    End If

                Next
            End If
        End Sub

        ''' <summary>
        ''' Each assignment below raises dgTableList_CellValueChanged for that row. That adds its ID
        ''' to ServiceIds and enables btnSaveTables, so keyboard toggles are saved like mouse edits.
        ''' </summary>
        Private Sub dgTableList_KeyDown(sender As Object, e As KeyEventArgs) Handles dgTableList.KeyDown
            Dim row As DataGridViewRow
            If e.KeyCode = Keys.Space Then
                For Each row In dgTableList.SelectedRows
                    If row.Cells(0).Value Then


                        row.Cells(0).Value = False

                    Else


                        row.Cells(0).Value = True

                    End If

                Next
            End If
        End Sub

        ''' <summary>
        ''' Only column 3 is toggled by Space. Column 4 can change only through the mouse, which is
        ''' committed by dgTypeDefinitions_CellMouseUp.
        ''' </summary>
        Private Sub dgTypeDefinitions_KeyDown(sender As Object, e As KeyEventArgs) Handles dgTypeDefinitions.KeyDown
            Dim row As DataGridViewRow
            If e.KeyCode = Keys.Space Then

                For Each row In dgTypeDefinitions.SelectedRows

                    If row.Cells(3).Value Then

                        row.Cells(3).Value = False


                    Else
                        row.Cells(3).Value = True


                    End If

                Next
            End If
        End Sub

        ''' <summary>
        ''' As in dgTypeDefinitions_KeyDown, only column 3 is flipped. Each change raises
        ''' dgButtons_CellValueChanged, which adds the row to ExtraIds.
        ''' </summary>
        Private Sub dgButtons_KeyDown(sender As Object, e As KeyEventArgs) Handles dgButtons.KeyDown
            Dim row As DataGridViewRow
            If e.KeyCode = Keys.Space Then

                For Each row In dgButtons.SelectedRows

                    If row.Cells(3).Value Then

                        row.Cells(3).Value = False


                    Else
                        row.Cells(3).Value = True


                    End If

                Next
            End If
        End Sub

        ''' <summary>
        ''' Writes the two checkbox values of every tracked dgButtons row to each target row
        ''' selected in dgButtonsTables, through Prof.SetLinks.
        ''' </summary>
        Private Sub btnSaveButtons_Click(sender As Object, e As EventArgs) Handles btnSaveButtons.Click
            ' Both checks must pass. If IsLicensed() is true but Networks.DB_Connection is False,
            ' the method returns with no message.
            If Networks.ApiControl.IsLicensed() = False Then
                MsgBox(StringDecoder.T000128, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Networks.DB_Connection = True Then

                ' With nothing selected the method leaves before the wait cursor is set, so the
                ' cursor needs no restoring on this path.
                If dgButtonsTables.SelectedRows.Count = 0 Then
                    MsgBox(StringDecoder.T000127, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                UseWaitCursor = True
                ' This first pass only warns, once for each selected row whose ID is 1, and does
                ' not stop the save. The second pass then skips those rows. For example, selecting
                ' IDs 1, 4 and 7 shows one warning and writes to targets 4 and 7 only.
                For Each row As DataGridViewRow In dgButtonsTables.SelectedRows
                    If CInt(row.Cells(0).Value) = 1 Then
                        MsgBox(StringDecoder.T000111, MsgBoxStyle.Exclamation)
                    End If
                Next
                For Each row As DataGridViewRow In dgButtonsTables.SelectedRows
                    Dim IDZmian As Integer = row.Cells(0).Value

                    If IDZmian <> 1 Then
                        ' Every row of dgButtons is scanned. The ExtraIds test below decides which
                        ' rows are actually written.
                        For Each rowmm As DataGridViewRow In dgButtons.Rows
                            Dim ID As Integer = rowmm.Cells(0).Value
                            ' VB turns the checkbox's Boolean into an Integer here, so a ticked
                            ' cell is stored as -1 and an unticked or empty cell as 0. For
                            ' example, MN ticked and MT unticked passes (-1, 0) to SetLinks.
                            Dim NazwaZmianMN As Integer = rowmm.Cells(3).Value
                            Dim NazwaZmianMT As Integer = rowmm.Cells(4).Value
                            ' Each selected target row gets one SetLinks call per grid row whose ID
                            ' is in ExtraIds. For example, 3 target rows and 2 listed IDs make 6
                            ' calls. IDs in the list with no matching grid row are never written.
                            If ExtraIds.Contains(ID) Then

                                Prof.SetLinks(IDZmian, ID, NazwaZmianMN, NazwaZmianMT)

                            End If

                        Next

                    End If


                Next

                ' Restores the cursor and disables the button. This method itself does not clear
                ' ExtraIds.
                UseWaitCursor = False
                Cursor = Cursors.Default
                btnSaveButtons.Enabled = False
            End If

        End Sub

        ''' <summary>
        ''' Same two passes as btnSaveButtons_Click, but for type definitions. Targets come from
        ''' dgTypeDefTables, rows are filtered by FirstGridLoadedIds, and values go to Eta.SetLinks.
        ''' Columns 3 and 4 become -1 or 0 in the same way.
        ''' </summary>
        Private Sub btnSaveTypeDefinitions_Click(sender As Object, e As EventArgs) Handles btnSaveTypeDefinitions.Click
            If Networks.ApiControl.IsLicensed() = False Then
                MsgBox(StringDecoder.T000128, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Networks.DB_Connection = True Then
                If dgTypeDefTables.SelectedRows.Count = 0 Then
                    MsgBox(StringDecoder.T000127, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                UseWaitCursor = True
                For Each row As DataGridViewRow In dgTypeDefTables.SelectedRows
                    If CInt(row.Cells(0).Value) = 1 Then
                        MsgBox(StringDecoder.T000111, MsgBoxStyle.Exclamation)
                    End If
                Next
                For Each row As DataGridViewRow In dgTypeDefTables.SelectedRows
                    Dim IDZmian As Integer = row.Cells(0).Value

                    ' A selected target with ID 1 was warned about in the first pass and is left
                    ' untouched here.
                    If IDZmian <> 1 Then
                        For Each rowZ As DataGridViewRow In dgTypeDefinitions.Rows
                            Dim ID As Integer = rowZ.Cells(0).Value
                            Dim NazwaZmianMN As Integer = rowZ.Cells(3).Value
                            Dim NazwaZmianMT As Integer = rowZ.Cells(4).Value
                            If FirstGridLoadedIds.Contains(ID) Then

                                Eta.SetLinks(IDZmian, ID, NazwaZmianMN, NazwaZmianMT)

                            End If

                        Next

                    End If

                Next

                UseWaitCursor = False
                Cursor = Cursors.Default
                btnSaveTypeDefinitions.Enabled = False
            End If

        End Sub

        ''' <summary>
        ''' Writes one tick per tracked dgOperators row to each target selected in dgOpTables,
        ''' through Department.SetProf. Rows are filtered by GroupIds.
        ''' </summary>
        Private Sub btnSaveOperators_Click(sender As Object, e As EventArgs) Handles btnSaveOperators.Click
            If Networks.ApiControl.IsLicensed() = False Then
                MsgBox(StringDecoder.T000128, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Networks.DB_Connection = True Then
                If dgOpTables.SelectedRows.Count = 0 Then
                    MsgBox(StringDecoder.T000127, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                UseWaitCursor = True
                For Each row As DataGridViewRow In dgOpTables.SelectedRows
                    If CInt(row.Cells(0).Value) = 1 Then
                        MsgBox(StringDecoder.T000111, MsgBoxStyle.Exclamation)
                    End If
                Next
                For Each row As DataGridViewRow In dgOpTables.SelectedRows
                    Dim IDZmian As Integer = row.Cells(0).Value

                    If IDZmian <> 1 Then
                        ' Rows are written only when their column-1 ID is in GroupIds, so
                        ' untouched rows are never sent even though the whole grid is scanned.
                        For Each ModS As DataGridViewRow In dgOperators.Rows
                            Dim ID As Integer = ModS.Cells(1).Value
                            ' Here column 0 is the checkbox and column 1 the ID, the reverse of
                            ' dgTypeDefinitions and dgButtons. ModNazwa is therefore -1 or 0.
                            Dim ModNazwa As Integer = ModS.Cells(0).Value
                            If GroupIds.Contains(ID) Then
                                Department.SetProf(IDZmian, ID, ModNazwa)

                            End If

                        Next

                    End If


                Next

                UseWaitCursor = False
                Cursor = Cursors.Default
                btnSaveOperators.Enabled = False
            End If

        End Sub

        ''' <summary>
        ''' Same flow as btnSaveOperators_Click. Targets come from dgWhTables, rows are filtered by
        ''' ModelIds, and the tick in column 0 (-1 or 0) goes to RoomDao.SetUserRoom.
        ''' </summary>
        Private Sub btnSaveWorkingHours_Click(sender As Object, e As EventArgs) Handles btnSaveWorkingHours.Click
            If Networks.ApiControl.IsLicensed() = False Then
                MsgBox(StringDecoder.T000128, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Networks.DB_Connection = True Then
                If dgWhTables.SelectedRows.Count = 0 Then
                    MsgBox(StringDecoder.T000127, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                UseWaitCursor = True
                For Each row As DataGridViewRow In dgWhTables.SelectedRows
                    If CInt(row.Cells(0).Value) = 1 Then
                        MsgBox(StringDecoder.T000111, MsgBoxStyle.Exclamation)
                    End If
                Next
                For Each row As DataGridViewRow In dgWhTables.SelectedRows
                    Dim IDZmian As Integer = row.Cells(0).Value

                    If IDZmian <> 1 Then
                        For Each StS As DataGridViewRow In dgWorkingHours.Rows
                            Dim ID As Integer = StS.Cells(1).Value
                            Dim NazwaS As Integer = StS.Cells(0).Value
                            If ModelIds.Contains(ID) Then

                                RoomDao.SetUserRoom(IDZmian, ID, NazwaS)

                            End If

                        Next

                    End If


                Next

                UseWaitCursor = False
                Cursor = Cursors.Default
                btnSaveWorkingHours.Enabled = False
            End If

        End Sub


        ''' <summary>
        ''' Same flow for dgTableList. Targets come from dgTableGroups, and rows tracked in
        ''' ServiceIds are written with ResultDao.SetUserResult. The ID is in column 1 and the tick
        ''' in column 0.
        ''' </summary>
        Private Sub btnSaveTables_Click(sender As Object, e As EventArgs) Handles btnSaveTables.Click
            If Networks.ApiControl.IsLicensed() = False Then
                MsgBox(StringDecoder.T000128, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Networks.DB_Connection = True Then
                If dgTableGroups.SelectedRows.Count = 0 Then
                    MsgBox(StringDecoder.T000127, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                UseWaitCursor = True
                For Each row As DataGridViewRow In dgTableGroups.SelectedRows
                    If CInt(row.Cells(0).Value) = 1 Then
                        MsgBox(StringDecoder.T000111, MsgBoxStyle.Exclamation)
                    End If
                Next
                For Each row As DataGridViewRow In dgTableGroups.SelectedRows
                    Dim IDZmian As Integer = row.Cells(0).Value

                    If IDZmian <> 1 Then
                        For Each GOS As DataGridViewRow In dgTableList.Rows
                            Dim ID As Integer = GOS.Cells(1).Value
                            ' The ticked state arrives as -1 and the unticked or empty state as 0,
                            ' the same conversion noted in btnSaveButtons_Click.
                            Dim NazwaGOS As Integer = GOS.Cells(0).Value
                            If ServiceIds.Contains(ID) Then

                                ResultDao.SetUserResult(IDZmian, ID, NazwaGOS)

                            End If

                        Next

                    End If


                Next

                UseWaitCursor = False
                Cursor = Cursors.Default
                btnSaveTables.Enabled = False
            End If

        End Sub

        ''' <summary>
        ''' Handles the same btnSaveTables click as btnSaveTables_Click, as a separate handler. It
        ''' therefore runs even when the save exits on the license, connection or selection check.
        ''' It clears the selection and the current cell of dgTableList, then re-runs
        ''' dgTableGroups_SelectionChanged to reload the list. That handler gets Nothing for both
        ''' sender and e here.
        ''' </summary>
        Private Sub ResetTableListAndReload(sender As Object, e As EventArgs) Handles btnSaveTables.Click
            dgTableList.ClearSelection()
            dgTableList.CurrentCell = Nothing
            dgTableGroups_SelectionChanged(Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' Second handler on the btnSaveTypeDefinitions click. It clears dgTypeDefinitions and
        ''' reloads it through dgTypeDefTables_SelectionChanged, passing on the click's sender and
        ''' e.
        ''' </summary>
        Private Sub ResetTypeDefinitionsAndReload(sender As Object, e As EventArgs) Handles btnSaveTypeDefinitions.Click
            dgTypeDefinitions.ClearSelection()
            dgTypeDefinitions.CurrentCell = Nothing
            dgTypeDefTables_SelectionChanged(sender, e)
        End Sub

        ''' <summary>
        ''' Second handler on the btnSaveButtons click. It clears dgButtons and reloads it through
        ''' dgButtonsTables_SelectionChanged.
        ''' </summary>
        Private Sub ResetButtonsAndReload(sender As Object, e As EventArgs) Handles btnSaveButtons.Click
            dgButtons.ClearSelection()
            dgButtons.CurrentCell = Nothing
            dgButtonsTables_SelectionChanged(sender, e)
        End Sub

        ''' <summary>
        ''' Second handler on the btnSaveWorkingHours click. It clears dgWorkingHours and reloads it
        ''' through dgWhTables_SelectionChanged.
        ''' </summary>
        Private Sub ResetWorkingHoursAndReload(sender As Object, e As EventArgs) Handles btnSaveWorkingHours.Click
            dgWorkingHours.ClearSelection()
            dgWorkingHours.CurrentCell = Nothing
            dgWhTables_SelectionChanged(sender, e)
        End Sub

        ''' <summary>
        ''' Second handler on the btnSaveOperators click. It clears dgOperators and reloads it
        ''' through dgOpTables_SelectionChanged.
        ''' </summary>
        Private Sub ResetOperatorsAndReload(sender As Object, e As EventArgs) Handles btnSaveOperators.Click
            dgOperators.ClearSelection()
            dgOperators.CurrentCell = Nothing
            dgOpTables_SelectionChanged(sender, e)
        End Sub

        ''' <summary>
        ''' Rebuilds the list of copy targets each time the source entry in cmbMsgSubject changes.
        ''' The row whose key matches the selection is removed from the list.
        ''' </summary>
        Private Sub cmbMsgSubject_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMsgSubject.SelectedIndexChanged
            Dim table As DataTable = CType(DataQueries.GetListTable(), DataTable)
            For Each row As DataRow In table.Rows
                ' Only the first row with a matching key is marked Deleted, and then the loop stops,
                ' so duplicates past the first stay. The table comes fresh from GetListTable, and
                ' this method makes no call to persist the deletion.
                If CInt(row(StringDecoder.T000194)) = CInt(cmbMsgSubject.SelectedItem(StringDecoder.T000194)) Then
                    row.Delete()
                    Exit For
                End If
            Next
            ' AutoGenerateColumns is off, so only the grid's predefined columns show. The
            ' BindingSource binds through the table's default view, which hides rows in the
            ' Deleted state, so the selected source entry is not offered as a target.
            dgViewMessages.AutoGenerateColumns = False
            dgViewMessages.DataSource = New BindingSource(table, Nothing)
        End Sub

        ''' <summary>
        ''' Copies rights from the entry selected in cmbMsgSubject to every ticked target in
        ''' dgViewMessages. Which rights are copied depends on the ticked rows of dgListOfMsg.
        ''' </summary>
        Private Sub btnMessagesApply_Click(sender As Object, e As EventArgs) Handles btnMessagesApply.Click
            If Networks.ApiControl.IsLicensed() = False Then
                MsgBox(StringDecoder.T000128, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If Networks.DB_Connection = True Then
                Dim checks As New List(Of String)
                Dim ciahcs As New List(Of Integer)
                ' State comes from the same key field that cmbMsgSubject_SelectedIndexChanged uses
                ' to drop the source row. The source is therefore missing from the targets, except
                ' for any further rows with the same key.
                Dim State As Integer = cmbMsgSubject.SelectedItem(StringDecoder.T000194)

                For Each mm As DataGridViewRow In dgListOfMsg.Rows
                    Dim cell = TryCast(mm.Cells(0), DataGridViewCheckBoxCell)
                    ' The Nothing test comes first because AndAlso then skips the comparison. A
                    ' row whose checkbox was never touched is treated as unticked. Column 1 holds
                    ' the step key, matched below against the seven fixed keys.
                    If cell.Value IsNot Nothing AndAlso cell.Value = True Then
                        checks.Add(mm.Cells(1).Value.ToString)
                    End If

                Next

                For Each mm As DataGridViewRow In dgViewMessages.Rows
                    Dim cell = TryCast(mm.Cells(0), DataGridViewCheckBoxCell)
                    If cell.Value IsNot Nothing AndAlso cell.Value = True Then
                        ' Target IDs come from column 1 of dgViewMessages and are passed unchanged
                        ' to every copy step.
                        ciahcs.Add(mm.Cells(1).Value)
                    End If

                Next

                ' Checks run in this order: at least one step, at least one target, and no target
                ' with ID 1. Each failure shows its own message and leaves before the wait cursor
                ' is set.
                If checks.Count = 0 Then
                    MsgBox(StringDecoder.T000090, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If ciahcs.Count = 0 Then
                    MsgBox(StringDecoder.T000093, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' Unlike the grid saves, which warn about ID 1 and skip it, a target of 1 here
                ' cancels the whole copy, and nothing is written for the other targets either.
                If ciahcs.Contains(1) Then
                    MsgBox(StringDecoder.T000103, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                UseWaitCursor = True
                ' Assigning Text replaces the earlier log, so the box shows only this run. The
                ' later steps use AppendText to add to it.
                txtViewMessages.Text = DateTime.Now.ToShortTimeString & StringDecoder.T000106
                ' Steps always run in the fixed order of the seven Copy methods, whatever order the
                ' rows are ticked in. Each step gets the same State and ID list. A step that returns
                ' False is logged, and the later steps still run.
                If checks.Contains(StringDecoder.T000191) Then

                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000195)
                    If RightsCopier.CopyModuleRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If

                If checks.Contains(StringDecoder.T000192) Then
                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000196)
                    If RightsCopier.CopyAccessLevelRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If
                If checks.Contains(StringDecoder.T000193) Then
                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000197)
                    If RightsCopier.CopyActionLevelRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If

                If checks.Contains(StringDecoder.T000201) Then
                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000198)
                    If RightsCopier.CopyGroupRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If
                If checks.Contains(StringDecoder.T000202) Then
                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000199)
                    If RightsCopier.CopyResultRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If

                If checks.Contains(StringDecoder.T000203) Then
                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000200)
                    If RightsCopier.CopyRoomRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If

                If checks.Contains(StringDecoder.T000204) Then
                    txtViewMessages.AppendText(StringDecoder.T000107 & DateTime.Now.ToShortTimeString & StringDecoder.T000205)
                    If RightsCopier.CopyReportRights(State, ciahcs) Then
                        txtViewMessages.AppendText(StringDecoder.T000144)
                    Else
                        txtViewMessages.AppendText(StringDecoder.T000102)
                    End If
                End If


                ' The closing line is appended after all chosen steps, whether or not any of them
                ' returned False.
                txtViewMessages.AppendText(StringDecoder.T000112 & DateTime.Now.ToShortTimeString & StringDecoder.T000110)


                ' Only the cursor is restored. No button is disabled, so the same copy can be run
                ' again at once.
                UseWaitCursor = False
                Cursor = Cursors.Default
            End If

        End Sub



    #End Region

    End Class
End Namespace
