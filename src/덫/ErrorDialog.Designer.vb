Namespace 덫
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class ErrorDialog
        Inherits System.Windows.Forms.Form

        'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Try
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        'Windows Form 디자이너에 필요합니다.
        Private components As System.ComponentModel.IContainer

        '참고: 이 프로시저는 Windows Form 디자이너에 필요합니다.
        '수정하려면 Windows Form 디자이너를 사용하십시오.  
        '코드 편집기를 사용하여 수정하지 마십시오.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ErrorDialog))
            Me.Label1 = New System.Windows.Forms.Label()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.txtException = New System.Windows.Forms.TextBox()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.txtStackTrace = New System.Windows.Forms.TextBox()
            Me.btnClose = New System.Windows.Forms.Button()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.Panel1.SuspendLayout()
            Me.SuspendLayout()
            '
            'Label1
            '
            Me.Label1.Location = New System.Drawing.Point(23, 96)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(723, 100)
            Me.Label1.TabIndex = 0
            Me.Label1.Text = resources.GetString("Label1.Text")
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.Location = New System.Drawing.Point(37, 194)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(28, 13)
            Me.Label2.TabIndex = 1
            Me.Label2.Text = "내용"
            '
            'txtException
            '
            Me.txtException.Location = New System.Drawing.Point(93, 191)
            Me.txtException.Multiline = True
            Me.txtException.Name = "txtException"
            Me.txtException.ReadOnly = True
            Me.txtException.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.txtException.Size = New System.Drawing.Size(642, 39)
            Me.txtException.TabIndex = 2
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.Location = New System.Drawing.Point(37, 250)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(28, 13)
            Me.Label3.TabIndex = 3
            Me.Label3.Text = "추적"
            '
            'txtStackTrace
            '
            Me.txtStackTrace.Location = New System.Drawing.Point(93, 250)
            Me.txtStackTrace.Multiline = True
            Me.txtStackTrace.Name = "txtStackTrace"
            Me.txtStackTrace.ReadOnly = True
            Me.txtStackTrace.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
            Me.txtStackTrace.Size = New System.Drawing.Size(642, 131)
            Me.txtStackTrace.TabIndex = 4
            '
            'btnClose
            '
            Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnClose.Location = New System.Drawing.Point(370, 399)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(75, 23)
            Me.btnClose.TabIndex = 5
            Me.btnClose.Text = "닫기"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'Panel1
            '
            Me.Panel1.BackColor = System.Drawing.Color.White
            Me.Panel1.Controls.Add(Me.Label4)
            Me.Panel1.Location = New System.Drawing.Point(0, 0)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(780, 77)
            Me.Panel1.TabIndex = 6
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.Font = New System.Drawing.Font("맑은 고딕", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.Label4.Location = New System.Drawing.Point(19, 18)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(255, 39)
            Me.Label4.TabIndex = 0
            Me.Label4.Text = "시스템에 문제가 있습니다"
            '
            'ApplicationException
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(774, 443)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.btnClose)
            Me.Controls.Add(Me.txtStackTrace)
            Me.Controls.Add(Me.Label3)
            Me.Controls.Add(Me.txtException)
            Me.Controls.Add(Me.Label2)
            Me.Controls.Add(Me.Label1)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "ApplicationException"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "덍"
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents txtException As System.Windows.Forms.TextBox
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents txtStackTrace As System.Windows.Forms.TextBox
        Friend WithEvents btnClose As System.Windows.Forms.Button
        Friend WithEvents Panel1 As System.Windows.Forms.Panel
        Friend WithEvents Label4 As System.Windows.Forms.Label
    End Class
End Namespace
