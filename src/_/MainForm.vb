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
    ''' RefreshDevices empties this list at the start of every pass.
    ''' </summary>
    Public DeviceIds As New List(Of Integer)
    Public FirstGridLoadedIds As New List(Of Integer)
    Public ModelIds As New List(Of Integer)
    Public GroupIds As New List(Of Integer)
    Public ServiceIds As New List(Of Integer)
    Public ExtraIds As New List(Of Integer)
    Public ItemIds As New List(Of Integer)

    Private _loginSucceeded As Boolean = False

    Public Sub New()
        ' T to wywołanie jest wymagane przez konstruktor
        InitializeComponent()

        ' Dodaj wszelkie inicjowanie po wywołaniu metody InitializeComponent().

    End Sub

    ''' <summary>
    ''' The third value is passed through 댣.댺.덫 before it is written; the first two are written as
    ''' typed.
    ''' </summary>
    Private Sub SaveSettings_Click(ByVal sender As Object, ByVal e As EventArgs)
        Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댚(), Me.댝.Text, App.StringDecoder.뎃댽())
        Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댕(), Me.댼.Text, App.StringDecoder.뎃댽())
        Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댩(), Global.덫.댣.댺.덫(Me.덾.Text), App.StringDecoder.뎃댽())
        MsgBox(App.StringDecoder.뎃댒(), MsgBoxStyle.Information)
    End Sub

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'te czynnosci sa wykonywane na starcie i padnięciu połączenia
        On Error Resume Next
        Me.데.Text = App.StringDecoder.뎃댠() & Global.덫.댣.덫()

        'sprawdzanie firebird
        Global.덫.댱.덫()
        If Global.덫.댣.댥.덤() = False Then
            MsgBox(App.StringDecoder.뎃댺(), MsgBoxStyle.Exclamation)
            Me.Text = Me.Text + App.StringDecoder.뎃댫()
        End If

        'wypełnianie zmiennych domyślnymi wartościami
        If Global.덫.댣.댥.덤() Then
            Me.더.Font = New Font(Me.더.Font.FontFamily, 8, FontStyle.Bold)
            Me.더.ForeColor = Color.Green
            Me.댵.ReadOnly = True
            Me.댟.ReadOnly = True
            Me.덕.ReadOnly = True
            Me.댤.Enabled = False
            Me.덷.Enabled = True
        End If
        Me.더.Text = Global.덫.댣.댥.댙()
        Me.댵.Text = Global.덫.댣.댥.덖
        Me.댟.Text = Global.덫.댣.댥.덁
        Me.덕.Text = Global.덫.댣.댥.뎀

        'wczytywanie komunikatu powitalnego i inicjowanie zakladek
        Dim ghp As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.CodeBase)
        Me.던.LoadFile(New Uri(ghp).LocalPath + App.StringDecoder.뎃뎈())

        ' Tabs 1 to 8 are locked, and tab 0, the login page, stays usable. The control must have
        ' at least nine pages.
        For id As Integer = 1 To 8 ' blokowanie zakladek
            Me.덤.TabPages(id).Enabled = False
        Next

        If Not File.Exists(Global.덫.댱.댾) Then
            'wykryto brak pliku konfiguracyjnego
            Dim defs As Dictionary(Of String, String) = Global.덫.댣.댙()
            ' A missing key in the defaults throws, and the error handler skips just that
            ' assignment.
            Me.댝.Text = defs(App.StringDecoder.뎃댚())
            Me.댼.Text = defs(App.StringDecoder.뎃댕())
            Me.덜.Text = defs(App.StringDecoder.뎃덚())
        Else
            Me.댝.Text = Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댚(), App.StringDecoder.뎃댽())
            Me.댼.Text = Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댕(), App.StringDecoder.뎃댽())
            ' The third setting goes through 댣.댺.덫 when saved and through 댣.댺.댙 when read back
            ' here.
            Me.덾.Text = Global.덫.댣.댺.댙(Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃댩(), App.StringDecoder.뎃댽()))

            ' The list is bound first and the saved entry applied after, so the stored text can
            ' match a loaded item.
            Me.덜.DataSource = New BindingSource(Global.덫.댣.덫(Me.댝.Text, Me.댼.Text, Me.덾.Text), Nothing)
            Me.덜.ValueMember = App.StringDecoder.뎃덇()
            Me.덜.DisplayMember = App.StringDecoder.뎃댖()
            Me.덜.Text = Global.덫.뎆.덫(App.StringDecoder.뎃댸(), App.StringDecoder.뎃덚(), App.StringDecoder.뎃댽())
            Me.덜.Select()
        End If
    End Sub

    Private Sub ClearPassword_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.델.Text = vbNullString
    End Sub

    Private Sub LoginTab_Enter(ByVal sender As Object, ByVal e As EventArgs)
        'moduł aktualizujący listę w logowaniu przy kliknięciu
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' The list is rebuilt only when the flag is set. The previous choice is restored only if
        ' it is still in the new list.
        If _loginSucceeded Then
            Dim tmp As String = Me.덜.Text
            Me.덜.DataSource = New BindingSource(Global.덫.댣.덫(Me.댝.Text, Me.댼.Text, Me.덾.Text), Nothing)
            Me.덜.ValueMember = App.StringDecoder.뎃덇()
            Me.덜.DisplayMember = App.StringDecoder.뎃댖()
            If Me.덜.Items.Contains(tmp) Then Me.덜.Text = tmp
            _loginSucceeded = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Filter_Enter(sender As Object, e As EventArgs)
    End Sub

    Private Sub Tabs_Selecting(sender As Object, e As TabControlCancelEventArgs)
        ' A disabled TabPage can still be selected in Windows Forms, so the selection is cancelled
        ' here; this is what actually keeps locked tabs closed.
        If Not e.TabPage.Enabled Then 'blokada zakladek
            e.Cancel = True
            MsgBox(App.StringDecoder.뎃댾(), MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Tabs_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
    End Sub

    Private Sub Login_Click(ByVal sender As Object, ByVal e As EventArgs)
        'moduł do logowania i dynamicznej aktualizacji listy
        Me.덿.Visible = False
        Dim bel As 덣
        Try
            Global.덫.댱.뎈(App.StringDecoder.뎃댚()) = Me.댝.Text
            Global.덫.댱.뎈(App.StringDecoder.뎃댕()) = Me.댼.Text
            Global.덫.댱.뎈(App.StringDecoder.뎃댩()) = Me.덾.Text
            Global.덫.댱.뎈(App.StringDecoder.뎃덚()) = Me.덜.SelectedValue

            ' When the returned version differs from 댙(), its part before the first dot is read as
            ' the major number. For example, "10.0.3" gives 10, which is below 11 and only shows a
            ' warning, and login goes on. A non-numeric part throws, and the empty Catch below
            ' ignores it.
            Dim ver As String = Global.덫.댣.덫(Me.댝.Text, Me.댼.Text, Me.덾.Text, False)
            If Not ver = App.StringDecoder.댙() Then
                Dim intver As Integer = ver.Split("."c)(0)
                If intver < 11 Then
                    MsgBox(App.StringDecoder.뎃댦(), MsgBoxStyle.Exclamation)
                End If
            End If
        Catch
        End Try
        Try
            ' This is a late-bound COM object, so Szyfruj and SzyfrySaRowne are resolved at run
            ' time. If the object cannot be created, the message is shown and login stops.
            bel = CreateObject(App.StringDecoder.뎃덷(), App.StringDecoder.댙())
        Catch ex As Exception
            MsgBox(App.StringDecoder.뎃뎁(), MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Try
            Dim PassTest As Object = Global.덫.덗.덫()
            Dim CryptPass As String = bel.Szyfruj(Me.델.Text)
            ' The encrypted password and the stored value are compared by the component itself,
            ' not by string equality in this code.
            If bel.SzyfrySaRowne(CryptPass, PassTest) Then
                ' LoadTabsData reads this flag. On a wrong password it is False, so the tabs are
                ' locked again.
                Global.덫.댱.뎈(App.StringDecoder.뎃덋()) = CBool(True)
            Else
                Global.덫.댱.뎈(App.StringDecoder.뎃덋()) = CBool(False)
                MsgBox(App.StringDecoder.뎃댭(), MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(App.StringDecoder.뎃던() + ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        Try
            ' This runs on both outcomes: it unlocks and fills the tabs, or locks them.
            Me.LoadTabsData()
        Catch ex As Exception
            MsgBox(App.StringDecoder.뎃더() + ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Public Sub LoadTabsData()
        ' The flag stays False while the grids are rebound, so any refresh triggered by the new
        ' data sources returns at once. It becomes True only after every grid is filled.
        Global.덫.댣.댠 = False
        If Global.덫.댱.뎈(App.StringDecoder.뎃덋()) = True Then
            For id As Integer = 1 To 8
                Me.덤.TabPages(id).Enabled = True
            Next
            'wypełnianie wszystkich zakładek danymi
            Try
                ' One DataTable feeds seven grids. Each grid has its own BindingSource, so current
                ' position and sorting are separate while the rows are shared.
                Dim tab As DataTable = Global.덫.덗.댙()
                Me.덆.AutoGenerateColumns = False
                Me.덦.AutoGenerateColumns = False
                Me.댓.AutoGenerateColumns = False
                Me.댪.AutoGenerateColumns = False
                Me.댕.AutoGenerateColumns = False
                Me.덖.AutoGenerateColumns = False
                Me.댙댓.AutoGenerateColumns = False
                Me.덆.DataSource = New BindingSource(tab, Nothing)
                Me.덦.DataSource = New BindingSource(tab, Nothing)
                Me.댓.DataSource = New BindingSource(tab, Nothing)
                Me.댪.DataSource = New BindingSource(tab, Nothing)
                Me.댕.DataSource = New BindingSource(tab, Nothing)
                Me.덖.DataSource = New BindingSource(tab, Nothing)
                Me.댙댓.DataSource = New BindingSource(tab, Nothing)
                ' No row is left preselected, because the refresh methods treat exactly one
                ' selected row as editing that item.
                Me.덆.ClearSelection()
                Me.덦.ClearSelection()
                Me.댓.ClearSelection()
                Me.댪.ClearSelection()
                Me.댕.ClearSelection()
                Me.덖.ClearSelection()
                Me.댙댓.ClearSelection()
                Me.덵.DataSource = New BindingSource(tab, Nothing)
                Me.덵.DisplayMember = App.StringDecoder.댱()
                Me.덵.ValueMember = App.StringDecoder.댺()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덽() & ex.Message, MsgBoxStyle.Exclamation)
            End Try
            ' This call is outside any Try here, so an exception goes up to the Catch in
            ' Login_Click.
            Me.덅.DataSource = New BindingSource(Global.덫.덻.덫(), Nothing)

            Me.덿.Visible = True
            Try
                Me.댨.AutoGenerateColumns = False
                ' The first load has no filters: no text, mask -1, category -1 and search index 0.
                Me.댨.DataSource = Global.덫.덜.덫(App.StringDecoder.댙(), -1, App.StringDecoder.댙(), -1, 0)
                Me.댜.SelectedIndex = 0
                Me.덂.DataSource = Global.덫.덜.덫()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댤() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.덎.AutoGenerateColumns = False
                Me.덎.DataSource = Global.덫.덼.덫()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덕() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.덚.AutoGenerateColumns = False
                Me.덚.DataSource = Global.덫.델.덫()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댞() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.덭.AutoGenerateColumns = False
                Me.덭.DataSource = Global.덫.덳.덫(-1, Nothing, -1)
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댟() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.댫.AutoGenerateColumns = False
                Me.댫.DataSource = Global.덫.덞.덫(-1, Nothing)
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댮() + ex.Message, MsgBoxStyle.Exclamation)
            End Try

            Try
                Me.댧.AutoGenerateColumns = False
                Me.댧.DataSource = Global.덫.덟.덫(Nothing)
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댵() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
            Try
                Me.댙덴.AutoGenerateColumns = False
                Me.댙덴.DataSource = Global.덫.덾.덫()
            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댎() & ex.Message, MsgBoxStyle.Exclamation)
            End Try
            ' Tab 1 is shown once everything is loaded.
            Me.덤.SelectedIndex = 1
            Global.덫.댣.댠 = True
        Else
            For id As Integer = 1 To 8
                Me.덤.TabPages(id).Enabled = False
            Next
            Global.덫.댣.댠 = False
        End If
    End Sub

    Public Sub RefreshDevices(Optional ByVal od As Boolean = False)
        ' This shared flag works as a guard. It is cleared on entry and set back only at the end
        ' of a successful pass, so refreshes fired by grid events during this pass return at once.
        ' An Exit Sub or an exception leaves it False, and later refreshes then do nothing until
        ' LoadTabsData sets it again.
        If Global.덫.댣.댠 Then
            Me.DeviceIds.Clear()
            Global.덫.댣.댠 = False
            Dim objet As Integer = 0
            Dim katfilter As String = App.StringDecoder.댙()
            Dim katfind As Integer = -1
            Dim Findindex As Integer = 0

            Try
                'sprawdzanie czy jest tekst do odnalezienia: rodzaj, kategoria, identyfikator
                If 덆.SelectedRows.Count = 1 And 댜.SelectedIndex = 1 Then
                    katfind = 1
                    Findindex = 덆.SelectedRows(0).Cells(0).Value
                End If
                If 덆.SelectedRows.Count = 1 And 댜.SelectedIndex = 2 Then
                    katfind = 2
                    Findindex = 덆.SelectedRows(0).Cells(0).Value
                End If
                ' Position 0 means no category filter.
                If 덂.SelectedIndex <> 0 Then
                    katfilter = 덂.SelectedValue
                End If
                'sprawdzanie czy są odznaczone parametry do pokazania
                If 덀.Checked Then objet = objet Or 1
                If 덯.Checked Then objet = objet Or 2
                If 댽.Checked Then objet = objet Or 4
                If 뎇.Checked Then objet = objet Or 8
                If 덊.Checked Then objet = objet Or 16
                If 댌.Checked Then objet = objet Or 32
                If 뎄.Checked Then objet = objet Or 256

                ' The grid is fetched again when a category search is active, when the call was
                ' not made with od True, or when several rows are selected. Otherwise the rows
                ' already shown are kept and only the checkmarks are redone.
                If katfind > -1 Or Not od Or Me.덆.SelectedRows.Count > 1 Then
                    Me.댨.AutoGenerateColumns = False
                    Me.댨.DataSource = Global.덫.덜.덫(Me.덃.Text, objet, katfilter, katfind, Findindex)
                End If

                ' These controls are enabled again only on the single-row path below.
                Me.댉.Enabled = False
                Me.댜.Enabled = False

                If Me.덆.SelectedRows.Count = 1 Then
                    ' Single selection uses two-state checkboxes. Each row is checked when its ID
                    ' in column 1 is in the list returned for the selected item.
                    CType(Me.댨.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.덆.SelectedRows(0).Cells(0).Value)
                    If id = 0 Or id = 0 Then Exit Sub
                    Dim dane As List(Of Integer) = Global.덫.덜.덫(id)
                    For Each tex As DataGridViewRow In Me.댨.Rows
                        ' The cell value is converted to Integer for the lookup, so a value that
                        ' cannot be converted raises an error and ends in the Catch.
                        If dane.Contains(tex.Cells(1).Value) Then
                            tex.Cells(0).Value = True
                        Else
                            tex.Cells(0).Value = False
                        End If
                    Next
                    Me.댉.Enabled = True
                    Me.댜.Enabled = True

                ElseIf Me.덆.SelectedRows.Count > 1 Then
                    ' With several rows selected the checkbox column is switched to three states,
                    ' so every row can show Indeterminate instead of a real value.
                    CType(Me.댨.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each tex As DataGridViewRow In Me.댨.Rows
                        tex.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.댶.Enabled = False
                Global.덫.댣.댠 = True

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덺() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    Public Sub RefreshModels(Optional ByVal od As Object = False) 'kodetawki
        If Global.덫.댣.댠 Then
            Me.ModelIds.Clear()
            Global.덫.댣.댠 = False
            Dim objet As Integer = 0

            'sprawdzanie czy są odznaczone parametry do pokazania
            If 댹.Checked Then objet = objet Or 1
            If 덉.Checked Then objet = objet Or 2
            If 댏.Checked Then objet = objet Or 2
            If 덒.Checked Then objet = objet Or 4
            If 댑.Checked Then objet = objet Or 8
            If 덝.Checked Then objet = objet Or 16
            If 덪.Checked Then objet = objet Or 32
            If 덈.Checked Then objet = objet Or 256

            Try
                ' When od is False the grid is reloaded from the current filters. When od is True
                ' the rows stay and only the checkmarks are recalculated.
                If od = False Then
                    Me.댫.AutoGenerateColumns = False
                    Me.댫.DataSource = Global.덫.덞.덫(objet, Me.댙댠.Text)
                End If
                If Me.댓.SelectedRows.Count = 1 Then
                    CType(Me.댫.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.댓.SelectedRows(0).Cells(0).Value)
                    If id = 0 Or id = 0 Then Exit Sub
                    Dim dane As List(Of Integer) = Global.덫.덞.덫(id)
                    For Each tex As DataGridViewRow In Me.댫.Rows
                        If dane.Contains(tex.Cells(1).Value) Then
                            tex.Cells(0).Value = False
                        Else
                            tex.Cells(0).Value = True
                        End If
                    Next
                ElseIf Me.댓.SelectedRows.Count > 1 Then
                    CType(Me.댫.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each tex As DataGridViewRow In Me.댫.Rows
                        tex.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.댺.Enabled = False
                Global.덫.댣.댠 = True

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃데() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    Public Sub RefreshGroups(Optional ByVal od As Object = False) 'firmy
        If Global.덫.댣.댠 Then
            Me.GroupIds.Clear()
            Global.덫.댣.댠 = False
            Dim objet As Integer = 0
            Dim typefilter As Integer = -1

            ' This maps the list position to a type code. Code 4 is never produced, and a position
            ' outside 0 to 5 leaves -1, meaning no filter.
            Select Case 댙덵.SelectedIndex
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
            If 덑.Checked Then objet = objet Or 1
            If 덧.Checked Then objet = objet Or 2
            If 댛.Checked Then objet = objet Or 2
            If 덮.Checked Then objet = objet Or 4
            If 덐.Checked Then objet = objet Or 8
            If 덲.Checked Then objet = objet Or 16
            If 댐.Checked Then objet = objet Or 32

            Try
                If od = False Then
                    Me.덭.AutoGenerateColumns = False
                    Me.덭.DataSource = Global.덫.덳.덫(objet, Me.댙댸.Text, typefilter)
                End If
                If Me.덖.SelectedRows.Count = 1 Then
                    CType(Me.덭.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.덖.SelectedRows(0).Cells(0).Value)
                    If id = 0 Or id = 0 Then Exit Sub
                    Dim dane As List(Of Integer) = Global.덫.덳.덫(id)
                    For Each tex As DataGridViewRow In Me.덭.Rows
                        If dane.Contains(tex.Cells(1).Value) Then
                            tex.Cells(0).Value = False
                        Else
                            tex.Cells(0).Value = True
                        End If
                    Next
                ElseIf Me.덖.SelectedRows.Count > 1 Then
                    CType(Me.덭.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each tex As DataGridViewRow In Me.덭.Rows
                        tex.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.댠.Enabled = False
                Global.덫.댣.댠 = True

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃댷() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    Public Sub RefreshServices(Optional ByVal od As Object = False) 'wydruki
        If Global.덫.댣.댠 Then
            Me.ServiceIds.Clear()
            Global.덫.댣.댠 = False
            Try
                If od = False Then
                    Me.댧.AutoGenerateColumns = False
                    Me.댧.DataSource = Global.덫.덟.덫(Me.댙댫.Text)
                End If
                If Me.덦.SelectedRows.Count = 1 Then
                    CType(Me.댧.Columns(0), DataGridViewCheckBoxColumn).ThreeState = False
                    Dim id As Integer = Integer.Parse(Me.덦.SelectedRows(0).Cells(0).Value)
                    If id = 0 Or id = 0 Then Exit Sub
                    Dim dane As List(Of Integer) = Global.덫.덟.덫(id)
                    For Each tex As DataGridViewRow In Me.댧.Rows
                        If dane.Contains(tex.Cells(1).Value) Then
                            tex.Cells(0).Value = False
                        Else
                            tex.Cells(0).Value = True
                        End If
                    Next
                ElseIf Me.덦.SelectedRows.Count > 1 Then
                    CType(Me.댧.Columns(0), DataGridViewCheckBoxColumn).ThreeState = True
                    For Each tex As DataGridViewRow In Me.댧.Rows
                        tex.Cells(0).Value = CheckState.Indeterminate
                    Next
                End If

                Me.뎈.Enabled = False
                Global.덫.댣.댠 = True

            Catch ex As Exception
                MsgBox(App.StringDecoder.뎃덩() + ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

End Class
End Namespace
