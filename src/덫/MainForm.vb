' Main window that keeps connection settings in an INI file, shows license state, logs in against
' a database and then fills tabbed grids with lists and per-row check marks. MainForm_Load fills
' the settings fields and locks tabs 1 to 8. Login_Click copies the fields into
' Constant.SettingsKey, checks the password through a COM component and calls LoadTabsData, which
' unlocks the tabs and binds every grid. Each Refresh method reloads one grid and marks its
' checkbox column from the row picked in a paired list grid. Networks.DB_Connection is shared by
' all of them: it is False until LoadTabsData finishes, so no Refresh method does anything before
' login.
Imports System.IO
Imports System.Net.Sockets
Imports System.Math
Imports System.Net.IPAddress
Imports System.Reflection
Imports System.Web

Namespace 덫
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each Refresh method empties its own list on entry: DeviceIds, ModelIds, GroupIds and
    ''' ServiceIds. None of these methods adds entries.
    ''' </summary>
    Public DeviceIds As New List(Of Integer)
    Public FirstGridLoadedIds As New List(Of Integer)
    Public ModelIds As New List(Of Integer)
    Public GroupIds As New List(Of Integer)
    Public ServiceIds As New List(Of Integer)
    Public ExtraIds As New List(Of Integer)
    Public ItemIds As New List(Of Integer)

    ''' <summary>
    ''' When True, the next focus on cmbAccess reloads its list from the server using the current
    ''' fields, and the flag is cleared. Nothing in this class sets it to True.
    ''' </summary>
    Private _settingsChanged As Boolean = False

    Public Sub New()
        ' T to wywołanie jest wymagane przez konstruktor
        InitializeComponent()

        ' Dodaj wszelkie inicjowanie po wywołaniu metody InitializeComponent().

    End Sub

    ''' <summary>
    ''' The third value is passed through Networks.encryptDB.Encryption before it is written; the
    ''' first two are written as typed.
    ''' </summary>
    Private Sub SaveSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUserUpdateData.Click
        ' All three values go to the same INI section and file, under separate keys. MainForm_Load
        ' reads them back with the same section and key names.
        IniController.WritePrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댚(), Me.txtLogin.Text, App.StringDecoder.뎃댽())
        IniController.WritePrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댕(), Me.txtName.Text, App.StringDecoder.뎃댽())
        IniController.WritePrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댩(), Networks.encryptDB.Encryption(Me.txtPass.Text), App.StringDecoder.뎃댽())
        MsgBox(App.StringDecoder.뎃댒(), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' On Error Resume Next skips any statement that fails, so a missing file or an unreachable
    ''' server leaves a field empty and does not stop loading the form.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'te czynnosci sa wykonywane na starcie i padnięciu połączenia
        On Error Resume Next
        Me.lblContact10.Text = App.StringDecoder.뎃댠() & Networks.Program_Version()

        'sprawdzanie firebird
        Constant.Initializing()
        ' IsLicensed is called twice, once to warn and mark the title and once to lock the license
        ' fields. The four text fields below are filled in both cases.
        If Networks.ApiControl.IsLicensed() = False Then
            MsgBox(App.StringDecoder.뎃댺(), MsgBoxStyle.Exclamation)
            Me.Text = Me.Text + App.StringDecoder.뎃댫()
        End If

        'wypełnianie zmiennych domyślnymi wartościami
        If Networks.ApiControl.IsLicensed() Then
            ' In the licensed state the owner, detail and serial boxes become read-only and the
            ' state message is shown bold and green.
            Me.txtSaveAddress.Font = New Font(Me.txtSaveAddress.Font.FontFamily, 8, FontStyle.Bold)
            Me.txtSaveAddress.ForeColor = Color.Green
            Me.txtContactNr.ReadOnly = True
            Me.txtSaveChanges.ReadOnly = True
            Me.txtContact14.ReadOnly = True
            Me.btnPrintDetails.Enabled = False
            Me.btnCancel.Enabled = True
        End If
        Me.txtSaveAddress.Text = Networks.ApiControl.GetStateMessage()
        Me.txtContactNr.Text = Networks.ApiControl.LicenseOwner
        Me.txtSaveChanges.Text = Networks.ApiControl.LicenseDetail
        Me.txtContact14.Text = Networks.ApiControl.Serial

        'wczytywanie komunikatu powitalnego i inicjowanie zakladek
        Dim folder As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.CodeBase)
        ' CodeBase is a URI, so it is turned into a local path with Uri.LocalPath before the file
        ' name is appended.
        Me.richMainDetails.LoadFile(New Uri(folder).LocalPath + App.StringDecoder.뎃뎈())

        ' Tab 0 stays usable. Pages 1 to 8 stay disabled until LoadTabsData unlocks them after a
        ' good password, and Tabs_Selecting blocks moving to a disabled page.
        For id As Integer = 1 To 8 ' blokowanie zakladek
            Me.TabControlMain.TabPages(id).Enabled = False
        Next

        ' The presence of the file at Constant.DebugPath decides where the values come from.
        ' Without it, defaults come from the dictionary returned by Networks.Reading_MSSQL_Info
        ' and the combo gets no list. With it, the INI values are used and the combo is filled
        ' from the server.
        If Not File.Exists(Constant.DebugPath) Then
            'wykryto brak pliku konfiguracyjnego
            Dim defs As Dictionary(Of String, String) = Networks.Reading_MSSQL_Info()
            Me.txtLogin.Text = defs(App.StringDecoder.뎃댚())
            Me.txtName.Text = defs(App.StringDecoder.뎃댕())
            Me.cmbAccess.Text = defs(App.StringDecoder.뎃덚())
        Else
            Me.txtLogin.Text = IniController.GetPrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댚(), App.StringDecoder.뎃댽())
            Me.txtName.Text = IniController.GetPrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댕(), App.StringDecoder.뎃댽())
            ' The third setting goes through Networks.encryptDB.Encryption when saved and through
            ' Decryption when read back here.
            Me.txtPass.Text = Networks.encryptDB.Decryption(IniController.GetPrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댩(), App.StringDecoder.뎃댽()))

            ' ValueMember and DisplayMember are set after the DataSource, and the stored choice is
            ' restored by its text afterwards. This way SelectedValue, which Login_Click reads,
            ' matches the item named in the INI.
            Me.cmbAccess.DataSource = New BindingSource(Networks.Address_Log(Me.txtLogin.Text, Me.txtName.Text, Me.txtPass.Text), Nothing)
            Me.cmbAccess.ValueMember = App.StringDecoder.뎃덇()
            Me.cmbAccess.DisplayMember = App.StringDecoder.뎃댖()
            Me.cmbAccess.Text = IniController.GetPrivateProfileString(App.StringDecoder.뎃댸(), App.StringDecoder.뎃덚(), App.StringDecoder.뎃댽())
            Me.cmbAccess.Select()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the password box empties it, so the user always retypes the password before logging
    ''' in.
    ''' </summary>
    Private Sub ClearPassword_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtRepPass.Click
        Me.txtRepPass.Text = vbNullString
    End Sub

    Private Sub cmbAccess_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAccess.Enter
        'moduł aktualizujący listę w logowaniu przy kliknięciu
        On Error Resume Next
        ' The wait cursor covers the server call that rebuilds the list. With On Error Resume
        ' Next, the cursor is still reset even if that call fails.
        Me.Cursor = Cursors.WaitCursor
        If _settingsChanged Then
            ' Rebinding replaces the items, so the typed text is kept first. It is put back only
            ' when the new list contains it, otherwise the combo shows the new list's default.
            Dim tmp As String = Me.cmbAccess.Text
            Me.cmbAccess.DataSource = New BindingSource(Networks.Address_Log(Me.txtLogin.Text, Me.txtName.Text, Me.txtPass.Text), Nothing)
            Me.cmbAccess.ValueMember = App.StringDecoder.뎃덇()
            Me.cmbAccess.DisplayMember = App.StringDecoder.뎃댖()
            If Me.cmbAccess.Items.Contains(tmp) Then Me.cmbAccess.Text = tmp
            _settingsChanged = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Filter_Enter(sender As Object, e As EventArgs)
    End Sub

    Private Sub Tabs_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControlMain.Selecting
        ' Cancelling here keeps the current page selected when the user clicks a locked tab.
        If Not e.TabPage.Enabled Then 'blokada zakladek
            e.Cancel = True
            MsgBox(App.StringDecoder.뎃댾(), MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Tabs_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
    End Sub

    ''' <summary>
    ''' Login happens in four stages, each with its own Try. First the settings are stored and the
    ''' server version is checked, with errors ignored. Then the COM component is created, and
    ''' failure aborts. Then the password is compared, and failure aborts. Last, the tabs are
    ''' loaded.
    ''' </summary>
    Private Sub Login_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddNewUser.Click
        'moduł do logowania i dynamicznej aktualizacji listy
        Me.lblLoginBadData.Visible = False
        Dim passwordComponent As Object
        Try
            Constant.SettingsKey(App.StringDecoder.뎃댚()) = Me.txtLogin.Text
            Constant.SettingsKey(App.StringDecoder.뎃댕()) = Me.txtName.Text
            Constant.SettingsKey(App.StringDecoder.뎃댩()) = Me.txtPass.Text
            ' SelectedValue holds the ValueMember field of the chosen item, not the displayed
            ' text.
            Constant.SettingsKey(App.StringDecoder.뎃덚()) = Me.cmbAccess.SelectedValue

            ' When the returned version differs from StringDecoder.댙(), its part before the first
            ' dot is read as the major number. For example, "10.0.3" gives 10, which is below 11 and
            ' only shows a warning, and login goes on. A non-numeric part throws, and the empty
            ' Catch below ignores it.
            Dim ver As String = Networks.CheckDB_Connection(Me.txtLogin.Text, Me.txtName.Text, Me.txtPass.Text, False)
            If Not ver = App.StringDecoder.댙() Then
                Dim intver As Integer = ver.Split("."c)(0)
                If intver < 11 Then
                    MsgBox(App.StringDecoder.뎃댦(), MsgBoxStyle.Exclamation)
                End If
            End If
        Catch
        End Try
        Try
            ' CreateObject looks up the component by ProgID. The second argument is the server
            ' name. Because passwordComponent is an Object, Szyfruj and SzyfrySaRowne below are
            ' resolved only at run time.
            passwordComponent = CreateObject(App.StringDecoder.뎃덷(), App.StringDecoder.댙())
        Catch ex As Exception
            MsgBox(App.StringDecoder.뎃뎁(), MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Try
            ' The stored value is compared with the encrypted form of the typed text by the
            ' component's own comparison method, not by string equality.
            Dim PassTest As Object = DataQueries.GetScalarValue()
            Dim CryptPass As String = passwordComponent.Szyfruj(Me.txtRepPass.Text)
            If passwordComponent.SzyfrySaRowne(CryptPass, PassTest) Then
                ' The result is kept in Constant.SettingsKey. LoadTabsData reads it to decide
                ' whether to unlock tabs, and it is called even after a wrong password so that the
                ' tabs are locked again.
                Constant.SettingsKey(App.StringDecoder.뎃덋()) = True
            Else
                Constant.SettingsKey(App.StringDecoder.뎃덋()) = False
                MsgBox(App.StringDecoder.뎃댭(), MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(App.StringDecoder.뎃던() + ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Try
            Me.LoadTabsData()
        Catch ex As Exception
            MsgBox(App.StringDecoder.뎃더() + ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub LoadTabsData()
        ' DB_Connection stays False while the grids are bound. Selection and binding events that
        ' call the Refresh methods therefore return at once instead of querying half-filled
        ' controls.
        Networks.DB_Connection = False
        If Constant.SettingsKey(App.StringDecoder.뎃덋()) = True Then
            For id As Integer = 1 To 8
                Me.TabControlMain.TabPages(id).Enabled = True
            Next
            'wypełnianie wszystkich zakładek danymi
            Try
                ' One DataTable feeds seven list grids and a combo, each through its own
                ' BindingSource. Each control then keeps its own current row and selection, while
                ' the data is read once.
                Dim tab As DataTable = DataQueries.GetListTable()
                Me.dgTables.AutoGenerateColumns = False
                Me.dgTableGroups.AutoGenerateColumns = False
                Me.dgWhTables.AutoGenerateColumns = False
                Me.dgButtonsTables.AutoGenerateColumns = False
                Me.dgTypeDefTables.AutoGenerateColumns = False
                Me.dgOpTables.AutoGenerateColumns = False
                Me.dgDetailedOrdersTables.AutoGenerateColumns = False
                Me.dgTables.DataSource = New BindingSource(tab, Nothing)
                Me.dgTableGroups.DataSource = New BindingSource(tab, Nothing)
                Me.dgWhTables.DataSource = New BindingSource(tab, Nothing)
                Me.dgButtonsTables.DataSource = New BindingSource(tab, Nothing)
                Me.dgTypeDefTables.DataSource = New BindingSource(tab, Nothing)
                Me.dgOpTables.DataSource = New BindingSource(tab, Nothing)
                Me.dgDetailedOrdersTables.DataSource = New BindingSource(tab, Nothing)
                ' Clearing the selection leaves every list grid with no row picked, so the Refresh
                ' methods take neither the single-row nor the multi-row branch until the user
                ' chooses.
                Me.dgTables.ClearSelection()
                Me.dgTableGroups.ClearSelection()
                Me.dgWhTables.ClearSelection()
                Me.dgButtonsTables.ClearSelection()
                Me.dgTypeDefTables.ClearSelection()
                Me.dgOpTables.ClearSelection()
                Me.dgDetailedOrdersTables.ClearSelection()
                Me.cmbMsgSubject.DataSource = New BindingSource(tab, Nothing)
                Me.cmbMsgSubject.DisplayMember = App.StringDecoder.댱()
                Me.cmbMsgSubject.ValueMember = App.StringDecoder.댺()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덽() & ex.Message, MsgBoxStyle.Exclamation)
            End Try
            ' This call is outside any Try. An exception here leaves the method with DB_Connection
            ' still False, and the last Catch in Login_Click reports it.
            Me.dgListOfMsg.DataSource = New BindingSource(RightsCopier.GetCopyOptions(), Nothing)

            ' The label shown here is hidden again at the start of every Login_Click.
            Me.lblLoginBadData.Visible = True
            Try
                Me.dgOrdersToConfirm.AutoGenerateColumns = False
                ' The arguments -1 for the bitmask and for the search mode, and 0 for the id, are
                ' the same values RefreshDevices passes when no checkbox is ticked, no row is
                ' picked and no filter is chosen.
                Me.dgOrdersToConfirm.DataSource = Permissions.GetPermissions(App.StringDecoder.댙(), -1, App.StringDecoder.댙(), -1, 0)
                Me.cmbAutoMode.SelectedIndex = 0
                Me.cmbReconfirmAuto.DataSource = Permissions.GetPermissionsDescriptiveLevels()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댤() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.dgTypeDefinitions.AutoGenerateColumns = False
                ' Each grid has its own Try, so one failing query shows a message and the rest
                ' still load.
                Me.dgTypeDefinitions.DataSource = Eta.GetAll()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덕() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.dgButtons.AutoGenerateColumns = False
                Me.dgButtons.DataSource = Prof.GetAll()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댞() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.dgOperators.AutoGenerateColumns = False
                Me.dgOperators.DataSource = Department.Search(-1, Nothing, -1)
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댟() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.dgWorkingHours.AutoGenerateColumns = False
                Me.dgWorkingHours.DataSource = RoomDao.GetRooms(-1, Nothing)
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댮() + ex.Message, MsgBoxStyle.Exclamation)
            End Try

            Try
                Me.dgTableList.AutoGenerateColumns = False
                Me.dgTableList.DataSource = ResultDao.GetResults(Nothing)
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댵() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.dgDetailedOrders.AutoGenerateColumns = False
                Me.dgDetailedOrders.DataSource = M_RecentUsedServerDB.GetRecentServerList()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댎() & ex.Message, MsgBoxStyle.Exclamation)
            End Try
            ' Index 1 is the first page unlocked above. DB_Connection is set True only after all
            ' grids are bound, which enables the Refresh methods.
            Me.TabControlMain.SelectedIndex = 1
            Networks.DB_Connection = True
        Else
            For id As Integer = 1 To 8
                Me.TabControlMain.TabPages(id).Enabled = False
            Next
            Networks.DB_Connection = False
        End If
    End Sub

    ''' <summary>
    ''' od = True asks to skip reloading the permission grid when neither a search mode nor a
    ''' multi-row pick needs it, and only re-mark the check column from the picked row.
    ''' </summary>
    Public Sub RefreshDevices(Optional ByVal od As Boolean = False)
        ' This shared flag works as a guard. It is cleared on entry and set back when the pass
        ' ends, so refreshes fired by grid events during this pass return at once.
        If Networks.DB_Connection Then
            Me.DeviceIds.Clear()
            Networks.DB_Connection = False
            ' objet is a bitmask of ticked checkboxes. For example, chbActive and chbAutoQD ticked
            ' give 1 Or 256 = 257. Bits 64 and 128 are never set here.
            Dim objet As Integer = 0
            Dim katfilter As String = App.StringDecoder.댙()
            Dim katfind As Integer = -1
            Dim Findindex As Integer = 0

            Try
                'sprawdzanie czy jest tekst do odnalezienia: rodzaj, kategoria, identyfikator
                If dgTables.SelectedRows.Count = 1 And cmbAutoMode.SelectedIndex = 1 Then
                    katfind = 1
                    Findindex = dgTables.SelectedRows(0).Cells(0).Value
                End If
                If dgTables.SelectedRows.Count = 1 And cmbAutoMode.SelectedIndex = 2 Then
                    katfind = 2
                    Findindex = dgTables.SelectedRows(0).Cells(0).Value
                End If
                ' Index 0 of cmbReconfirmAuto means no level filter, and katfilter keeps its
                ' initial value.
                If cmbReconfirmAuto.SelectedIndex <> 0 Then
                    katfilter = cmbReconfirmAuto.SelectedValue
                End If
                'sprawdzanie czy są odznaczone parametry do pokazania
                If chbActive.Checked Then objet = objet Or 1
                If chbPrintOut.Checked Then objet = objet Or 2
                If chbAutoQOther.Checked Then objet = objet Or 4
                If chbAutoQComp.Checked Then objet = objet Or 8
                If chbAutoQManu.Checked Then objet = objet Or 16
                If chbAutoQMi.Checked Then objet = objet Or 32
                If chbAutoQD.Checked Then objet = objet Or 256

                ' Worked case: with od = True, one row picked and cmbAutoMode at 0, katfind is -1
                ' and the count is 1, so the query is skipped and only the marks below change.
                If katfind > -1 Or Not od Or Me.dgTables.SelectedRows.Count > 1 Then
                    Me.dgOrdersToConfirm.AutoGenerateColumns = False
                    Me.dgOrdersToConfirm.DataSource = Permissions.GetPermissions(Me.txtAutoCity.Text, objet, katfilter, katfind, Findindex)
                End If

                ' The mode combo is turned off here and turned back on only in the single-row
                ' branch with a nonzero id, so modes 1 and 2 can be picked only when a row is
                ' picked.
                Me.lblAutoMode.Enabled = False
                Me.cmbAutoMode.Enabled = False

                If Me.dgTables.SelectedRows.Count = 1 Then
                    CType(Me.dgOrdersToConfirm.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.dgTables.SelectedRows(0).Cells(0).Value)
                    ' Exit Sub still runs the Finally, so DB_Connection is restored. btnSaveOrders
                    ' keeps its state in this case.
                    If id = 0 Then Exit Sub
                    Dim dane As List(Of Integer) = Permissions.GetPermissionsLevelValues(id)
                    ' A row is ticked when its second-cell value is in the list for the picked id,
                    ' and cleared otherwise. Here ticked means the value is present. The other
                    ' Refresh methods use the opposite sense.
                    For Each row As DataGridViewRow In Me.dgOrdersToConfirm.Rows
                        If dane.Contains(row.Cells(1).Value) Then
                            row.Cells(0).Value = True
                        Else
                            row.Cells(0).Value = False
                        End If
                    Next
                    Me.lblAutoMode.Enabled = True
                    Me.cmbAutoMode.Enabled = True

                ElseIf Me.dgTables.SelectedRows.Count > 1 Then
                    ' With several list rows picked, their values may differ, so every row shows
                    ' the indeterminate state. Three-state is switched back off in the single-row
                    ' branch.
                    CType(Me.dgOrdersToConfirm.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each row As DataGridViewRow In Me.dgOrdersToConfirm.Rows
                        row.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                ' After a reload the marks match the server, so the save button stays off until an
                ' edit turns it back on.
                Me.btnSaveOrders.Enabled = False

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덺() + ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' od is an Object, so od = False is compared through late binding. Passing True skips the room
    ''' query and only re-marks rows.
    ''' </summary>
    Public Sub RefreshModels(Optional ByVal od As Object = False) 'kodetawki
        If Networks.DB_Connection Then
            Me.ModelIds.Clear()
            Networks.DB_Connection = False
            Dim objet As Integer = 0

            'sprawdzanie czy są odznaczone parametry do pokazania
            If chbWhOther.Checked Then objet = objet Or 1
            ' chbWhTypeDefinitions and chbWhSuperAdmin both set bit 2, so the query cannot tell
            ' which of them was ticked. For example, chbWhOther and chbWhTables give 1 Or 16 = 17.
            If chbWhTypeDefinitions.Checked Then objet = objet Or 2
            If chbWhSuperAdmin.Checked Then objet = objet Or 2
            If chbWhSupport.Checked Then objet = objet Or 4
            If chbWhKelner.Checked Then objet = objet Or 8
            If chbWhTables.Checked Then objet = objet Or 16
            If chbWhRight.Checked Then objet = objet Or 32
            If chbWhToday.Checked Then objet = objet Or 256

            Try
                If od = False Then
                    Me.dgWorkingHours.AutoGenerateColumns = False
                    Me.dgWorkingHours.DataSource = RoomDao.GetRooms(objet, Me.txtAutoSearchWorkingHours.Text)
                End If
                If Me.dgWhTables.SelectedRows.Count = 1 Then
                    CType(Me.dgWorkingHours.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.dgWhTables.SelectedRows(0).Cells(0).Value)
                    If id = 0 Then Exit Sub
                    ' In this grid the sense is reversed. A room whose id is in the list for the
                    ' picked row is unticked, and any other room is ticked.
                    Dim dane As List(Of Integer) = RoomDao.GetUserRooms(id)
                    For Each row As DataGridViewRow In Me.dgWorkingHours.Rows
                        If dane.Contains(row.Cells(1).Value) Then
                            row.Cells(0).Value = False
                        Else
                            row.Cells(0).Value = True
                        End If
                    Next
                ElseIf Me.dgWhTables.SelectedRows.Count > 1 Then
                    CType(Me.dgWorkingHours.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each row As DataGridViewRow In Me.dgWorkingHours.Rows
                        row.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.btnSaveWorkingHours.Enabled = False

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃데() + ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub

    Public Sub RefreshGroups(Optional ByVal od As Object = False) 'firmy
        If Networks.DB_Connection Then
            Me.GroupIds.Clear()
            Networks.DB_Connection = False
            Dim objet As Integer = 0
            Dim typefilter As Integer = -1

            ' Combo index 5 maps to 5, so filter value 4 is never sent. Any index not listed, such
            ' as -1 with nothing chosen, keeps the -1 no-filter value.
            Select Case cmbType.SelectedIndex
                Case 0 ' wszystkie
                    typefilter = -1 ' brak filtra
                Case 1 'wew
                    typefilter = 0 ' firmy wewnętrzne
                Case 2 'ul
                    typefilter = 1 ' firmy ulotne
                Case 3 'sys
                    typefilter = 2
                Case 4 'nieaktywne
                    typefilter = 3 ' firmy nieaktywne
                Case 5 'usunięte
                    typefilter = 5 ' firmy usunięte
            End Select


            'sprawdzanie czy są odznaczone parametry do pokazania
            If chbOpOther.Checked Then objet = objet Or 1
            ' As in RefreshModels, two checkboxes share bit 2. This method has no 256 bit, so the
            ' largest mask is 1 + 2 + 4 + 8 + 16 + 32 = 63.
            If chbOpTypeDefinitions.Checked Then objet = objet Or 2
            If chbOpSuperAdmin.Checked Then objet = objet Or 2
            If chbOpSupport.Checked Then objet = objet Or 4
            If chbOpKelner.Checked Then objet = objet Or 8
            If chbOpTables.Checked Then objet = objet Or 16
            If chbOpRight.Checked Then objet = objet Or 32

            Try
                If od = False Then
                    Me.dgOperators.AutoGenerateColumns = False
                    Me.dgOperators.DataSource = Department.Search(objet, Me.txtAutoSearchOperators.Text, typefilter)
                End If
                If Me.dgOpTables.SelectedRows.Count = 1 Then
                    CType(Me.dgOperators.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.dgOpTables.SelectedRows(0).Cells(0).Value)
                    If id = 0 Then Exit Sub
                    ' Ids returned for the picked row are unticked and all others are ticked, the
                    ' same reversed sense as rooms.
                    Dim dane As List(Of Integer) = Department.GetProfIds(id)
                    For Each row As DataGridViewRow In Me.dgOperators.Rows
                        If dane.Contains(row.Cells(1).Value) Then
                            row.Cells(0).Value = False
                        Else
                            row.Cells(0).Value = True
                        End If
                    Next
                ElseIf Me.dgOpTables.SelectedRows.Count > 1 Then
                    CType(Me.dgOperators.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each row As DataGridViewRow In Me.dgOperators.Rows
                        row.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.btnSaveOperators.Enabled = False

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댷() + ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other Refresh methods, this one sends no checkbox mask, only the search text, to
    ''' ResultDao.GetResults.
    ''' </summary>
    Public Sub RefreshServices(Optional ByVal od As Object = False) 'wydruki
        If Networks.DB_Connection Then
            Me.ServiceIds.Clear()
            Networks.DB_Connection = False
            Try
                If od = False Then
                    Me.dgTableList.AutoGenerateColumns = False
                    Me.dgTableList.DataSource = ResultDao.GetResults(Me.txtSearchTables.Text)
                End If
                If Me.dgTableGroups.SelectedRows.Count = 1 Then
                    CType(Me.dgTableList.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.dgTableGroups.SelectedRows(0).Cells(0).Value)
                    If id = 0 Then Exit Sub
                    ' A result whose id is returned for the picked row is unticked and the rest
                    ' are ticked. Exit Sub on id 0 still runs the Finally that restores
                    ' DB_Connection.
                    Dim dane As List(Of Integer) = ResultDao.GetUserResults(id)
                    For Each row As DataGridViewRow In Me.dgTableList.Rows
                        If dane.Contains(row.Cells(1).Value) Then
                            row.Cells(0).Value = False
                        Else
                            row.Cells(0).Value = True
                        End If
                    Next
                ElseIf Me.dgTableGroups.SelectedRows.Count > 1 Then
                    CType(Me.dgTableList.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each row As DataGridViewRow In Me.dgTableList.Rows
                        row.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.btnSaveTables.Enabled = False

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덩() + ex.Message, MsgBoxStyle.Exclamation)
            Finally
                Networks.DB_Connection = True
            End Try
        End If
    End Sub

End Class
End Namespace
