Namespace 덫
    Partial Class MainForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents _dgDictionaries As System.Windows.Forms.DataGridView
        Friend WithEvents _btnPreviewsSave As System.Windows.Forms.Button
        Friend WithEvents _aboutTab As System.Windows.Forms.TabPage
        Friend WithEvents _aboutLink As System.Windows.Forms.LinkLabel
        Friend WithEvents _label10 As System.Windows.Forms.Label
        Friend WithEvents _label11 As System.Windows.Forms.Label
        Friend WithEvents _btnDeactivate As System.Windows.Forms.Button
        Friend WithEvents _contactLink As System.Windows.Forms.LinkLabel
        Friend WithEvents _contactLabel As System.Windows.Forms.Label
        Friend WithEvents _licenseTextBox As System.Windows.Forms.RichTextBox
        Friend WithEvents _licenseStatusBox As System.Windows.Forms.TextBox
        Friend WithEvents _label23 As System.Windows.Forms.Label
        Friend WithEvents _activateButton As System.Windows.Forms.Button
        Friend WithEvents _licenseKeyBox As System.Windows.Forms.TextBox
        Friend WithEvents _label22 As System.Windows.Forms.Label
        Friend WithEvents _licenseTaxIdBox As System.Windows.Forms.TextBox
        Friend WithEvents _label21 As System.Windows.Forms.Label
        Friend WithEvents _licenseHolderBox As System.Windows.Forms.TextBox
        Friend WithEvents _label20 As System.Windows.Forms.Label
        Friend WithEvents _label19 As System.Windows.Forms.Label
        Friend WithEvents _lblVersion As System.Windows.Forms.Label
        Friend WithEvents _buildLabel As System.Windows.Forms.Label
        Friend WithEvents _licensePanel As System.Windows.Forms.Panel
        Friend WithEvents _btnDbSave As System.Windows.Forms.Button
        Friend WithEvents _connectionLabel As System.Windows.Forms.Label
        Friend WithEvents _chkDictGestor As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictMikroGratyfikant As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictGratyfikant As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictRewizor As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictRyczalt As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictKPiR As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictSubiekt As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatGestor As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatMikroGratyfikant As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatGratyfikant As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatRewizor As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatRyczalt As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatKPiR As System.Windows.Forms.CheckBox
        Friend WithEvents _chkStatSubiekt As System.Windows.Forms.CheckBox
        Friend WithEvents _chkDictKasiarz As System.Windows.Forms.CheckBox
        Friend WithEvents _colId As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents _colName As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents _dataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents _dataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
        Friend WithEvents _dataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents _dataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    End Class
End Namespace
