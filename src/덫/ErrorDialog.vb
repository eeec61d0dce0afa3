Imports System.Windows.Forms

Namespace 덫
    Partial Public Class ErrorDialog

        Sub New()
            InitializeComponent()

        End Sub

        Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
            Me.Close()
        End Sub

    End Class
End Namespace
