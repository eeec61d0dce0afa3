Imports System.IO
Imports System.Linq
Imports System.Reflection

Module FormDriver
    ''' <summary>The program's folder, log and INI file, moved to a temporary folder.</summary>
    ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "rights-tests") & Path.DirectorySeparatorChar
    ReadOnly LogFile As String = Folder & StringDecoder.뎃덎()

    ''' <summary>Does what MainForm_Load does first (Constant.Initializing), once, and clears the log.</summary>
    Sub Prepare()
        Constant.FolderPath = Folder
        Constant.DebugFile = Folder
        Constant.DebugPath = Folder & StringDecoder.뎃덹()
        If Constant.SettingsKey.Count = 0 Then Constant.Initializing()
        File.Delete(LogFile)
        Networks.DB_Connection = False
    End Sub

    Function LogText() As String
        Return If(File.Exists(LogFile), File.ReadAllText(LogFile), "")
    End Function

    ''' <summary>
    ''' Raises a control's own event the way a user action would, through its protected On...
    ''' method, so the handler that MainForm attached with Handles runs.
    ''' </summary>
    Sub Raise(control As Control, onMethod As String, args As EventArgs)
        control.GetType().GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    ''' <summary>A table shaped like DataQueries.GetListTable's: id and name.</summary>
    Function Users(ParamArray ids As Integer()) As DataTable
        Dim table As New DataTable
        table.Columns.Add(StringDecoder.댺(), GetType(Integer))
        table.Columns.Add(StringDecoder.댱(), GetType(String))
        For Each id In ids
            table.Rows.Add(id, "user" & id)
        Next
        Return table
    End Function

    ''' <summary>Runs an action and closes every message box it shows; returns how many there were.</summary>
    Function CloseMessageBoxes(action As Action) As Integer
        Dim shown As Integer = 0
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        shown += 1
                        box.Close()
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return shown
    End Function

    ''' <summary>A MainForm whose update-check timer is stopped.</summary>
    Function NewForm() As MainForm
        Prepare()
        Dim form As New MainForm()
        form.tmrRefresh.Enabled = False
        Return form
    End Function
End Module
