Imports System.Net, System.ComponentModel

Namespace 덫
Public Class FormUpdater
    ''' <summary>
    ''' Holds the target path for the downloaded update. It is rebuilt at each download start and
    ''' read by OnDownloadCompleted to launch the file.
    ''' </summary>
    Private downloadFileTemp As String = App.StringDecoder.댙()

    Public Sub New()

        'Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The check on the server link picks between two paths. If the link contains the decoded
    ''' marker string, it is downloaded into the temp folder. Otherwise it is handed to the shell
    ''' through Process.Start.
    ''' </summary>
    Private Sub btnOpenUpdateLink_Click(sender As Object, e As EventArgs) Handles btnOpenUpdateLink.Click
        Try
            If Networks.ApiControl.ServerLink.Contains(App.StringDecoder.댩()) Then

                ' 다운로드할 임시폴더 경로에 랜덤파일명 조합
                downloadFileTemp = System.IO.Path.GetTempPath() & System.Guid.NewGuid().ToString() & App.StringDecoder.댩()

                ' 다운로드 시작
                Dim wc = New WebClient
                ' Both handlers are attached before DownloadFileAsync starts, so no progress or
                ' completion event can be raised without a listener.
                AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
                AddHandler wc.DownloadFileCompleted, AddressOf OnDownloadCompleted
                wc.DownloadFileAsync(New Uri(Networks.ApiControl.ServerLink), downloadFileTemp)
                ' The button is hidden and the progress bar shown while the download runs.
                ' OnDownloadCompleted reverses both, along with the cursor.
                btnOpenUpdateLink.Visible = False
                ProgressBar.Visible = True
                Me.Cursor = Cursors.WaitCursor
                ' Returning here keeps Process.Start below from also opening the link once a
                ' download has begun.
                Return
            End If
            Diagnostics.Process.Start(Networks.ApiControl.ServerLink)
        Catch ex As Exception
            MsgBox(App.StringDecoder.덋() & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub OnDownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        ' The total is -1 when the server sends no length, so progress is skipped rather than
        ' divided by it. For example, 512 of 2048 bytes gives 25.0, which truncates to 25.
        If e.TotalBytesToReceive <= 0 Then Return
        Dim bytesReceived As Double = e.BytesReceived
        Dim totalBytes As Double = e.TotalBytesToReceive
        Dim percentage As Double = bytesReceived / totalBytes * 100
        ProgressBar.Value = CInt(Math.Truncate(percentage))
    End Sub
    Private Sub OnDownloadCompleted(sender As Object, e As AsyncCompletedEventArgs)
        '다운로드 완료, 프로그램 실행후 종료
        btnOpenUpdateLink.Visible = True
        ' The UI is restored before the result is checked, so the button is usable again even
        ' after a failed download.
        ProgressBar.Visible = False
        Me.Cursor = Cursors.Default
        ' On cancellation e.Error can be Nothing, so the null-conditional access leaves only the
        ' decoded prefix in the message.
        If e.Cancelled OrElse e.Error IsNot Nothing Then
            MsgBox(App.StringDecoder.덋() & e.Error?.Message, MsgBoxStyle.Critical)
            Return
        End If
        ' Only a download that completed without error is started, and the whole application exits
        ' right after launching it.
        Diagnostics.Process.Start(downloadFileTemp)
        Application.Exit()
    End Sub

    ''' <summary>
    ''' With no As clause the result is Object. Randomize reseeds from the timer on each call. For
    ''' (1, 100), Rnd in [0, 1) times 100 plus 1 lies in [1, 101), and Int gives 1 through 100
    ''' inclusive.
    ''' </summary>
    Function Generate_Random_No(ByVal 최소숫자 As Integer, ByVal 최대숫자 As Integer)
        Dim randomValue

        Randomize()
        randomValue = CInt(Int((최대숫자 - 최소숫자 + 1) * Rnd() + 최소숫자))

        Return randomValue

    End Function
    Private Sub FormUpdater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtCurrentVersion.Text = Networks.Program_Version()

        Dim 임의의숫자 As Integer = Generate_Random_No(1, 100)
        ' A random number from 1 to 100 is appended to the decoded address, so each load navigates
        ' to a URL that varies with that number.
        webVersionHistory.Navigate(App.StringDecoder.댿() & 임의의숫자)
        webVersionHistory.Refresh(WebBrowserRefreshOption.Completely)

        ' ServerFlag alone decides whether an update is offered. Without it the update button is
        ' disabled and the label is left unchanged.
        If Networks.ApiControl.ServerFlag Then
            lblMessage.Text = "New update available => " & Networks.ApiControl.ServerLink & " (Click UPDATE HERE to download)"
            lblMessage.ForeColor = Color.OrangeRed
        Else
            btnOpenUpdateLink.Enabled = False
        End If
    End Sub

    Private Sub FormUpdater_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub FormUpdater_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

End Class
End Namespace
