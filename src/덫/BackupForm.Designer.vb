Namespace 덫
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class BackupForm
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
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

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackupForm))
            Me.Label1 = New System.Windows.Forms.Label()
            Me.dgvZestawienia = New System.Windows.Forms.DataGridView()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.colDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.colPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.btnBackup = New System.Windows.Forms.Button()
            Me.btnImport = New System.Windows.Forms.Button()
            Me.btnCancel = New System.Windows.Forms.Button()
            CType(Me.dgvZestawienia, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'Label1
            '
            Me.Label1.Location = New System.Drawing.Point(24, 20)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(604, 144)
            Me.Label1.TabIndex = 0
            Me.Label1.Text = resources.GetString("Label1.Text")
            '
            'dgvZestawienia
            '
            Me.dgvZestawienia.AllowUserToAddRows = False
            Me.dgvZestawienia.AllowUserToDeleteRows = False
            Me.dgvZestawienia.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
            Me.dgvZestawienia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.dgvZestawienia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colName, Me.colDescription, Me.colPath})
            Me.dgvZestawienia.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
            Me.dgvZestawienia.Location = New System.Drawing.Point(27, 204)
            Me.dgvZestawienia.Name = "dgvZestawienia"
            Me.dgvZestawienia.RowHeadersVisible = False
            Me.dgvZestawienia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgvZestawienia.Size = New System.Drawing.Size(601, 160)
            Me.dgvZestawienia.TabIndex = 1
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
            Me.Label2.Location = New System.Drawing.Point(25, 184)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(171, 13)
            Me.Label2.TabIndex = 2
            Me.Label2.Text = "Zestawienie wykrytych aplikacji:"
            '
            'colName
            '
            Me.colName.FillWeight = 50.0!
            Me.colName.HeaderText = "Nazwa systemowa"
            Me.colName.Name = "colName"
            '
            'colDescription
            '
            Me.colDescription.FillWeight = 50.0!
            Me.colDescription.HeaderText = "Opis"
            Me.colDescription.Name = "colDescription"
            '
            'colPath
            '
            Me.colPath.HeaderText = "Bezwzględna ścieżka lokalna"
            Me.colPath.Name = "colPath"
            '
            'btnBackup
            '
            Me.btnBackup.Location = New System.Drawing.Point(28, 386)
            Me.btnBackup.Name = "btnBackup"
            Me.btnBackup.Size = New System.Drawing.Size(167, 23)
            Me.btnBackup.TabIndex = 3
            Me.btnBackup.Text = "Utwórz BAK"
            Me.btnBackup.UseVisualStyleBackColor = True
            '
            'btnImport
            '
            Me.btnImport.Location = New System.Drawing.Point(201, 386)
            Me.btnImport.Name = "btnImport"
            Me.btnImport.Size = New System.Drawing.Size(203, 23)
            Me.btnImport.TabIndex = 4
            Me.btnImport.Text = "Importuj do bazy danych"
            Me.btnImport.UseVisualStyleBackColor = True
            '
            'btnCancel
            '
            Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btnCancel.Location = New System.Drawing.Point(567, 386)
            Me.btnCancel.Name = "btnCancel"
            Me.btnCancel.Size = New System.Drawing.Size(61, 23)
            Me.btnCancel.TabIndex = 5
            Me.btnCancel.Text = "Zamknij"
            Me.btnCancel.UseVisualStyleBackColor = True
            '
            'BackupForm
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.CancelButton = Me.btnCancel
            Me.ClientSize = New System.Drawing.Size(666, 433)
            Me.Controls.Add(Me.btnCancel)
            Me.Controls.Add(Me.btnImport)
            Me.Controls.Add(Me.btnBackup)
            Me.Controls.Add(Me.Label2)
            Me.Controls.Add(Me.dgvZestawienia)
            Me.Controls.Add(Me.Label1)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "BackupForm"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Import plików z systemu - wykryte pliki"
            CType(Me.dgvZestawienia, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents dgvZestawienia As System.Windows.Forms.DataGridView
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents colDescription As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents colPath As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents btnBackup As System.Windows.Forms.Button
        Friend WithEvents btnImport As System.Windows.Forms.Button
        Friend WithEvents btnCancel As System.Windows.Forms.Button
    End Class
End Namespace
