Namespace 덫
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUpdater
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용해서는 안됩니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.webVersionHistory = New System.Windows.Forms.WebBrowser()
        Me.txtCurrentVersion = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnOpenUpdateLink = New System.Windows.Forms.Button()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Current Version: v."
        '
        'webVersionHistory
        '
        Me.webVersionHistory.AllowNavigation = False
        Me.webVersionHistory.AllowWebBrowserDrop = False
        Me.webVersionHistory.IsWebBrowserContextMenuEnabled = False
        Me.webVersionHistory.Location = New System.Drawing.Point(12, 92)
        Me.webVersionHistory.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webVersionHistory.Name = "webVersionHistory"
        Me.webVersionHistory.ScriptErrorsSuppressed = True
        Me.webVersionHistory.Size = New System.Drawing.Size(585, 220)
        Me.webVersionHistory.TabIndex = 2
        Me.webVersionHistory.WebBrowserShortcutsEnabled = False
        '
        'txtCurrentVersion
        '
        Me.txtCurrentVersion.Location = New System.Drawing.Point(169, 18)
        Me.txtCurrentVersion.Name = "txtCurrentVersion"
        Me.txtCurrentVersion.ReadOnly = True
        Me.txtCurrentVersion.Size = New System.Drawing.Size(100, 20)
        Me.txtCurrentVersion.TabIndex = 3
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(264, 321)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnOpenUpdateLink
        '
        Me.btnOpenUpdateLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnOpenUpdateLink.Location = New System.Drawing.Point(275, 16)
        Me.btnOpenUpdateLink.Name = "btnOpenUpdateLink"
        Me.btnOpenUpdateLink.Size = New System.Drawing.Size(136, 23)
        Me.btnOpenUpdateLink.TabIndex = 6
        Me.btnOpenUpdateLink.Text = "UPDATE HERE"
        Me.btnOpenUpdateLink.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Green
        Me.lblMessage.Location = New System.Drawing.Point(21, 49)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(227, 13)
        Me.lblMessage.TabIndex = 7
        Me.lblMessage.Text = "Congratulations. You are up to date."
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(276, 16)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(321, 22)
        Me.ProgressBar.TabIndex = 8
        Me.ProgressBar.Visible = False
        '
        'FormUpdater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(609, 356)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.btnOpenUpdateLink)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtCurrentVersion)
        Me.Controls.Add(Me.webVersionHistory)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ProgressBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Name = "FormUpdater"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Version Update History"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents webVersionHistory As System.Windows.Forms.WebBrowser
    Friend WithEvents txtCurrentVersion As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnOpenUpdateLink As System.Windows.Forms.Button
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar

End Class
End Namespace
