Imports System.Linq

Public Class ErrorReportTests
    <Fact>
    Public Sub ErrorDialogShowsTheMessageAndTraceAndCloses()
        Prepare()
        Dim message As String = Nothing, trace As String = Nothing
        ' The call is expected to block while the ErrorDialog is open, so a timer on the same UI
        ' thread reads both text boxes and clicks Close. The timer stops first so it cannot tick a
        ' second time.
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    closer.Stop()
                    Dim dialog = Application.OpenForms.OfType(Of ErrorDialog)().Single()
                    message = dialog.txtException.Text
                    trace = dialog.txtStackTrace.Text
                    dialog.btnClose.PerformClick()
                End Sub
            closer.Start()
            ' The report is posted first; its address is a hidden string, so the post fails quietly.
            Assert.Equal(True, Networks.NewUser_Data_Analyzed("boom", "at Somewhere()"))
        End Using
        Assert.Equal("boom", message)
        Assert.Equal("at Somewhere()", trace)
        ' Clicking Close must remove the dialog from OpenForms.
        Assert.Empty(Application.OpenForms.OfType(Of ErrorDialog)())
    End Sub
End Class
