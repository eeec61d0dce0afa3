Namespace 덫
    Partial Class MainForm
        Inherits System.Windows.Forms.Form

        Friend WithEvents _mainPanel As System.Windows.Forms.Panel
        Friend WithEvents _dbStatusLabel As System.Windows.Forms.Label
        Friend WithEvents _dbHintLabel As System.Windows.Forms.Label
        Friend WithEvents _logoPictureBox As System.Windows.Forms.PictureBox
        Friend WithEvents _mainTabControl As System.Windows.Forms.TabControl
        Friend WithEvents _loginTab As System.Windows.Forms.TabPage
        Friend WithEvents _databaseGroup As System.Windows.Forms.GroupBox
        Friend WithEvents _databaseUsernameBox As System.Windows.Forms.TextBox
        Friend WithEvents _databasePasswordBox As System.Windows.Forms.TextBox
        Friend WithEvents _dbUsernameLabel As System.Windows.Forms.Label
        Friend WithEvents _dbPasswordLabel As System.Windows.Forms.Label
        Friend WithEvents _dbServerLabel As System.Windows.Forms.Label
        Friend WithEvents _operatorGroup As System.Windows.Forms.GroupBox
        Friend WithEvents _operatorPasswordBox As System.Windows.Forms.TextBox
        Friend WithEvents _operatorPasswordLabel As System.Windows.Forms.Label
        Friend WithEvents _databaseComboBox As System.Windows.Forms.ComboBox
        Friend WithEvents _databaseLabel As System.Windows.Forms.Label
        Friend WithEvents _privilegesTab As System.Windows.Forms.TabPage
        Friend WithEvents _stashTab As System.Windows.Forms.TabPage
        Friend WithEvents _copyTab As System.Windows.Forms.TabPage
        Friend WithEvents _statisticsTab As System.Windows.Forms.TabPage
        Friend WithEvents _dictionariesTab As System.Windows.Forms.TabPage
        Friend WithEvents _cashTab As System.Windows.Forms.TabPage
        Friend WithEvents _previewsTab As System.Windows.Forms.TabPage
        Friend WithEvents _loginButton As System.Windows.Forms.Button
        Friend WithEvents _databaseServerBox As System.Windows.Forms.TextBox
        Friend WithEvents _privilegeGroupBox As System.Windows.Forms.GroupBox
        Friend WithEvents _privUsersGrid As System.Windows.Forms.DataGridView
        Friend WithEvents _privUsersToggleLink As System.Windows.Forms.LinkLabel
        Friend WithEvents _cashierCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _managerCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _bonusCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _auditorCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _microBonusCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _accountantCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _subjectCheckBox As System.Windows.Forms.CheckBox
        Friend WithEvents _filterGroup As System.Windows.Forms.GroupBox
        Friend WithEvents _filterBox As System.Windows.Forms.TextBox
        Friend WithEvents _filterLabel As System.Windows.Forms.Label
        Friend WithEvents _groupComboBox As System.Windows.Forms.ComboBox
        Friend WithEvents _groupLabel As System.Windows.Forms.Label
        Friend WithEvents _stateComboBox As System.Windows.Forms.ComboBox
        Friend WithEvents _privStateLabel As System.Windows.Forms.Label
        Friend WithEvents _privToggleLink As System.Windows.Forms.LinkLabel
        Friend WithEvents _privSaveButton As System.Windows.Forms.Button
    End Class
End Namespace
