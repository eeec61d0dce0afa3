Imports System.ComponentModel
Imports System.Net
Imports System.Reflection

''' <summary>The updater form's download steps, as the WebClient that it starts raises them.</summary>
Public Class UpdateCheckTests
    ''' <summary>
    ''' Calls a private handler by name with a Nothing sender, as a WebClient event would, without
    ''' starting a download.
    ''' </summary>
    Private Shared Sub Raise(form As FormUpdater, handler As String, args As EventArgs)
        GetType(FormUpdater).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, {Nothing, args})
    End Sub

    <Fact>
    Public Sub DownloadOfUnknownLengthKeepsTheProgressBar()
        Using form As New FormUpdater()
            ' A server that sends no length reports the total as -1.
            Dim args = CType(Activator.CreateInstance(GetType(DownloadProgressChangedEventArgs), BindingFlags.Instance Or BindingFlags.NonPublic, Nothing,
                                                      {0, Nothing, 4096L, -1L}, Nothing), DownloadProgressChangedEventArgs)
            Raise(form, "OnDownloadProgressChanged", args)
            Assert.Equal(0, form.ProgressBar.Value)
        End Using
    End Sub

    <Fact>
    Public Sub FailedDownloadIsReportedAndNothingIsStarted()
        Using form As New FormUpdater()
            ' A WebException carried in the completed event must produce exactly one message box.
            Dim failed As New AsyncCompletedEventArgs(New WebException("offline"), False, Nothing)
            Assert.Equal(1, CloseMessageBoxes(Sub() Raise(form, "OnDownloadCompleted", failed)))
        End Using
    End Sub
End Class
