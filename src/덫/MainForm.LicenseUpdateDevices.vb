' Handles MainForm events for licensing, update checks, per-user rights and list filtering. The
' two message grids flip their first-column checkbox on the Space key. Licence activation and
' reset both end by quitting and relaunching the executable. A timer starts one background licence
' check, and its result can open FormUpdater. Rights are saved from two linked grids:
' dgDetailedOrdersTables holds the users and dgDetailedOrders holds the rights. Search boxes and
' cmbType reload lists through RefreshGroups, RefreshModels or RefreshServices, and login-field
' edits set _settingsChanged.
Namespace 덫
Partial Public Class MainForm
    Inherits Form

    Private Sub dgListOfMsg_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgListOfMsg.KeyDown
        If e.KeyCode = Keys.Space Then
            For Each row As DataGridViewRow In dgListOfMsg.SelectedRows
                ' Each selected row's cell is converted to Boolean and inverted. A cell holding
                ' Nothing converts to False and so becomes True. Space flips every selected row
                ' together, even when some rows are checked and some are not.
                If row.Cells(0).Value Then row.Cells(0).Value = False Else row.Cells(0).Value = True
            Next
        End If
    End Sub

    Private Sub dgViewMessages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgViewMessages.KeyDown
        If e.KeyCode = Keys.Space Then
            For Each row As DataGridViewRow In dgViewMessages.SelectedRows
                If row.Cells(0).Value Then row.Cells(0).Value = False Else row.Cells(0).Value = True
            Next
        End If
    End Sub

    Private Sub btnPrintDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintDetails.Click
        ' All three fields must be non-empty, but only txtContact14 is used as the serial below.
        ' Or evaluates every operand, which has no side effect here.
        If txtContactNr.Text.Length = 0 Or txtSaveChanges.Text.Length = 0 Or txtContact14.Text.Length = 0 Then
            MsgBox(App.StringDecoder.MissingConnectionData())
        Else
            ' The serial is assigned before Activate runs so the value is already set when the
            ' activation call is made.
            Networks.ApiControl.Serial = txtContact14.Text
            If Networks.ApiControl.Activate() Then
                ' The file is saved first and then loaded back, so the in-memory licence matches
                ' what was just written.
                Networks.ApiControl.SaveLicenseFile()
                Networks.ApiControl.LoadLicenseFile()
                MsgBox(App.StringDecoder.ConnectionSaved(), MsgBoxStyle.Information)
                ' The licence file is saved only after a successful activation. Application.Exit
                ' returns after closing the forms, so a fresh instance is started next and reads the
                ' new licence on startup.
                Application.Exit()
                Process.Start(Application.ExecutablePath)
            Else
                MsgBox(App.StringDecoder.ConnectionFailed(), MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The dialog offers only Yes and No, so anything other than No means the user confirmed
        ' the reset.
        If MessageBox.Show(App.StringDecoder.ResetQuestion(), App.StringDecoder.ResetTitle(), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.No Then
            If Networks.ApiControl.Deactivate() Then
                MsgBox(App.StringDecoder.ResetDone(), MsgBoxStyle.Information)
                ' The same exit-then-restart order as after an activation.
                Application.Exit()
                Process.Start(Application.ExecutablePath)
            Else
                MsgBox(App.StringDecoder.ResetFailed(), MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

    Private Sub HelpLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkContact2.LinkClicked
        Process.Start(App.StringDecoder.HelpUrl())
    End Sub

    Private Sub WebsiteLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkContact1.LinkClicked
        Process.Start(App.StringDecoder.WebsiteUrl())
    End Sub

    Private Sub Worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        ' This runs on the worker thread. ServerFlag is read after the check completes and travels
        ' to Worker_RunWorkerCompleted through e.Result.
        Networks.ApiControl.CheckLicenseStatus()
        e.Result = Networks.ApiControl.ServerFlag
    End Sub

    Private Sub tmrRefresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
        ' The timer is disabled before the worker starts, so the check runs once. Nothing in this
        ' handler turns the timer back on. RunWorkerAsync would throw if the worker were still
        ' busy.
        tmrRefresh.Enabled = False
        bgWorker.RunWorkerAsync()
    End Sub

    Private Sub Worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        ' The completed event runs on the thread that started the worker. Because the timer fires
        ' on the UI thread, the updater dialog opens on the UI thread too.
        If e.Result = True Then
            Dim form As New FormUpdater
            form.ShowDialog()
        End If
    End Sub

    Private Sub SelectAllUsersLink_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDetailedOrdersTables.LinkClicked
        Dim link As LinkLabel = lnkDetailedOrdersTables
        Dim grid As DataGridView = dgDetailedOrdersTables
        ' The link's own text stores the toggle state. If it reads SelectAllText, every row is
        ' selected and the text changes to DeselectAllText; otherwise every row is deselected.
        ' Each row change can raise SelectionChanged, which reloads the rights grid.
        If link.Text = App.StringDecoder.SelectAllText() Then
            For i As Integer = 0 To grid.Rows.Count - 1
                grid.Rows(i).Selected = True
            Next
            link.Text = App.StringDecoder.DeselectAllText()
        Else
            For i As Integer = 0 To grid.Rows.Count - 1
                grid.Rows(i).Selected = False
            Next
            link.Text = App.StringDecoder.SelectAllText()
        End If
    End Sub

    Private Sub dgDetailedOrdersTables_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDetailedOrdersTables.SelectionChanged
        ' The rights grid is reloaded only while a database connection exists; otherwise nothing
        ' changes.
        If Networks.DB_Connection Then
            RefreshDetailedOrders(True)
            ' dgDetailedOrders is enabled only once at least one user row is selected.
            If dgDetailedOrdersTables.SelectedRows.Count > 0 Then dgDetailedOrders.Enabled = True
        End If
    End Sub

    Private Sub SaveRightsButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveDetailedOrders.Click
        If Networks.ApiControl.IsLicensed() = False Then
            MsgBox(App.StringDecoder.DatabaseUnavailable(), MsgBoxStyle.Exclamation)
        Else
            If Networks.DB_Connection Then
                ' The method exits here before the wait cursor is set, so no cursor needs
                ' restoring on this path.
                If dgDetailedOrdersTables.SelectedRows.Count = 0 Then
                    MsgBox(App.StringDecoder.NoUserSelected(), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                Me.UseWaitCursor = True
                ' Every selected user receives the same set of rights, read from the current state
                ' of dgDetailedOrders.
                For Each userRow As DataGridViewRow In dgDetailedOrdersTables.SelectedRows
                    ' Column 0 of the user grid is the user id. The cell value is converted to
                    ' Integer implicitly.
                    Dim userId As Integer = userRow.Cells(0).Value
                    ' A user with id 1 is skipped, so no rights are deleted or written for that
                    ' user.
                    If userId <> 1 Then
                        ' The delete runs once per user, before that user's per-right saves.
                        M_RecentUsedServerDB.DeleteRecentConnection(userId)
                        For Each rightRow As DataGridViewRow In dgDetailedOrders.Rows
                            ' The dgDetailedOrders columns are 0 = right id, 1 = granted flag, 2 =
                            ' item id.
                            Dim itemId As Integer = rightRow.Cells(2).Value
                            Dim rightId As Integer = rightRow.Cells(0).Value
                            Dim granted As Integer = rightRow.Cells(1).Value
                            ' The granted cell is turned into a Boolean by comparing it with zero.
                            ' For example, 1 or -1 gives True and 0 gives False.
                            M_RecentUsedServerDB.SaveRecentConnection(userId, itemId, rightId, granted <> 0)
                        Next
                    End If
                Next
                Me.UseWaitCursor = False
                Me.Cursor = Cursors.Default
                ' The save button stays disabled after a save. It is enabled again only by code
                ' outside this method.
                btnSaveDetailedOrders.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' This second handler also runs on the save click. It clears the rights grid's selection and
    ''' current cell, then calls the selection handler directly to reload. Passing Nothing is fine
    ''' because that handler never reads sender or e.
    ''' </summary>
    Private Sub ResetDetailedOrdersAndReload(sender As Object, e As EventArgs) Handles btnSaveDetailedOrders.Click
        dgDetailedOrders.ClearSelection()
        dgDetailedOrders.CurrentCell = Nothing
        dgDetailedOrdersTables_SelectionChanged(Nothing, Nothing)
    End Sub

    Private Sub dgDetailedOrdersTables_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub dgDetailedOrders_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub BackupButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddOp.Click
        Dim form As New BackupForm
        form.ShowDialog()
        ' Groups are reloaded only after the modal BackupForm closes, so any change made there is
        ' shown.
        RefreshGroups(False)
    End Sub

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged
        ' Each of these filter handlers rebuilds its list on every change, including every
        ' keystroke in the search boxes.
        RefreshGroups(False)
    End Sub

    Private Sub txtAutoSearchOperators_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAutoSearchOperators.TextChanged
        RefreshGroups(False)
    End Sub

    Private Sub txtAutoSearchWorkingHours_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAutoSearchWorkingHours.TextChanged
        RefreshModels(False)
    End Sub

    Private Sub txtSearchTables_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearchTables.TextChanged
        RefreshServices(False)
    End Sub

    Private Sub dgDetailedOrdersTables_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles dgDetailedOrdersTables.DataBindingComplete
        ' Binding leaves the first row selected. Deselecting it means no user is picked, and no
        ' rights are loaded, until the user chooses one.
        dgDetailedOrdersTables.Rows(0).Selected = False
    End Sub

    Private Sub txtLogin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogin.TextChanged
        ' Any edit sets the flag, even one that restores the original text; nothing here clears
        ' it.
        _settingsChanged = True
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        _settingsChanged = True
    End Sub

    Private Sub txtPass_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPass.TextChanged
        _settingsChanged = True
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are disposed only on an explicit Dispose call, not during
            ' finalization. The base class is disposed in Finally so it runs even if component
            ' disposal throws.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
