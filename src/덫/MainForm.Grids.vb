' Keeps the form's detail grids in step with the row or rows picked in each companion table grid,
' and tracks which detail rows the user changed so a save writes only those. A selection change
' calls a refresh that, with Networks.DB_Connection cleared, either rebinds the detail grid or
' reuses its rows. It then fills the checkbox columns from a lookup keyed on the single selected
' id, or marks them indeterminate when several tables are selected. Once DB_Connection is True
' again, CellValueChanged handlers add the edited row's id to a per-grid list and enable that
' grid's save button, and CellMouseUp handlers call EndEdit so a checkbox click reaches
' CellValueChanged at once. The dgOrdersToConfirm save walks the recorded ids for every selected
' owner, a second handler on the same button clears that grid and reruns the selection refresh,
' LinkLabels toggle select-all and clear-all, and filter controls reload the device, group and
' model lists.
Namespace 덫
Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Refreshes checkbox columns 3 and 4 of dgTypeDefinitions for the row or rows selected in
    ''' dgTypeDefTables. Passing True as keepSource reuses the bound rows and rewrites only the
    ''' checkbox values.
    ''' </summary>
    Public Sub RefreshTypeDefinitions(Optional keepSource As Object = False)
        If Networks.DB_Connection Then
            ' The work runs only while Networks.DB_Connection is True. It is cleared here and set
            ' back at the end, and the handlers in this file that check it do nothing in between.
            FirstGridLoadedIds.Clear()
            Networks.DB_Connection = False
            ' The Return for an id of 0 sits inside this Try, so the Finally still sets
            ' DB_Connection back to True on that path. The same holds after any exception that the
            ' Catch reports.
            Try
                ' keepSource is an Object compared with False. The default and an explicit False
                ' both rebind to a fresh Eta.GetAll() result, while True keeps the rows already
                ' bound and only rewrites the checkbox cells, which is what
                ' dgTypeDefTables_SelectionChanged asks for.
                If keepSource = False Then
                    dgTypeDefinitions.AutoGenerateColumns = False ' no need for each column to be generated since we specify it individually
                    dgTypeDefinitions.DataSource = Eta.GetAll()
                End If

                ' Exactly one selected table gives a concrete state per row. With none selected,
                ' neither branch runs, so the cells keep whatever values they had and only the
                ' save button is disabled.
                If dgTypeDefTables.SelectedRows.Count = 1 Then
                    '  datagridview의 checkbox를 초기화
                    CType(dgTypeDefinitions.Columns(3), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = False
                    CType(dgTypeDefinitions.Columns(4), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = False

                    ' Cell 0 of the selected table row is read as text and parsed. An empty or
                    ' non-numeric value makes Integer.Parse throw, which lands in the Catch and
                    ' shows the message.
                    Dim context1 As Integer = Integer.Parse(CStr(dgTypeDefTables.SelectedRows(0).Cells(0).Value))
                    ' An id of 0 stops here.
                    If context1 = 0 Then Return

                    ' The lookup maps an id, matched against each row's cell 0, to a list of
                    ' codes. Code 1 unchecks column 3 and code 2 unchecks column 4, and rows
                    ' missing from the map are checked in both. For example, {7: [1]} gives the
                    ' row with id 7 column 3 False and column 4 True, and a row with id 9 gets
                    ' True in both.
                    Dim sdic As Dictionary(Of Integer, List(Of Integer)) = Eta.GetDepartments(context1)

                    For Each row As DataGridViewRow In dgTypeDefinitions.Rows
                        ' ContainsKey and the indexer receive the raw Object cell value, which
                        ' late binding converts to Integer for the lookup.
                        If sdic.ContainsKey(row.Cells(0).Value) = True Then
                            Dim cc As List(Of Integer) = sdic(row.Cells(0).Value)

                            If cc.Contains(1) Then
                                row.Cells(3).Value = False
                            Else
                                row.Cells(3).Value = True
                            End If

                            If cc.Contains(2) Then
                                row.Cells(4).Value = False
                            Else
                                row.Cells(4).Value = True
                            End If


                        Else
                            row.Cells(3).Value = True ' 연결이 안 되어 있으므로 체크!
                            row.Cells(4).Value = True ' 연결이 안 되어 있으므로 체크!
                        End If
                    Next

                ElseIf dgTypeDefTables.SelectedRows.Count > 1 Then
                    'datagridview의 checkbox를 설정 : 다중선택의 경우 
                    CType(dgTypeDefinitions.Columns(3), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = True
                    ' ThreeState lets the cells hold CheckState.Indeterminate, so a
                    ' multi-selection shows no single table's state in any row.
                    CType(dgTypeDefinitions.Columns(4), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = True

                    For Each row As DataGridViewRow In dgTypeDefinitions.Rows
                        row.Cells(3).Value = CheckState.Indeterminate
                        row.Cells(4).Value = CheckState.Indeterminate
                    Next
                End If
                '저장 버튼 비활성화
                btnSaveTypeDefinitions.Enabled = False
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댴() & ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Same pattern for dgDetailedOrders and the row selected in dgDetailedOrdersTables, but the
    ''' lookup key is column 2. Column 0 marks a link, and column 1 is set only when the linked
    ''' value is -1.
    ''' </summary>
    Public Sub RefreshDetailedOrders(Optional keepSource As Object = False)
        ' Same guard as RefreshTypeDefinitions: DB_Connection stays False for the whole refresh
        ' and is restored in the Finally, also on the Return for id 0. ItemGrid_CellValueChanged
        ' therefore ignores the writes below, and ItemIds stays empty after this clear.
        If Networks.DB_Connection Then
            ItemIds.Clear()
            Networks.DB_Connection = False

            Try
                If keepSource = False Then
                    dgDetailedOrders.AutoGenerateColumns = False ' no need for each column to be generated since we specify it individually
                    ' keepSource False rebinds to M_RecentUsedServerDB.GetRecentServerList(), and
                    ' True reuses the rows already bound.
                    dgDetailedOrders.DataSource = M_RecentUsedServerDB.GetRecentServerList()
                End If

                If dgDetailedOrdersTables.SelectedRows.Count = 1 Then
                    '  datagridview의 checkbox를 초기화
                    CType(dgDetailedOrders.Columns(0), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = False

                    Dim context1 As Integer = Integer.Parse(CStr(dgDetailedOrdersTables.SelectedRows(0).Cells(0).Value))
                    If context1 = 0 Then Return

                    ' The map is keyed on each row's column 2 value and holds one Integer per key.
                    ' For example, {5: -1, 8: 3} gives the row holding 5 columns 0 and 1 both set
                    ' to 1, and the row holding 8 gets column 0 = 1 and column 1 = 0. Every other
                    ' row gets 0 in both.
                    Dim sdic As Dictionary(Of Integer, Integer) = M_RecentUsedServerDB.GetProjectDatabaseList(context1)

                    For Each row As DataGridViewRow In dgDetailedOrders.Rows
                        If sdic.ContainsKey(row.Cells(2).Value) = True Then ' 연결된 목록에 포함

                            row.Cells(0).Value = 1 ' 체크
                            If sdic(row.Cells(2).Value) = -1 Then
                                row.Cells(1).Value = 1
                            Else
                                row.Cells(1).Value = 0
                            End If
                        Else ' 연결된 목록에 포함되지 않음
                            row.Cells(0).Value = 0 ' 체크해제
                            row.Cells(1).Value = 0
                        End If
                    Next

                ElseIf dgDetailedOrdersTables.SelectedRows.Count > 1 Then
                    'datagridview의 checkbox를 설정 : 다중선택의 경우 
                    CType(dgDetailedOrders.Columns(0), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = True

                    For Each row As DataGridViewRow In dgDetailedOrders.Rows
                        row.Cells(0).Value = CheckState.Indeterminate
                        ' Column 1 is reset to 0 rather than made indeterminate, because only
                        ' column 0 becomes three-state here.
                        row.Cells(1).Value = 0
                    Next
                End If
                '저장 버튼 비활성화
                btnSaveDetailedOrders.Enabled = False
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덿() & ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Same refresh as RefreshTypeDefinitions, applied to dgButtons with the selection in
    ''' dgButtonsTables and the lookup from Prof.
    ''' </summary>
    Public Sub RefreshButtons(Optional keepSource As Object = False)

        ' Same guard and Finally restore as the other two refreshes, with ExtraIds cleared at the
        ' start.
        If Networks.DB_Connection Then
            ExtraIds.Clear()
            Networks.DB_Connection = False

            Try
                If keepSource = False Then
                    dgButtons.AutoGenerateColumns = False ' no need for each column to be generated since we specify it individually
                    dgButtons.DataSource = Prof.GetAll()
                End If

                ' With one table selected, columns 3 and 4 return to two states before real values
                ' are written into them.
                If dgButtonsTables.SelectedRows.Count = 1 Then
                    '  datagridview의 checkbox를 초기화
                    CType(dgButtons.Columns(3), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = False
                    CType(dgButtons.Columns(4), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = False

                    Dim context1 As Integer = Integer.Parse(CStr(dgButtonsTables.SelectedRows(0).Cells(0).Value))
                    If context1 = 0 Then Return

                    ' The result is read exactly as in RefreshTypeDefinitions. Code 1 in a row's
                    ' list unchecks column 3, code 2 unchecks column 4, and a row missing from the
                    ' map is checked in both.
                    Dim sdic As Dictionary(Of Integer, List(Of Integer)) = Prof.GetDepartments(context1)

                    For Each row As DataGridViewRow In dgButtons.Rows
                        If sdic.ContainsKey(row.Cells(0).Value) = True Then
                            Dim cc As List(Of Integer) = sdic(row.Cells(0).Value)

                            If cc.Contains(1) Then
                                row.Cells(3).Value = False
                            Else
                                row.Cells(3).Value = True
                            End If

                            If cc.Contains(2) Then
                                row.Cells(4).Value = False
                            Else
                                row.Cells(4).Value = True
                            End If


                        Else
                            row.Cells(3).Value = True ' 연결이 안 되어 있으므로 체크!
                            row.Cells(4).Value = True ' 연결이 안 되어 있으므로 체크!
                        End If
                    Next

                ElseIf dgButtonsTables.SelectedRows.Count > 1 Then
                    'datagridview의 checkbox를 설정 : 다중선택의 경우 
                    CType(dgButtons.Columns(3), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = True
                    CType(dgButtons.Columns(4), System.Windows.Forms.DataGridViewCheckBoxColumn).ThreeState = True
                    For Each row As DataGridViewRow In dgButtons.Rows
                        row.Cells(3).Value = CheckState.Indeterminate
                        row.Cells(4).Value = CheckState.Indeterminate
                    Next
                End If
                '저장 버튼 비활성화
                btnSaveButtons.Enabled = False
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덪() & ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub

    Private Sub UnusedEvent1(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub txtRepPass_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRepPass.KeyDown
        ' Enter in the password box runs the login button's handler, passing the KeyEventArgs as
        ' its EventArgs.
        If e.KeyCode = Keys.Enter Then Login_Click(sender, e)
    End Sub

    Private Sub UnusedCellEvent1(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub dgTables_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgTables.DataBindingComplete
        ' Binding leaves row 0 selected. Clearing it leaves dgTables with no selected table, so
        ' SelectedRows.Count is 0 until the user picks one.
        dgTables.Rows(0).Selected = False
    End Sub

    Private Sub UnusedCellEvent2(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub
    Private Sub dgTableGroups_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgTableGroups.DataBindingComplete
        ' Same deselection of row 0 after binding, so dgTableGroups starts with nothing selected.
        dgTableGroups.Rows(0).Selected = False
    End Sub


    Private Sub dgOpTables_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgOpTables.DataBindingComplete
        dgOpTables.Rows(0).Selected = False
    End Sub

    Private Sub dgWhTables_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgWhTables.DataBindingComplete
        dgWhTables.Rows(0).Selected = False
    End Sub

    Private Sub dgButtonsTables_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgButtonsTables.DataBindingComplete
        ' With nothing selected, RefreshButtons takes neither the single nor the multiple branch,
        ' so no checkbox values are filled.
        dgButtonsTables.Rows(0).Selected = False
    End Sub


    Private Sub dgTypeDefTables_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgTypeDefTables.DataBindingComplete
        ' With nothing selected, RefreshTypeDefinitions likewise fills no checkbox values.
        dgTypeDefTables.Rows(0).Selected = False
    End Sub


#Region "All click on LinkLabels"

    Private Sub lnkTables_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkTables.LinkClicked
        Dim sl As LinkLabel = lnkTables
        Dim gd As DataGridView = dgTables
        ' The link's own text tracks which action comes next. While it equals StringDecoder.뎃덒(),
        ' every row gets selected and the text switches. Otherwise every row is deselected.
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

    ''' <summary>
    ''' Same text-driven toggle as lnkTables. Selecting every row raises
    ''' dgTypeDefTables_SelectionChanged, and with two or more rows selected the refresh marks
    ''' columns 3 and 4 indeterminate. Deselecting everything leaves no selection, so those cells
    ''' keep their values.
    ''' </summary>
    Private Sub lnkTypeDefTables_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkTypeDefTables.LinkClicked
        Dim sl As LinkLabel = lnkTypeDefTables
        Dim gd As DataGridView = dgTypeDefTables
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

    ''' <summary>
    ''' Selecting or clearing all rows of dgButtonsTables drives RefreshButtons through its
    ''' SelectionChanged handler in the same way.
    ''' </summary>
    Private Sub lnkButtonsTables_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkButtonsTables.LinkClicked
        Dim sl As LinkLabel = lnkButtonsTables
        Dim gd As DataGridView = dgButtonsTables
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for dgOpTables, whose SelectionChanged handler runs RefreshGroups.
    ''' </summary>
    Private Sub lnkOpTables_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOpTables.LinkClicked
        Dim sl As LinkLabel = lnkOpTables
        Dim gd As DataGridView = dgOpTables
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for dgWhTables, whose SelectionChanged handler runs RefreshModels.
    ''' </summary>
    Private Sub lnkWhTables_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWhTables.LinkClicked
        Dim sl As LinkLabel = lnkWhTables
        Dim gd As DataGridView = dgWhTables
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for dgTableGroups, whose SelectionChanged handler runs RefreshServices.
    ''' </summary>
    Private Sub lnkTableGroups_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkTableGroups.LinkClicked
        Dim sl As LinkLabel = lnkTableGroups
        Dim gd As DataGridView = dgTableGroups
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Selected = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Each device filter control calls RefreshDevices with False, while a selection change in
    ''' dgTables calls it with True.
    ''' </summary>
    Private Sub cmbReconfirmAuto_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbReconfirmAuto.SelectedIndexChanged
        RefreshDevices(False)
    End Sub

    Private Sub cmbAutoMode_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbAutoMode.SelectedIndexChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbAutoQD_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbAutoQD.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbAutoQMi_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbAutoQMi.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbAutoQManu_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbAutoQManu.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbAutoQComp_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbAutoQComp.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbAutoQOther_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbAutoQOther.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbPrintOut_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbPrintOut.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub chbActive_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbActive.CheckedChanged
        RefreshDevices(False)
    End Sub

    Private Sub UnusedEvent2(sender As Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Enter in txtAutoCity reloads the device list the same way the filter checkboxes do.
    ''' </summary>
    Private Sub ReloadOnEnter_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAutoCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            RefreshDevices(False)
        End If
    End Sub

    ''' <summary>
    ''' Each write to column 0 raises CellValueChanged for dgOrdersToConfirm, so every changed row's
    ''' id is recorded in DeviceIds and becomes part of the next save.
    ''' </summary>
    Private Sub CheckAllLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOrders.LinkClicked
        Dim sl As LinkLabel = lnkOrders
        Dim gd As DataGridView = dgOrdersToConfirm
        ' Unlike the other link toggles, this writes checkbox values rather than row selection.
        ' While DB_Connection is False, CheckGrid_CellValueChanged records none of these writes.
        If sl.Text = App.StringDecoder.뎃덒() Then
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Cells(0).Value = True
            Next
            sl.Text = App.StringDecoder.뎃덝()
        Else
            For x = 0 To gd.Rows.Count - 1
                gd.Rows(x).Cells(0).Value = False
            Next
            sl.Text = App.StringDecoder.뎃덒()
        End If
    End Sub

    Private Sub UnusedCellEvent3(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    Private Sub CheckGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgOrdersToConfirm.KeyDown
        If e.KeyCode = Keys.Space Then
            For Each row As DataGridViewRow In dgOrdersToConfirm.SelectedRows
                ' Space flips column 0 on every selected row. CBool of a cell holding Nothing is
                ' False, so that cell becomes True. An indeterminate value, 2, converts to True
                ' and so becomes False.
                If CBool(row.Cells(0).Value) Then
                    row.Cells(0).Value = False
                Else
                    row.Cells(0).Value = True
                End If
            Next
        End If
    End Sub

    Private Sub dgTables_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgTables.SelectionChanged
        ' Runs only while DB_Connection is True, so selection changes raised while one of the
        ' refreshes has it cleared are ignored.
        If Networks.DB_Connection Then
            RefreshDevices(True)
            ' dgOrdersToConfirm is only ever enabled here, once a row in dgTables has been selected.
            If dgTables.SelectedRows.Count > 0 Then
                dgOrdersToConfirm.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each operator filter calls RefreshGroups with False, while dgOpTables selection changes pass
    ''' True.
    ''' </summary>
    Private Sub chbOpRight_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpRight.CheckedChanged
        RefreshGroups(False)
    End Sub

    Private Sub chbOpSupport_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpSupport.CheckedChanged
        RefreshGroups(False)
    End Sub

    Private Sub chbOpTables_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpTables.CheckedChanged
        RefreshGroups(False)
    End Sub

    Private Sub chbOpKelner_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpKelner.CheckedChanged
        RefreshGroups(False)
    End Sub

    Private Sub chbOpSuperAdmin_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpSuperAdmin.CheckedChanged
        RefreshGroups(False)
    End Sub

    Private Sub chbOpTypeDefinitions_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpTypeDefinitions.CheckedChanged
        RefreshGroups(False)
    End Sub

    Private Sub chbOpOther_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbOpOther.CheckedChanged
        RefreshGroups(False)
    End Sub

    ''' <summary>
    ''' Each working-hours filter calls RefreshModels with False, while dgWhTables selection changes
    ''' pass True.
    ''' </summary>
    Private Sub chbWhToday_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhToday.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub chbWhRight_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhRight.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub chbWhSupport_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhSupport.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub chbWhTables_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhTables.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub chbWhKelner_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhKelner.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub UnusedEvent3(sender As Object, e As System.EventArgs)
    End Sub

    Private Sub chbWhSuperAdmin_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhSuperAdmin.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub chbWhTypeDefinitions_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhTypeDefinitions.CheckedChanged
        RefreshModels(False)
    End Sub

    Private Sub chbWhOther_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbWhOther.CheckedChanged
        RefreshModels(False)
    End Sub

    ''' <summary>
    ''' Same pattern as dgTables_SelectionChanged. dgWorkingHours is only enabled here, and nothing
    ''' in this file disables it again.
    ''' </summary>
    Private Sub dgWhTables_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgWhTables.SelectionChanged
        If Networks.DB_Connection Then
            RefreshModels(True)
            If dgWhTables.SelectedRows.Count > 0 Then
                dgWorkingHours.Enabled = True
            End If
        End If
    End Sub

    Private Sub dgOpTables_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgOpTables.SelectionChanged
        If Networks.DB_Connection Then
            RefreshGroups(True)
            If dgOpTables.SelectedRows.Count > 0 Then
                dgOperators.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A selection in dgTableGroups drives RefreshServices and enables dgTableList.
    ''' </summary>
    Private Sub dgTableGroups_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgTableGroups.SelectionChanged
        If Networks.DB_Connection Then
            RefreshServices(True)
            If dgTableGroups.SelectedRows.Count > 0 Then
                dgTableList.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passing True makes RefreshTypeDefinitions keep the bound rows and rewrite only columns 3 and
    ''' 4 for the new selection.
    ''' </summary>
    Private Sub dgTypeDefTables_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgTypeDefTables.SelectionChanged
        If Networks.DB_Connection Then
            RefreshTypeDefinitions(True)
            If dgTypeDefTables.SelectedRows.Count > 0 Then
                dgTypeDefinitions.Enabled = True
            End If
        End If
    End Sub

    Private Sub dgButtonsTables_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgButtonsTables.SelectionChanged
        If Networks.DB_Connection Then
            RefreshButtons(True)
            If dgButtonsTables.SelectedRows.Count > 0 Then
                dgButtons.Enabled = True
            End If
        End If
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As System.EventArgs) Handles btnSaveOrders.Click
        ' The license check comes before the connection and selection checks, so when IsLicensed
        ' returns False only that message appears and nothing is written.
        If Networks.ApiControl.IsLicensed() = False Then
            MsgBox(App.StringDecoder.뎃댑(), MsgBoxStyle.Exclamation)
            Return
        End If

        Dim ownerId As Integer

        ' Saving happens only while Networks.DB_Connection is True, so nothing is written while a
        ' refresh is in progress.
        If Networks.DB_Connection Then
            If dgTables.SelectedRows.Count = 0 Then
                MsgBox(App.StringDecoder.뎃댏(), MsgBoxStyle.Exclamation)
                Return
            End If

            Me.Cursor = Cursors.WaitCursor
            Me.UseWaitCursor = True

            ' Owner id 1 is reported once per selected row here and skipped by the loop below, so
            ' no call is made for it. Other selected owners are still saved.
            For Each row As DataGridViewRow In dgTables.SelectedRows
                If CInt(row.Cells(0).Value) = 1 Then
                    MsgBox(App.StringDecoder.뎃덉(), MsgBoxStyle.Exclamation)
                End If
            Next

            For Each row As DataGridViewRow In dgTables.SelectedRows
                ownerId = CInt(row.Cells(0).Value)
                If ownerId <> 1 Then
                    ' Every selected owner receives the same column 0 states. With owners 3 and 4
                    ' selected and DeviceIds holding 10, the call runs for (3, 10) and (4, 10).
                    For Each deviceRow As DataGridViewRow In dgOrdersToConfirm.Rows
                        Dim deviceId As Integer = CInt(deviceRow.Cells(1).Value)
                        Dim state As Integer = CInt(deviceRow.Cells(0).Value)
                        ' Not binds looser than =, so this reads as
                        ' (state <> CheckState.Indeterminate) And the id being in DeviceIds.
                        ' Undetermined rows and rows never changed leave the stored associations
                        ' as they are.
                        If Not state = CheckState.Indeterminate And DeviceIds.Contains(deviceId) Then
                            ' CInt of a Boolean True cell gives -1, which is not Indeterminate (2)
                            ' and converts back to True. False gives 0 and False, and a
                            ' three-state Checked value gives 1 and True.
                            Permissions.UpdateMemberPermission(ownerId, deviceId, CBool(state))
                        End If
                    Next
                End If
            Next

            Me.UseWaitCursor = False
            Me.Cursor = Cursors.Default
            ' ResetCheckGridAndReload, which handles the same Click, clears the grid's selection
            ' and reruns the dgTables refresh.
            btnSaveOrders.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Setting CurrentCell to Nothing ends any pending edit in dgOrdersToConfirm before the reload
    ''' reads its values.
    ''' </summary>
    Private Sub ResetCheckGridAndReload(sender As Object, e As System.EventArgs) Handles btnSaveOrders.Click
        ' With the selection cleared, the Space toggle in CheckGrid_KeyDown affects no row until
        ' the user selects again.
        dgOrdersToConfirm.ClearSelection()
        dgOrdersToConfirm.CurrentCell = Nothing
        ' Calling the SelectionChanged handler directly reruns RefreshDevices(True) and re-enables
        ' dgOrdersToConfirm if a table is still selected. It does nothing while DB_Connection is
        ' False.
        dgTables_SelectionChanged(sender, e)
    End Sub

    Private Sub CheckGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgOrdersToConfirm.CellValueChanged
        Try
            If Networks.DB_Connection Then
                ' Column 1 holds the device id that the save looks up in DeviceIds. Any failure
                ' here, such as a value that will not convert to Integer, is caught and dropped,
                ' so that change is not recorded.
                Dim id As Integer = CInt(dgOrdersToConfirm.Rows(e.RowIndex).Cells(1).Value)
                btnSaveOrders.Enabled = True
                ' The Contains check keeps each id once, however many times its cell changes.
                If Not DeviceIds.Contains(id) Then
                    DeviceIds.Add(id)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgOrdersToConfirm.CellMouseUp
        ' A checkbox click stays an uncommitted edit until the cell leaves edit mode. EndEdit
        ' commits it now, so CellValueChanged records the row without waiting for focus to move.
        ' RowIndex -1, the header, is excluded.
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            dgOrdersToConfirm.EndEdit()
        End If
    End Sub

    Private Sub UnusedCellEvent4(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub GroupGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgOperators.CellValueChanged
        Try
            If Networks.DB_Connection Then
                ' Operator rows are tracked in GroupIds by column 1, and a failure here drops the
                ' change the same way as in CheckGrid_CellValueChanged.
                Dim id As Integer = CInt(dgOperators.Rows(e.RowIndex).Cells(1).Value)
                btnSaveOperators.Enabled = True
                If Not GroupIds.Contains(id) Then
                    GroupIds.Add(id)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgOperators.CellMouseUp
        ' Same commit-on-click for column 0 of dgOperators.
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            dgOperators.EndEdit()
        End If
    End Sub

    Private Sub UnusedCellEvent5(sender As Object, e As DataGridViewCellEventArgs)
    End Sub

    Private Sub ModelGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgWorkingHours.CellMouseUp
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            dgWorkingHours.EndEdit()
        End If
    End Sub

    Private Sub ItemGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgDetailedOrders.CellMouseUp
        ' Both checkbox columns of dgDetailedOrders commit on click, since column 1 drives the
        ' exclusive clearing below.
        If (e.ColumnIndex = 0 Or e.ColumnIndex = 1) And e.RowIndex > -1 Then
            dgDetailedOrders.EndEdit()
        End If
    End Sub

    Private Sub ItemGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetailedOrders.CellValueChanged
        Dim id As Integer
        Try
            If Networks.DB_Connection Then
                ' Column 1 is exclusive: setting it True clears it on every other row, and AndAlso
                ' skips the CBool read when another column changed. When those cleared cells raise
                ' this handler again, the value read is False, so the nested call skips the loop
                ' and records only its own row. Checking column 1 on one row of four can thus
                ' leave all four ids in ItemIds.
                If e.ColumnIndex = 1 AndAlso CBool(dgDetailedOrders.Rows(e.RowIndex).Cells(1).Value) Then
                    For Each row As DataGridViewRow In dgDetailedOrders.Rows
                        If row.Index <> e.RowIndex Then
                            row.Cells(1).Value = False
                        End If
                    Next
                End If
                ' Column 2 carries the id here, the same value RefreshDetailedOrders matches
                ' against its lookup.
                id = CInt(dgDetailedOrders.Rows(e.RowIndex).Cells(2).Value)
                btnSaveDetailedOrders.Enabled = True
                If Not ItemIds.Contains(id) Then
                    ItemIds.Add(id)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ModelGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgWorkingHours.CellValueChanged
        Try
            If Networks.DB_Connection Then
                ' Working-hours rows are tracked in ModelIds by column 1, and a failure here drops
                ' the change the same way as in the other grids.
                Dim id As Integer = CInt(dgWorkingHours.Rows(e.RowIndex).Cells(1).Value)
                btnSaveWorkingHours.Enabled = True
                If Not ModelIds.Contains(id) Then
                    ModelIds.Add(id)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgTableList_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgTableList.CellMouseUp
        ' dgTableList commits a column 0 click immediately, like the other checkbox grids.
        If e.ColumnIndex = 0 And e.RowIndex > -1 Then
            dgTableList.EndEdit()
        End If
    End Sub

End Class
End Namespace
