Imports App

Namespace 덫
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.lblSubtitle = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPageUsers = New System.Windows.Forms.TabPage()
        Me.lblLoginBadData = New System.Windows.Forms.Label()
        Me.gbUserData = New System.Windows.Forms.GroupBox()
        Me.btnUserUpdateData = New System.Windows.Forms.Button()
        Me.txtLogin = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.lblLogin = New System.Windows.Forms.Label()
        Me.lblPass = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.gbUserNew = New System.Windows.Forms.GroupBox()
        Me.btnAddNewUser = New System.Windows.Forms.Button()
        Me.txtRepPass = New System.Windows.Forms.TextBox()
        Me.lblRepPass = New System.Windows.Forms.Label()
        Me.cmbAccess = New System.Windows.Forms.ComboBox()
        Me.lblAccess = New System.Windows.Forms.Label()
        Me.tabOrders = New System.Windows.Forms.TabPage()
        Me.lnkOrders = New System.Windows.Forms.LinkLabel()
        Me.btnSaveOrders = New System.Windows.Forms.Button()
        Me.dgOrdersToConfirm = New System.Windows.Forms.DataGridView()
        Me.colOrdSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colOrdId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdTableId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdPrintOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdOther = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdComp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdManu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdMi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbAutoFilter = New System.Windows.Forms.GroupBox()
        Me.txtAutoCity = New System.Windows.Forms.TextBox()
        Me.lblAutoCity = New System.Windows.Forms.Label()
        Me.cmbReconfirmAuto = New System.Windows.Forms.ComboBox()
        Me.lblReconfirmAuto = New System.Windows.Forms.Label()
        Me.cmbAutoMode = New System.Windows.Forms.ComboBox()
        Me.lblAutoMode = New System.Windows.Forms.Label()
        Me.chbAutoQD = New System.Windows.Forms.CheckBox()
        Me.chbAutoQMi = New System.Windows.Forms.CheckBox()
        Me.chbAutoQManu = New System.Windows.Forms.CheckBox()
        Me.chbAutoQComp = New System.Windows.Forms.CheckBox()
        Me.chbAutoQOther = New System.Windows.Forms.CheckBox()
        Me.chbPrintOut = New System.Windows.Forms.CheckBox()
        Me.chbActive = New System.Windows.Forms.CheckBox()
        Me.gbTables = New System.Windows.Forms.GroupBox()
        Me.lnkTables = New System.Windows.Forms.LinkLabel()
        Me.dgTables = New System.Windows.Forms.DataGridView()
        Me.colTablesId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTablesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabTypeDefinitions = New System.Windows.Forms.TabPage()
        Me.btnSaveTypeDefinitions = New System.Windows.Forms.Button()
        Me.dgTypeDefinitions = New System.Windows.Forms.DataGridView()
        Me.colTypeDefId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTypeDefCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTypeDefName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTypeDefFlag1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTypeDefFlag2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.gbTypeDefTables = New System.Windows.Forms.GroupBox()
        Me.lnkTypeDefTables = New System.Windows.Forms.LinkLabel()
        Me.dgTypeDefTables = New System.Windows.Forms.DataGridView()
        Me.colTypeDefTablesId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTypeDefTablesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabButtons = New System.Windows.Forms.TabPage()
        Me.btnSaveButtons = New System.Windows.Forms.Button()
        Me.dgButtons = New System.Windows.Forms.DataGridView()
        Me.colButtonsId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colButtonsCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colButtonsName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colButtonsFlag1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colButtonsFlag2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.gbButtonsTables = New System.Windows.Forms.GroupBox()
        Me.lnkButtonsTables = New System.Windows.Forms.LinkLabel()
        Me.dgButtonsTables = New System.Windows.Forms.DataGridView()
        Me.colButtonsTablesId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colButtonsTablesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabOperators = New System.Windows.Forms.TabPage()
        Me.btnAddOp = New System.Windows.Forms.Button()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.lblType = New System.Windows.Forms.Label()
        Me.txtAutoSearchOperators = New System.Windows.Forms.TextBox()
        Me.lblSearchOperators = New System.Windows.Forms.Label()
        Me.chbOpRight = New System.Windows.Forms.CheckBox()
        Me.chbOpSupport = New System.Windows.Forms.CheckBox()
        Me.chbOpTables = New System.Windows.Forms.CheckBox()
        Me.chbOpKelner = New System.Windows.Forms.CheckBox()
        Me.chbOpSuperAdmin = New System.Windows.Forms.CheckBox()
        Me.chbOpTypeDefinitions = New System.Windows.Forms.CheckBox()
        Me.chbOpOther = New System.Windows.Forms.CheckBox()
        Me.btnSaveOperators = New System.Windows.Forms.Button()
        Me.dgOperators = New System.Windows.Forms.DataGridView()
        Me.colOpSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colOpId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpLastSeen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpDesign = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpConfirm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpOther = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpComp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpManu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpMi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbOpTables = New System.Windows.Forms.GroupBox()
        Me.lnkOpTables = New System.Windows.Forms.LinkLabel()
        Me.dgOpTables = New System.Windows.Forms.DataGridView()
        Me.colOpTablesId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOpTablesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabWorkingHours = New System.Windows.Forms.TabPage()
        Me.txtAutoSearchWorkingHours = New System.Windows.Forms.TextBox()
        Me.lblSearchWorkingHours = New System.Windows.Forms.Label()
        Me.chbWhToday = New System.Windows.Forms.CheckBox()
        Me.chbWhRight = New System.Windows.Forms.CheckBox()
        Me.chbWhSupport = New System.Windows.Forms.CheckBox()
        Me.chbWhTables = New System.Windows.Forms.CheckBox()
        Me.chbWhKelner = New System.Windows.Forms.CheckBox()
        Me.chbWhSuperAdmin = New System.Windows.Forms.CheckBox()
        Me.chbWhTypeDefinitions = New System.Windows.Forms.CheckBox()
        Me.chbWhOther = New System.Windows.Forms.CheckBox()
        Me.btnSaveWorkingHours = New System.Windows.Forms.Button()
        Me.dgWorkingHours = New System.Windows.Forms.DataGridView()
        Me.colWhSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colWhId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhActive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhDesign = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhConfirm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhComp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhManu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhOther = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhMi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbWhTables = New System.Windows.Forms.GroupBox()
        Me.lnkWhTables = New System.Windows.Forms.LinkLabel()
        Me.dgWhTables = New System.Windows.Forms.DataGridView()
        Me.colWhTablesId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWhTablesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabTables = New System.Windows.Forms.TabPage()
        Me.txtSearchTables = New System.Windows.Forms.TextBox()
        Me.lblSearchTables = New System.Windows.Forms.Label()
        Me.btnSaveTables = New System.Windows.Forms.Button()
        Me.dgTableList = New System.Windows.Forms.DataGridView()
        Me.colTableSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTableId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTableNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTableName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbTableGroups = New System.Windows.Forms.GroupBox()
        Me.lnkTableGroups = New System.Windows.Forms.LinkLabel()
        Me.dgTableGroups = New System.Windows.Forms.DataGridView()
        Me.colTableGroupsId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTableGroupsName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabDetailedOrders = New System.Windows.Forms.TabPage()
        Me.gbDetailedOrdersTables = New System.Windows.Forms.GroupBox()
        Me.lnkDetailedOrdersTables = New System.Windows.Forms.LinkLabel()
        Me.dgDetailedOrdersTables = New System.Windows.Forms.DataGridView()
        Me.colDetTablesId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDetTablesName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgDetailedOrders = New System.Windows.Forms.DataGridView()
        Me.colDetSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colDetFlag = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colDetId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDetName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDetInfo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDetExtra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSaveDetailedOrders = New System.Windows.Forms.Button()
        Me.tabMessages = New System.Windows.Forms.TabPage()
        Me.btnMessagesApply = New System.Windows.Forms.Button()
        Me.txtViewMessages = New System.Windows.Forms.TextBox()
        Me.groupPreview = New System.Windows.Forms.GroupBox()
        Me.dgViewMessages = New System.Windows.Forms.DataGridView()
        Me.colViewMsgSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colViewMsgId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colViewMsgText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbListOfMessages = New System.Windows.Forms.GroupBox()
        Me.dgListOfMsg = New System.Windows.Forms.DataGridView()
        Me.colMsgActive = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colMsgListId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMsgText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmbMsgSubject = New System.Windows.Forms.ComboBox()
        Me.lblMsgSubject = New System.Windows.Forms.Label()
        Me.tabContact = New System.Windows.Forms.TabPage()
        Me.pnlContact = New System.Windows.Forms.Panel()
        Me.lblContactTitle = New System.Windows.Forms.Label()
        Me.lnkContact2 = New System.Windows.Forms.LinkLabel()
        Me.lblContact10 = New System.Windows.Forms.Label()
        Me.lblContact9 = New System.Windows.Forms.Label()
        Me.lblContact11 = New System.Windows.Forms.Label()
        Me.lblContact8 = New System.Windows.Forms.Label()
        Me.lblContactNr = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtContactNr = New System.Windows.Forms.TextBox()
        Me.lnkContact1 = New System.Windows.Forms.LinkLabel()
        Me.lblContact6 = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.txtSaveChanges = New System.Windows.Forms.TextBox()
        Me.richMainDetails = New System.Windows.Forms.RichTextBox()
        Me.lblContact13 = New System.Windows.Forms.Label()
        Me.txtSaveAddress = New System.Windows.Forms.TextBox()
        Me.txtContact14 = New System.Windows.Forms.TextBox()
        Me.lblSaveAddress = New System.Windows.Forms.Label()
        Me.btnPrintDetails = New System.Windows.Forms.Button()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me._components)
        Me.bgWorker = New System.ComponentModel.BackgroundWorker()
        Me.pnlHeader.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.TabPageUsers.SuspendLayout()
        Me.gbUserData.SuspendLayout()
        Me.gbUserNew.SuspendLayout()
        Me.tabOrders.SuspendLayout()
        CType(Me.dgOrdersToConfirm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbAutoFilter.SuspendLayout()
        Me.gbTables.SuspendLayout()
        CType(Me.dgTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTypeDefinitions.SuspendLayout()
        CType(Me.dgTypeDefinitions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTypeDefTables.SuspendLayout()
        CType(Me.dgTypeDefTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabButtons.SuspendLayout()
        CType(Me.dgButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbButtonsTables.SuspendLayout()
        CType(Me.dgButtonsTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOperators.SuspendLayout()
        CType(Me.dgOperators, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOpTables.SuspendLayout()
        CType(Me.dgOpTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWorkingHours.SuspendLayout()
        CType(Me.dgWorkingHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbWhTables.SuspendLayout()
        CType(Me.dgWhTables, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTables.SuspendLayout()
        CType(Me.dgTableList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTableGroups.SuspendLayout()
        CType(Me.dgTableGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDetailedOrders.SuspendLayout()
        Me.gbDetailedOrdersTables.SuspendLayout()
        CType(Me.dgDetailedOrdersTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgDetailedOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMessages.SuspendLayout()
        Me.groupPreview.SuspendLayout()
        CType(Me.dgViewMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbListOfMessages.SuspendLayout()
        CType(Me.dgListOfMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabContact.SuspendLayout()
        Me.pnlContact.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHeader.BackColor = System.Drawing.Color.SaddleBrown
        Me.pnlHeader.Controls.Add(Me.lblSubtitle)
        Me.pnlHeader.Controls.Add(Me.lblTitle)
        Me.pnlHeader.Controls.Add(Me.picLogo)
        Me.pnlHeader.Location = New System.Drawing.Point(-14, 0)
        Me.pnlHeader.Name = StringDecoder.덄덤()
        Me.pnlHeader.Size = New System.Drawing.Size(960, 78)
        Me.pnlHeader.TabIndex = 4
        '
        'lblSubtitle
        '
        Me.lblSubtitle.AutoSize = True
        Me.lblSubtitle.Font = New System.Drawing.Font(StringDecoder.덼(), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSubtitle.ForeColor = System.Drawing.Color.White
        Me.lblSubtitle.Location = New System.Drawing.Point(97, 46)
        Me.lblSubtitle.Name = StringDecoder.덄댋()
        Me.lblSubtitle.Size = New System.Drawing.Size(303, 20)
        Me.lblSubtitle.TabIndex = 2
        Me.lblSubtitle.Text = StringDecoder.덄덬()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font(StringDecoder.덄댼(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(92, 3)
        Me.lblTitle.Name = StringDecoder.덄덾()
        Me.lblTitle.Size = New System.Drawing.Size(182, 45)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = StringDecoder.댙댷()
        '
        'picLogo
        '
        Me.picLogo.ErrorImage = Nothing
        Me.picLogo.Image = CType(resources.GetObject(StringDecoder.덄덻()), System.Drawing.Image)
        Me.picLogo.InitialImage = Nothing
        Me.picLogo.Location = New System.Drawing.Point(27, 10)
        Me.picLogo.Name = StringDecoder.덄덟()
        Me.picLogo.Size = New System.Drawing.Size(60, 60)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'TabControlMain
        '
        Me.TabControlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlMain.Controls.Add(Me.TabPageUsers)
        Me.TabControlMain.Controls.Add(Me.tabOrders)
        Me.TabControlMain.Controls.Add(Me.tabTypeDefinitions)
        Me.TabControlMain.Controls.Add(Me.tabButtons)
        Me.TabControlMain.Controls.Add(Me.tabOperators)
        Me.TabControlMain.Controls.Add(Me.tabWorkingHours)
        Me.TabControlMain.Controls.Add(Me.tabTables)
        Me.TabControlMain.Controls.Add(Me.tabDetailedOrders)
        Me.TabControlMain.Controls.Add(Me.tabMessages)
        Me.TabControlMain.Controls.Add(Me.tabContact)
        Me.TabControlMain.Location = New System.Drawing.Point(13, 94)
        Me.TabControlMain.Name = StringDecoder.덄덞()
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(919, 505)
        Me.TabControlMain.TabIndex = 0
        '
        'TabPageUsers
        '
        Me.TabPageUsers.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TabPageUsers.Controls.Add(Me.lblLoginBadData)
        Me.TabPageUsers.Controls.Add(Me.gbUserData)
        Me.TabPageUsers.Controls.Add(Me.gbUserNew)
        Me.TabPageUsers.Location = New System.Drawing.Point(4, 22)
        Me.TabPageUsers.Name = StringDecoder.덄덳()
        Me.TabPageUsers.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageUsers.Size = New System.Drawing.Size(911, 479)
        Me.TabPageUsers.TabIndex = 0
        Me.TabPageUsers.Text = StringDecoder.덄델()
        '
        'lblLoginBadData
        '
        Me.lblLoginBadData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLoginBadData.Font = New System.Drawing.Font(StringDecoder.덼(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLoginBadData.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblLoginBadData.Location = New System.Drawing.Point(280, 382)
        Me.lblLoginBadData.Name = StringDecoder.덄덼()
        Me.lblLoginBadData.Size = New System.Drawing.Size(351, 23)
        Me.lblLoginBadData.TabIndex = 8
        Me.lblLoginBadData.Text = StringDecoder.덄덜()
        Me.lblLoginBadData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLoginBadData.Visible = False
        '
        'gbUserData
        '
        Me.gbUserData.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbUserData.Controls.Add(Me.btnUserUpdateData)
        Me.gbUserData.Controls.Add(Me.txtLogin)
        Me.gbUserData.Controls.Add(Me.txtName)
        Me.gbUserData.Controls.Add(Me.txtPass)
        Me.gbUserData.Controls.Add(Me.lblLogin)
        Me.gbUserData.Controls.Add(Me.lblPass)
        Me.gbUserData.Controls.Add(Me.lblName)
        Me.gbUserData.Location = New System.Drawing.Point(280, 68)
        Me.gbUserData.Name = StringDecoder.덄댻()
        Me.gbUserData.Size = New System.Drawing.Size(351, 157)
        Me.gbUserData.TabIndex = 6
        Me.gbUserData.TabStop = False
        Me.gbUserData.Text = StringDecoder.덄덗()
        '
        'btnUserUpdateData
        '
        Me.btnUserUpdateData.Location = New System.Drawing.Point(131, 121)
        Me.btnUserUpdateData.Name = StringDecoder.덄뎆()
        Me.btnUserUpdateData.Size = New System.Drawing.Size(75, 23)
        Me.btnUserUpdateData.TabIndex = 8
        Me.btnUserUpdateData.Text = StringDecoder.덄댣()
        Me.btnUserUpdateData.UseVisualStyleBackColor = True
        '
        'txtLogin
        '
        Me.txtLogin.Location = New System.Drawing.Point(106, 26)
        Me.txtLogin.Name = StringDecoder.덄댔()
        Me.txtLogin.Size = New System.Drawing.Size(222, 20)
        Me.txtLogin.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(106, 59)
        Me.txtName.Name = StringDecoder.덄댱()
        Me.txtName.Size = New System.Drawing.Size(222, 20)
        Me.txtName.TabIndex = 2
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(106, 91)
        Me.txtPass.Name = StringDecoder.덄뎂()
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(222, 20)
        Me.txtPass.TabIndex = 3
        '
        'lblLogin
        '
        Me.lblLogin.AutoSize = True
        Me.lblLogin.Location = New System.Drawing.Point(17, 29)
        Me.lblLogin.Name = StringDecoder.댍()
        Me.lblLogin.Size = New System.Drawing.Size(40, 13)
        Me.lblLogin.TabIndex = 0
        Me.lblLogin.Text = StringDecoder.덄델()
        '
        'lblPass
        '
        Me.lblPass.AutoSize = True
        Me.lblPass.Location = New System.Drawing.Point(17, 94)
        Me.lblPass.Name = StringDecoder.덾()
        Me.lblPass.Size = New System.Drawing.Size(36, 13)
        Me.lblPass.TabIndex = 3
        Me.lblPass.Text = StringDecoder.덄뎅()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(17, 62)
        Me.lblName.Name = StringDecoder.댋()
        Me.lblName.Size = New System.Drawing.Size(62, 13)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = StringDecoder.덄덣()
        '
        'gbUserNew
        '
        Me.gbUserNew.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbUserNew.Controls.Add(Me.btnAddNewUser)
        Me.gbUserNew.Controls.Add(Me.txtRepPass)
        Me.gbUserNew.Controls.Add(Me.lblRepPass)
        Me.gbUserNew.Controls.Add(Me.cmbAccess)
        Me.gbUserNew.Controls.Add(Me.lblAccess)
        Me.gbUserNew.Location = New System.Drawing.Point(280, 231)
        Me.gbUserNew.Name = StringDecoder.덄댝()
        Me.gbUserNew.Size = New System.Drawing.Size(351, 138)
        Me.gbUserNew.TabIndex = 7
        Me.gbUserNew.TabStop = False
        '
        'btnAddNewUser
        '
        Me.btnAddNewUser.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnAddNewUser.Location = New System.Drawing.Point(131, 92)
        Me.btnAddNewUser.Name = StringDecoder.덄댲()
        Me.btnAddNewUser.Size = New System.Drawing.Size(75, 23)
        Me.btnAddNewUser.TabIndex = 6
        Me.btnAddNewUser.Text = StringDecoder.덄덆()
        Me.btnAddNewUser.UseVisualStyleBackColor = True
        '
        'txtRepPass
        '
        Me.txtRepPass.Location = New System.Drawing.Point(106, 57)
        Me.txtRepPass.Name = StringDecoder.덄댳()
        Me.txtRepPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRepPass.Size = New System.Drawing.Size(222, 20)
        Me.txtRepPass.TabIndex = 5
        '
        'lblRepPass
        '
        Me.lblRepPass.AutoSize = True
        Me.lblRepPass.Location = New System.Drawing.Point(17, 60)
        Me.lblRepPass.Name = StringDecoder.덄뎄()
        Me.lblRepPass.Size = New System.Drawing.Size(66, 13)
        Me.lblRepPass.TabIndex = 7
        Me.lblRepPass.Text = StringDecoder.덄댌()
        '
        'cmbAccess
        '
        Me.cmbAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccess.FormattingEnabled = True
        Me.cmbAccess.Location = New System.Drawing.Point(106, 23)
        Me.cmbAccess.Name = StringDecoder.덄덊()
        Me.cmbAccess.Size = New System.Drawing.Size(222, 21)
        Me.cmbAccess.TabIndex = 4
        '
        'lblAccess
        '
        Me.lblAccess.AutoSize = True
        Me.lblAccess.Location = New System.Drawing.Point(17, 26)
        Me.lblAccess.Name = StringDecoder.덜()
        Me.lblAccess.Size = New System.Drawing.Size(45, 13)
        Me.lblAccess.TabIndex = 6
        Me.lblAccess.Text = StringDecoder.덄뎇()
        '
        'tabOrders
        '
        Me.tabOrders.Controls.Add(Me.lnkOrders)
        Me.tabOrders.Controls.Add(Me.btnSaveOrders)
        Me.tabOrders.Controls.Add(Me.dgOrdersToConfirm)
        Me.tabOrders.Controls.Add(Me.gbAutoFilter)
        Me.tabOrders.Controls.Add(Me.chbAutoQD)
        Me.tabOrders.Controls.Add(Me.chbAutoQMi)
        Me.tabOrders.Controls.Add(Me.chbAutoQManu)
        Me.tabOrders.Controls.Add(Me.chbAutoQComp)
        Me.tabOrders.Controls.Add(Me.chbAutoQOther)
        Me.tabOrders.Controls.Add(Me.chbPrintOut)
        Me.tabOrders.Controls.Add(Me.chbActive)
        Me.tabOrders.Controls.Add(Me.gbTables)
        Me.tabOrders.Location = New System.Drawing.Point(4, 22)
        Me.tabOrders.Name = StringDecoder.덄댽()
        Me.tabOrders.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOrders.Size = New System.Drawing.Size(911, 479)
        Me.tabOrders.TabIndex = 1
        Me.tabOrders.Text = StringDecoder.덄덯()
        Me.tabOrders.UseVisualStyleBackColor = True
        '
        'lnkOrders
        '
        Me.lnkOrders.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkOrders.AutoSize = True
        Me.lnkOrders.Location = New System.Drawing.Point(224, 435)
        Me.lnkOrders.Name = StringDecoder.덄덀()
        Me.lnkOrders.Size = New System.Drawing.Size(95, 13)
        Me.lnkOrders.TabIndex = 13
        Me.lnkOrders.TabStop = True
        Me.lnkOrders.Text = StringDecoder.뎃덝()
        '
        'btnSaveOrders
        '
        Me.btnSaveOrders.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveOrders.Enabled = False
        Me.btnSaveOrders.Location = New System.Drawing.Point(814, 430)
        Me.btnSaveOrders.Name = StringDecoder.덄댘()
        Me.btnSaveOrders.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveOrders.TabIndex = 16
        Me.btnSaveOrders.Text = StringDecoder.덄댣()
        Me.btnSaveOrders.UseVisualStyleBackColor = True
        '
        'dgOrdersToConfirm
        '
        Me.dgOrdersToConfirm.AllowUserToAddRows = False
        Me.dgOrdersToConfirm.AllowUserToDeleteRows = False
        Me.dgOrdersToConfirm.AllowUserToResizeRows = False
        Me.dgOrdersToConfirm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgOrdersToConfirm.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOrdersToConfirm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgOrdersToConfirm.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOrdersToConfirm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOrdSelect, Me.colOrdId, Me.colOrdTableId, Me.colOrdType, Me.colOrdName, Me.colOrdActive, Me.colOrdPrintOut, Me.colOrdOther, Me.colOrdComp, Me.colOrdManu, Me.colOrdMi, Me.colOrdD})
        Me.dgOrdersToConfirm.Enabled = False
        Me.dgOrdersToConfirm.Location = New System.Drawing.Point(227, 97)
        Me.dgOrdersToConfirm.Name = StringDecoder.덄덃()
        Me.dgOrdersToConfirm.RowHeadersVisible = False
        Me.dgOrdersToConfirm.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOrdersToConfirm.Size = New System.Drawing.Size(662, 324)
        Me.dgOrdersToConfirm.TabIndex = 12
        '
        'colOrdSelect
        '
        Me.colOrdSelect.FalseValue = StringDecoder.덄덌()
        Me.colOrdSelect.FillWeight = 5.0!
        Me.colOrdSelect.HeaderText = StringDecoder.댙()
        Me.colOrdSelect.IndeterminateValue = StringDecoder.덄덂()
        Me.colOrdSelect.Name = StringDecoder.덄댰()
        Me.colOrdSelect.TrueValue = StringDecoder.덄댜()
        '
        'colOrdId
        '
        Me.colOrdId.DataPropertyName = StringDecoder.댺()
        Me.colOrdId.HeaderText = StringDecoder.댺()
        Me.colOrdId.Name = StringDecoder.덄댉()
        Me.colOrdId.Visible = False
        '
        'colOrdTableId
        '
        Me.colOrdTableId.DataPropertyName = StringDecoder.댙댭()
        Me.colOrdTableId.HeaderText = StringDecoder.댙댭()
        Me.colOrdTableId.Name = StringDecoder.덄댊()
        Me.colOrdTableId.Visible = False
        '
        'colOrdType
        '
        Me.colOrdType.DataPropertyName = StringDecoder.댙뎁()
        Me.colOrdType.FillWeight = 20.0!
        Me.colOrdType.HeaderText = StringDecoder.댙뎁()
        Me.colOrdType.Name = StringDecoder.덄댶()
        '
        'colOrdName
        '
        Me.colOrdName.DataPropertyName = StringDecoder.댱()
        Me.colOrdName.FillWeight = 30.0!
        Me.colOrdName.HeaderText = StringDecoder.댱()
        Me.colOrdName.Name = StringDecoder.덄댨()
        '
        'colOrdActive
        '
        Me.colOrdActive.DataPropertyName = StringDecoder.댙덟()
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.colOrdActive.DefaultCellStyle = DataGridViewCellStyle2
        Me.colOrdActive.FillWeight = 7.0!
        Me.colOrdActive.HeaderText = StringDecoder.덄덎()
        Me.colOrdActive.Name = StringDecoder.덄뎀()
        Me.colOrdActive.ToolTipText = StringDecoder.덄댚()
        '
        'colOrdPrintOut
        '
        Me.colOrdPrintOut.DataPropertyName = StringDecoder.댙던()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.colOrdPrintOut.DefaultCellStyle = DataGridViewCellStyle3
        Me.colOrdPrintOut.FillWeight = 7.0!
        Me.colOrdPrintOut.HeaderText = StringDecoder.덄댕()
        Me.colOrdPrintOut.Name = StringDecoder.덄덚()
        Me.colOrdPrintOut.ToolTipText = StringDecoder.덄댬()
        '
        'colOrdOther
        '
        Me.colOrdOther.DataPropertyName = StringDecoder.댙덼()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOrdOther.DefaultCellStyle = DataGridViewCellStyle4
        Me.colOrdOther.FillWeight = 7.0!
        Me.colOrdOther.HeaderText = StringDecoder.덄댯()
        Me.colOrdOther.Name = StringDecoder.덄댪()
        Me.colOrdOther.ToolTipText = StringDecoder.덄덭()
        '
        'colOrdComp
        '
        Me.colOrdComp.DataPropertyName = StringDecoder.댙델()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOrdComp.DefaultCellStyle = DataGridViewCellStyle5
        Me.colOrdComp.FillWeight = 7.0!
        Me.colOrdComp.HeaderText = StringDecoder.덄덡()
        Me.colOrdComp.Name = StringDecoder.덄덱()
        Me.colOrdComp.ToolTipText = StringDecoder.덄덖()
        '
        'colOrdManu
        '
        Me.colOrdManu.DataPropertyName = StringDecoder.댙덜()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOrdManu.DefaultCellStyle = DataGridViewCellStyle6
        Me.colOrdManu.FillWeight = 7.0!
        Me.colOrdManu.HeaderText = StringDecoder.덄덁()
        Me.colOrdManu.Name = StringDecoder.덄댢()
        Me.colOrdManu.ToolTipText = StringDecoder.덄댓()
        '
        'colOrdMi
        '
        Me.colOrdMi.DataPropertyName = StringDecoder.댙댻()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOrdMi.DefaultCellStyle = DataGridViewCellStyle7
        Me.colOrdMi.FillWeight = 7.0!
        Me.colOrdMi.HeaderText = StringDecoder.덄댧()
        Me.colOrdMi.Name = StringDecoder.덄댡()
        Me.colOrdMi.ToolTipText = StringDecoder.덄덴()
        '
        'colOrdD
        '
        Me.colOrdD.DataPropertyName = StringDecoder.댙덗()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOrdD.DefaultCellStyle = DataGridViewCellStyle8
        Me.colOrdD.FillWeight = 7.0!
        Me.colOrdD.HeaderText = StringDecoder.덄덦()
        Me.colOrdD.Name = StringDecoder.덄덹()
        Me.colOrdD.ToolTipText = StringDecoder.덄댩()
        '
        'gbAutoFilter
        '
        Me.gbAutoFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbAutoFilter.Controls.Add(Me.txtAutoCity)
        Me.gbAutoFilter.Controls.Add(Me.lblAutoCity)
        Me.gbAutoFilter.Controls.Add(Me.cmbReconfirmAuto)
        Me.gbAutoFilter.Controls.Add(Me.lblReconfirmAuto)
        Me.gbAutoFilter.Controls.Add(Me.cmbAutoMode)
        Me.gbAutoFilter.Controls.Add(Me.lblAutoMode)
        Me.gbAutoFilter.Location = New System.Drawing.Point(227, 41)
        Me.gbAutoFilter.Name = StringDecoder.덄덋()
        Me.gbAutoFilter.Size = New System.Drawing.Size(662, 50)
        Me.gbAutoFilter.TabIndex = 8
        Me.gbAutoFilter.TabStop = False
        '
        'txtAutoCity
        '
        Me.txtAutoCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAutoCity.Location = New System.Drawing.Point(378, 17)
        Me.txtAutoCity.Name = StringDecoder.덄댿()
        Me.txtAutoCity.Size = New System.Drawing.Size(266, 20)
        Me.txtAutoCity.TabIndex = 11
        '
        'lblAutoCity
        '
        Me.lblAutoCity.AutoSize = True
        Me.lblAutoCity.Location = New System.Drawing.Point(349, 20)
        Me.lblAutoCity.Name = StringDecoder.덄덍()
        Me.lblAutoCity.Size = New System.Drawing.Size(23, 13)
        Me.lblAutoCity.TabIndex = 4
        Me.lblAutoCity.Text = StringDecoder.덄덅()
        '
        'cmbReconfirmAuto
        '
        Me.cmbReconfirmAuto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReconfirmAuto.FormattingEnabled = True
        Me.cmbReconfirmAuto.Location = New System.Drawing.Point(217, 17)
        Me.cmbReconfirmAuto.Name = StringDecoder.덄덵()
        Me.cmbReconfirmAuto.Size = New System.Drawing.Size(121, 21)
        Me.cmbReconfirmAuto.TabIndex = 10
        '
        'lblReconfirmAuto
        '
        Me.lblReconfirmAuto.AutoSize = True
        Me.lblReconfirmAuto.Location = New System.Drawing.Point(175, 20)
        Me.lblReconfirmAuto.Name = StringDecoder.덄댥()
        Me.lblReconfirmAuto.Size = New System.Drawing.Size(36, 13)
        Me.lblReconfirmAuto.TabIndex = 2
        Me.lblReconfirmAuto.Text = StringDecoder.댙뎁()
        '
        'cmbAutoMode
        '
        Me.cmbAutoMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoMode.Enabled = False
        Me.cmbAutoMode.FormattingEnabled = True
        Me.cmbAutoMode.Items.AddRange(New Object() {StringDecoder.덄댸(), StringDecoder.덄댒(), StringDecoder.덄댠()})
        Me.cmbAutoMode.Location = New System.Drawing.Point(42, 17)
        Me.cmbAutoMode.Name = StringDecoder.덄댺()
        Me.cmbAutoMode.Size = New System.Drawing.Size(121, 21)
        Me.cmbAutoMode.TabIndex = 9
        '
        'lblAutoMode
        '
        Me.lblAutoMode.AutoSize = True
        Me.lblAutoMode.Enabled = False
        Me.lblAutoMode.Location = New System.Drawing.Point(7, 20)
        Me.lblAutoMode.Name = StringDecoder.덄댫()
        Me.lblAutoMode.Size = New System.Drawing.Size(29, 13)
        Me.lblAutoMode.TabIndex = 0
        Me.lblAutoMode.Text = StringDecoder.덄뎈()
        '
        'chbAutoQD
        '
        Me.chbAutoQD.AutoSize = True
        Me.chbAutoQD.Checked = True
        Me.chbAutoQD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoQD.Location = New System.Drawing.Point(811, 18)
        Me.chbAutoQD.Name = StringDecoder.덄덇()
        Me.chbAutoQD.Size = New System.Drawing.Size(78, 17)
        Me.chbAutoQD.TabIndex = 8
        Me.chbAutoQD.Text = StringDecoder.덄댩()
        Me.chbAutoQD.UseVisualStyleBackColor = True
        '
        'chbAutoQMi
        '
        Me.chbAutoQMi.AutoSize = True
        Me.chbAutoQMi.Checked = True
        Me.chbAutoQMi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoQMi.Location = New System.Drawing.Point(730, 18)
        Me.chbAutoQMi.Name = StringDecoder.덄댖()
        Me.chbAutoQMi.Size = New System.Drawing.Size(75, 17)
        Me.chbAutoQMi.TabIndex = 7
        Me.chbAutoQMi.Text = StringDecoder.덄덴()
        Me.chbAutoQMi.UseVisualStyleBackColor = True
        '
        'chbAutoQManu
        '
        Me.chbAutoQManu.AutoSize = True
        Me.chbAutoQManu.Checked = True
        Me.chbAutoQManu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoQManu.Location = New System.Drawing.Point(629, 18)
        Me.chbAutoQManu.Name = StringDecoder.덄댾()
        Me.chbAutoQManu.Size = New System.Drawing.Size(95, 17)
        Me.chbAutoQManu.TabIndex = 6
        Me.chbAutoQManu.Text = StringDecoder.덄댓()
        Me.chbAutoQManu.UseVisualStyleBackColor = True
        '
        'chbAutoQComp
        '
        Me.chbAutoQComp.AutoSize = True
        Me.chbAutoQComp.Checked = True
        Me.chbAutoQComp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoQComp.Location = New System.Drawing.Point(541, 18)
        Me.chbAutoQComp.Name = StringDecoder.덄댦()
        Me.chbAutoQComp.Size = New System.Drawing.Size(82, 17)
        Me.chbAutoQComp.TabIndex = 5
        Me.chbAutoQComp.Text = StringDecoder.덄덖()
        Me.chbAutoQComp.UseVisualStyleBackColor = True
        '
        'chbAutoQOther
        '
        Me.chbAutoQOther.AutoSize = True
        Me.chbAutoQOther.Checked = True
        Me.chbAutoQOther.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbAutoQOther.Location = New System.Drawing.Point(415, 18)
        Me.chbAutoQOther.Name = StringDecoder.덄덷()
        Me.chbAutoQOther.Size = New System.Drawing.Size(120, 17)
        Me.chbAutoQOther.TabIndex = 4
        Me.chbAutoQOther.Text = StringDecoder.덄덭()
        Me.chbAutoQOther.UseVisualStyleBackColor = True
        '
        'chbPrintOut
        '
        Me.chbPrintOut.AutoSize = True
        Me.chbPrintOut.Checked = True
        Me.chbPrintOut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbPrintOut.Location = New System.Drawing.Point(313, 18)
        Me.chbPrintOut.Name = StringDecoder.덄뎁()
        Me.chbPrintOut.Size = New System.Drawing.Size(96, 17)
        Me.chbPrintOut.TabIndex = 3
        Me.chbPrintOut.Text = StringDecoder.덄댬()
        Me.chbPrintOut.UseVisualStyleBackColor = True
        '
        'chbActive
        '
        Me.chbActive.AutoSize = True
        Me.chbActive.Checked = True
        Me.chbActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbActive.Location = New System.Drawing.Point(227, 18)
        Me.chbActive.Name = StringDecoder.덄댭()
        Me.chbActive.Size = New System.Drawing.Size(80, 17)
        Me.chbActive.TabIndex = 2
        Me.chbActive.Text = StringDecoder.덄댚()
        Me.chbActive.UseVisualStyleBackColor = True
        '
        'gbTables
        '
        Me.gbTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbTables.Controls.Add(Me.lnkTables)
        Me.gbTables.Controls.Add(Me.dgTables)
        Me.gbTables.Location = New System.Drawing.Point(15, 11)
        Me.gbTables.Name = StringDecoder.덄던()
        Me.gbTables.Size = New System.Drawing.Size(189, 456)
        Me.gbTables.TabIndex = 0
        Me.gbTables.TabStop = False
        Me.gbTables.Text = StringDecoder.덄더()
        '
        'lnkTables
        '
        Me.lnkTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkTables.AutoSize = True
        Me.lnkTables.Location = New System.Drawing.Point(6, 434)
        Me.lnkTables.Name = StringDecoder.덄덽()
        Me.lnkTables.Size = New System.Drawing.Size(94, 13)
        Me.lnkTables.TabIndex = 1
        Me.lnkTables.TabStop = True
        Me.lnkTables.Text = StringDecoder.뎃덒()
        '
        'dgTables
        '
        Me.dgTables.AllowUserToAddRows = False
        Me.dgTables.AllowUserToDeleteRows = False
        Me.dgTables.AllowUserToResizeColumns = False
        Me.dgTables.AllowUserToResizeRows = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgTables.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgTables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgTables.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgTables.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTables.ColumnHeadersVisible = False
        Me.dgTables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTablesId, Me.colTablesName})
        Me.dgTables.Location = New System.Drawing.Point(6, 19)
        Me.dgTables.Name = StringDecoder.덄댤()
        Me.dgTables.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgTables.RowHeadersVisible = False
        Me.dgTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTables.Size = New System.Drawing.Size(177, 412)
        Me.dgTables.TabIndex = 0
        '
        'colTablesId
        '
        Me.colTablesId.DataPropertyName = StringDecoder.댺()
        Me.colTablesId.FillWeight = 20.0!
        Me.colTablesId.HeaderText = StringDecoder.덄덕()
        Me.colTablesId.Name = StringDecoder.덄댞()
        Me.colTablesId.Visible = False
        '
        'colTablesName
        '
        Me.colTablesName.DataPropertyName = StringDecoder.댱()
        Me.colTablesName.HeaderText = StringDecoder.덄댟()
        Me.colTablesName.Name = StringDecoder.뎂()
        '
        'tabTypeDefinitions
        '
        Me.tabTypeDefinitions.Controls.Add(Me.btnSaveTypeDefinitions)
        Me.tabTypeDefinitions.Controls.Add(Me.dgTypeDefinitions)
        Me.tabTypeDefinitions.Controls.Add(Me.gbTypeDefTables)
        Me.tabTypeDefinitions.Location = New System.Drawing.Point(4, 22)
        Me.tabTypeDefinitions.Name = StringDecoder.덄댮()
        Me.tabTypeDefinitions.Size = New System.Drawing.Size(911, 479)
        Me.tabTypeDefinitions.TabIndex = 2
        Me.tabTypeDefinitions.Text = StringDecoder.덺()
        Me.tabTypeDefinitions.UseVisualStyleBackColor = True
        '
        'btnSaveTypeDefinitions
        '
        Me.btnSaveTypeDefinitions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveTypeDefinitions.Location = New System.Drawing.Point(814, 437)
        Me.btnSaveTypeDefinitions.Name = StringDecoder.덄댵()
        Me.btnSaveTypeDefinitions.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveTypeDefinitions.TabIndex = 16
        Me.btnSaveTypeDefinitions.Text = StringDecoder.덄댣()
        Me.btnSaveTypeDefinitions.UseVisualStyleBackColor = True
        '
        'dgTypeDefinitions
        '
        Me.dgTypeDefinitions.AllowUserToAddRows = False
        Me.dgTypeDefinitions.AllowUserToDeleteRows = False
        Me.dgTypeDefinitions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTypeDefinitions.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTypeDefinitions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgTypeDefinitions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTypeDefinitions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTypeDefId, Me.colTypeDefCode, Me.colTypeDefName, Me.colTypeDefFlag1, Me.colTypeDefFlag2})
        Me.dgTypeDefinitions.Enabled = False
        Me.dgTypeDefinitions.Location = New System.Drawing.Point(220, 17)
        Me.dgTypeDefinitions.Name = StringDecoder.덄댎()
        Me.dgTypeDefinitions.RowHeadersVisible = False
        Me.dgTypeDefinitions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTypeDefinitions.Size = New System.Drawing.Size(675, 411)
        Me.dgTypeDefinitions.TabIndex = 10
        '
        'colTypeDefId
        '
        Me.colTypeDefId.DataPropertyName = StringDecoder.댺()
        Me.colTypeDefId.HeaderText = StringDecoder.덄덕()
        Me.colTypeDefId.Name = StringDecoder.덄덺()
        Me.colTypeDefId.Visible = False
        '
        'colTypeDefCode
        '
        Me.colTypeDefCode.DataPropertyName = StringDecoder.댞()
        Me.colTypeDefCode.FillWeight = 15.0!
        Me.colTypeDefCode.HeaderText = StringDecoder.댞()
        Me.colTypeDefCode.Name = StringDecoder.덄데()
        '
        'colTypeDefName
        '
        Me.colTypeDefName.DataPropertyName = StringDecoder.댱()
        Me.colTypeDefName.HeaderText = StringDecoder.덄댷()
        Me.colTypeDefName.Name = StringDecoder.덄덩()
        '
        'colTypeDefFlag1
        '
        Me.colTypeDefFlag1.FalseValue = StringDecoder.덄덌()
        Me.colTypeDefFlag1.FillWeight = 20.0!
        Me.colTypeDefFlag1.HeaderText = StringDecoder.덄댴()
        Me.colTypeDefFlag1.IndeterminateValue = StringDecoder.덄덂()
        Me.colTypeDefFlag1.Name = StringDecoder.덄덿()
        Me.colTypeDefFlag1.TrueValue = StringDecoder.덄댜()
        '
        'colTypeDefFlag2
        '
        Me.colTypeDefFlag2.FalseValue = StringDecoder.덄덌()
        Me.colTypeDefFlag2.FillWeight = 20.0!
        Me.colTypeDefFlag2.HeaderText = StringDecoder.덄덪()
        Me.colTypeDefFlag2.IndeterminateValue = StringDecoder.덄덂()
        Me.colTypeDefFlag2.Name = StringDecoder.덄덒()
        Me.colTypeDefFlag2.TrueValue = StringDecoder.덄댜()
        '
        'gbTypeDefTables
        '
        Me.gbTypeDefTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbTypeDefTables.Controls.Add(Me.lnkTypeDefTables)
        Me.gbTypeDefTables.Controls.Add(Me.dgTypeDefTables)
        Me.gbTypeDefTables.Location = New System.Drawing.Point(15, 11)
        Me.gbTypeDefTables.Name = StringDecoder.덄덝()
        Me.gbTypeDefTables.Size = New System.Drawing.Size(189, 456)
        Me.gbTypeDefTables.TabIndex = 1
        Me.gbTypeDefTables.TabStop = False
        Me.gbTypeDefTables.Text = StringDecoder.덄더()
        '
        'lnkTypeDefTables
        '
        Me.lnkTypeDefTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkTypeDefTables.AutoSize = True
        Me.lnkTypeDefTables.Location = New System.Drawing.Point(6, 434)
        Me.lnkTypeDefTables.Name = StringDecoder.덄댑()
        Me.lnkTypeDefTables.Size = New System.Drawing.Size(94, 13)
        Me.lnkTypeDefTables.TabIndex = 1
        Me.lnkTypeDefTables.TabStop = True
        Me.lnkTypeDefTables.Text = StringDecoder.뎃덒()
        '
        'dgTypeDefTables
        '
        Me.dgTypeDefTables.AllowUserToAddRows = False
        Me.dgTypeDefTables.AllowUserToDeleteRows = False
        Me.dgTypeDefTables.AllowUserToResizeColumns = False
        Me.dgTypeDefTables.AllowUserToResizeRows = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgTypeDefTables.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgTypeDefTables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTypeDefTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgTypeDefTables.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgTypeDefTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgTypeDefTables.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgTypeDefTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTypeDefTables.ColumnHeadersVisible = False
        Me.dgTypeDefTables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTypeDefTablesId, Me.colTypeDefTablesName})
        Me.dgTypeDefTables.Location = New System.Drawing.Point(6, 19)
        Me.dgTypeDefTables.Name = StringDecoder.덄댏()
        Me.dgTypeDefTables.RowHeadersVisible = False
        Me.dgTypeDefTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTypeDefTables.Size = New System.Drawing.Size(177, 412)
        Me.dgTypeDefTables.TabIndex = 0
        '
        'colTypeDefTablesId
        '
        Me.colTypeDefTablesId.DataPropertyName = StringDecoder.댺()
        Me.colTypeDefTablesId.FillWeight = 20.0!
        Me.colTypeDefTablesId.HeaderText = StringDecoder.덄덕()
        Me.colTypeDefTablesId.Name = StringDecoder.덄덉()
        Me.colTypeDefTablesId.Visible = False
        '
        'colTypeDefTablesName
        '
        Me.colTypeDefTablesName.DataPropertyName = StringDecoder.댱()
        Me.colTypeDefTablesName.HeaderText = StringDecoder.덄댟()
        Me.colTypeDefTablesName.Name = StringDecoder.덄댹()
        '
        'tabButtons
        '
        Me.tabButtons.Controls.Add(Me.btnSaveButtons)
        Me.tabButtons.Controls.Add(Me.dgButtons)
        Me.tabButtons.Controls.Add(Me.gbButtonsTables)
        Me.tabButtons.Location = New System.Drawing.Point(4, 22)
        Me.tabButtons.Name = StringDecoder.덄댐()
        Me.tabButtons.Size = New System.Drawing.Size(911, 479)
        Me.tabButtons.TabIndex = 5
        Me.tabButtons.Text = StringDecoder.덄덮()
        Me.tabButtons.UseVisualStyleBackColor = True
        '
        'btnSaveButtons
        '
        Me.btnSaveButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveButtons.Location = New System.Drawing.Point(814, 437)
        Me.btnSaveButtons.Name = StringDecoder.덄덲()
        Me.btnSaveButtons.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveButtons.TabIndex = 17
        Me.btnSaveButtons.Text = StringDecoder.덄댣()
        Me.btnSaveButtons.UseVisualStyleBackColor = True
        '
        'dgButtons
        '
        Me.dgButtons.AllowUserToAddRows = False
        Me.dgButtons.AllowUserToDeleteRows = False
        Me.dgButtons.AllowUserToResizeRows = False
        Me.dgButtons.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgButtons.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgButtons.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgButtons.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgButtons.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colButtonsId, Me.colButtonsCode, Me.colButtonsName, Me.colButtonsFlag1, Me.colButtonsFlag2})
        Me.dgButtons.Enabled = False
        Me.dgButtons.Location = New System.Drawing.Point(220, 17)
        Me.dgButtons.Name = StringDecoder.덄덐()
        Me.dgButtons.RowHeadersVisible = False
        Me.dgButtons.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgButtons.Size = New System.Drawing.Size(675, 411)
        Me.dgButtons.TabIndex = 12
        '
        'colButtonsId
        '
        Me.colButtonsId.DataPropertyName = StringDecoder.댺()
        Me.colButtonsId.HeaderText = StringDecoder.덄덕()
        Me.colButtonsId.Name = StringDecoder.덄댛()
        Me.colButtonsId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colButtonsId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colButtonsId.Visible = False
        '
        'colButtonsCode
        '
        Me.colButtonsCode.DataPropertyName = StringDecoder.댞()
        Me.colButtonsCode.FillWeight = 30.0!
        Me.colButtonsCode.HeaderText = StringDecoder.댞()
        Me.colButtonsCode.Name = StringDecoder.덄덧()
        '
        'colButtonsName
        '
        Me.colButtonsName.DataPropertyName = StringDecoder.댱()
        Me.colButtonsName.HeaderText = StringDecoder.댱()
        Me.colButtonsName.Name = StringDecoder.덄덑()
        Me.colButtonsName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colButtonsName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colButtonsFlag1
        '
        Me.colButtonsFlag1.FalseValue = StringDecoder.덄덌()
        Me.colButtonsFlag1.FillWeight = 20.0!
        Me.colButtonsFlag1.HeaderText = StringDecoder.덄댴()
        Me.colButtonsFlag1.IndeterminateValue = StringDecoder.덄덂()
        Me.colButtonsFlag1.Name = StringDecoder.덄덈()
        Me.colButtonsFlag1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colButtonsFlag1.TrueValue = StringDecoder.덄댜()
        '
        'colButtonsFlag2
        '
        Me.colButtonsFlag2.FalseValue = StringDecoder.덄덌()
        Me.colButtonsFlag2.FillWeight = 20.0!
        Me.colButtonsFlag2.HeaderText = StringDecoder.덄댗()
        Me.colButtonsFlag2.IndeterminateValue = StringDecoder.덄덂()
        Me.colButtonsFlag2.Name = StringDecoder.덄덥()
        Me.colButtonsFlag2.TrueValue = StringDecoder.덄댜()
        '
        'gbButtonsTables
        '
        Me.gbButtonsTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbButtonsTables.Controls.Add(Me.lnkButtonsTables)
        Me.gbButtonsTables.Controls.Add(Me.dgButtonsTables)
        Me.gbButtonsTables.Location = New System.Drawing.Point(15, 11)
        Me.gbButtonsTables.Name = StringDecoder.덄덨()
        Me.gbButtonsTables.Size = New System.Drawing.Size(189, 456)
        Me.gbButtonsTables.TabIndex = 11
        Me.gbButtonsTables.TabStop = False
        Me.gbButtonsTables.Text = StringDecoder.덄더()
        '
        'lnkButtonsTables
        '
        Me.lnkButtonsTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkButtonsTables.AutoSize = True
        Me.lnkButtonsTables.Location = New System.Drawing.Point(6, 434)
        Me.lnkButtonsTables.Name = StringDecoder.덄덓()
        Me.lnkButtonsTables.Size = New System.Drawing.Size(94, 13)
        Me.lnkButtonsTables.TabIndex = 1
        Me.lnkButtonsTables.TabStop = True
        Me.lnkButtonsTables.Text = StringDecoder.뎃덒()
        '
        'dgButtonsTables
        '
        Me.dgButtonsTables.AllowUserToAddRows = False
        Me.dgButtonsTables.AllowUserToDeleteRows = False
        Me.dgButtonsTables.AllowUserToResizeColumns = False
        Me.dgButtonsTables.AllowUserToResizeRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgButtonsTables.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgButtonsTables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgButtonsTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgButtonsTables.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgButtonsTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgButtonsTables.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgButtonsTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgButtonsTables.ColumnHeadersVisible = False
        Me.dgButtonsTables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colButtonsTablesId, Me.colButtonsTablesName})
        Me.dgButtonsTables.Location = New System.Drawing.Point(6, 19)
        Me.dgButtonsTables.Name = StringDecoder.덄덶()
        Me.dgButtonsTables.RowHeadersVisible = False
        Me.dgButtonsTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgButtonsTables.Size = New System.Drawing.Size(177, 412)
        Me.dgButtonsTables.TabIndex = 0
        '
        'colButtonsTablesId
        '
        Me.colButtonsTablesId.DataPropertyName = StringDecoder.댺()
        Me.colButtonsTablesId.FillWeight = 20.0!
        Me.colButtonsTablesId.HeaderText = StringDecoder.덄덕()
        Me.colButtonsTablesId.Name = StringDecoder.덄덏()
        Me.colButtonsTablesId.Visible = False
        '
        'colButtonsTablesName
        '
        Me.colButtonsTablesName.DataPropertyName = StringDecoder.댱()
        Me.colButtonsTablesName.HeaderText = StringDecoder.덄댟()
        Me.colButtonsTablesName.Name = StringDecoder.덄덠()
        '
        'tabOperators
        '
        Me.tabOperators.Controls.Add(Me.btnAddOp)
        Me.tabOperators.Controls.Add(Me.cmbType)
        Me.tabOperators.Controls.Add(Me.lblType)
        Me.tabOperators.Controls.Add(Me.txtAutoSearchOperators)
        Me.tabOperators.Controls.Add(Me.lblSearchOperators)
        Me.tabOperators.Controls.Add(Me.chbOpRight)
        Me.tabOperators.Controls.Add(Me.chbOpSupport)
        Me.tabOperators.Controls.Add(Me.chbOpTables)
        Me.tabOperators.Controls.Add(Me.chbOpKelner)
        Me.tabOperators.Controls.Add(Me.chbOpSuperAdmin)
        Me.tabOperators.Controls.Add(Me.chbOpTypeDefinitions)
        Me.tabOperators.Controls.Add(Me.chbOpOther)
        Me.tabOperators.Controls.Add(Me.btnSaveOperators)
        Me.tabOperators.Controls.Add(Me.dgOperators)
        Me.tabOperators.Controls.Add(Me.gbOpTables)
        Me.tabOperators.Location = New System.Drawing.Point(4, 22)
        Me.tabOperators.Name = StringDecoder.덄덛()
        Me.tabOperators.Size = New System.Drawing.Size(911, 479)
        Me.tabOperators.TabIndex = 3
        Me.tabOperators.Text = StringDecoder.댴()
        Me.tabOperators.UseVisualStyleBackColor = True
        '
        'btnAddOp
        '
        Me.btnAddOp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddOp.Location = New System.Drawing.Point(220, 440)
        Me.btnAddOp.Name = StringDecoder.덄덙()
        Me.btnAddOp.Size = New System.Drawing.Size(123, 23)
        Me.btnAddOp.TabIndex = 35
        Me.btnAddOp.Text = StringDecoder.덢덫()
        Me.btnAddOp.UseVisualStyleBackColor = True
        '
        'cmbType
        '
        Me.cmbType.AutoCompleteCustomSource.AddRange(New String() {StringDecoder.댙덽(), StringDecoder.덢댙(), StringDecoder.덢뎃(), StringDecoder.덢덄(), StringDecoder.덢덢()})
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {StringDecoder.덢댍(), StringDecoder.덢덤(), StringDecoder.덢뎃(), StringDecoder.덢덄(), StringDecoder.덢덢(), StringDecoder.덢댋()})
        Me.cmbType.Location = New System.Drawing.Point(710, 43)
        Me.cmbType.Name = StringDecoder.덢덬()
        Me.cmbType.Size = New System.Drawing.Size(185, 21)
        Me.cmbType.TabIndex = 34
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(629, 46)
        Me.lblType.Name = StringDecoder.덢댼()
        Me.lblType.Size = New System.Drawing.Size(75, 13)
        Me.lblType.TabIndex = 33
        Me.lblType.Text = StringDecoder.덢덾()
        '
        'txtAutoSearchOperators
        '
        Me.txtAutoSearchOperators.Location = New System.Drawing.Point(246, 43)
        Me.txtAutoSearchOperators.Name = StringDecoder.덢덻()
        Me.txtAutoSearchOperators.Size = New System.Drawing.Size(377, 20)
        Me.txtAutoSearchOperators.TabIndex = 32
        '
        'lblSearchOperators
        '
        Me.lblSearchOperators.AutoSize = True
        Me.lblSearchOperators.Location = New System.Drawing.Point(217, 46)
        Me.lblSearchOperators.Name = StringDecoder.덢덟()
        Me.lblSearchOperators.Size = New System.Drawing.Size(23, 13)
        Me.lblSearchOperators.TabIndex = 31
        Me.lblSearchOperators.Text = StringDecoder.덄덅()
        '
        'chbOpRight
        '
        Me.chbOpRight.AutoSize = True
        Me.chbOpRight.Checked = True
        Me.chbOpRight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpRight.Location = New System.Drawing.Point(795, 18)
        Me.chbOpRight.Name = StringDecoder.덢덞()
        Me.chbOpRight.Size = New System.Drawing.Size(57, 17)
        Me.chbOpRight.TabIndex = 30
        Me.chbOpRight.Text = StringDecoder.덢덳()
        Me.chbOpRight.UseVisualStyleBackColor = True
        '
        'chbOpSupport
        '
        Me.chbOpSupport.AutoSize = True
        Me.chbOpSupport.Checked = True
        Me.chbOpSupport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpSupport.Location = New System.Drawing.Point(687, 18)
        Me.chbOpSupport.Name = StringDecoder.덢델()
        Me.chbOpSupport.Size = New System.Drawing.Size(102, 17)
        Me.chbOpSupport.TabIndex = 29
        Me.chbOpSupport.Text = StringDecoder.덢덼()
        Me.chbOpSupport.UseVisualStyleBackColor = True
        '
        'chbOpTables
        '
        Me.chbOpTables.AutoSize = True
        Me.chbOpTables.Checked = True
        Me.chbOpTables.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpTables.Location = New System.Drawing.Point(604, 18)
        Me.chbOpTables.Name = StringDecoder.덢덜()
        Me.chbOpTables.Size = New System.Drawing.Size(77, 17)
        Me.chbOpTables.TabIndex = 28
        Me.chbOpTables.Text = StringDecoder.덢댻()
        Me.chbOpTables.UseVisualStyleBackColor = True
        '
        'chbOpKelner
        '
        Me.chbOpKelner.AutoSize = True
        Me.chbOpKelner.Checked = True
        Me.chbOpKelner.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpKelner.Location = New System.Drawing.Point(534, 18)
        Me.chbOpKelner.Name = StringDecoder.덢덗()
        Me.chbOpKelner.Size = New System.Drawing.Size(64, 17)
        Me.chbOpKelner.TabIndex = 27
        Me.chbOpKelner.Text = StringDecoder.덢뎆()
        Me.chbOpKelner.UseVisualStyleBackColor = True
        '
        'chbOpSuperAdmin
        '
        Me.chbOpSuperAdmin.AutoSize = True
        Me.chbOpSuperAdmin.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.chbOpSuperAdmin.Checked = True
        Me.chbOpSuperAdmin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpSuperAdmin.Location = New System.Drawing.Point(409, 18)
        Me.chbOpSuperAdmin.Name = StringDecoder.덢댣()
        Me.chbOpSuperAdmin.Size = New System.Drawing.Size(119, 17)
        Me.chbOpSuperAdmin.TabIndex = 26
        Me.chbOpSuperAdmin.Text = StringDecoder.덢댔()
        Me.chbOpSuperAdmin.UseVisualStyleBackColor = False
        '
        'chbOpTypeDefinitions
        '
        Me.chbOpTypeDefinitions.AutoSize = True
        Me.chbOpTypeDefinitions.Checked = True
        Me.chbOpTypeDefinitions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpTypeDefinitions.Location = New System.Drawing.Point(288, 18)
        Me.chbOpTypeDefinitions.Name = StringDecoder.덢댱()
        Me.chbOpTypeDefinitions.Size = New System.Drawing.Size(111, 17)
        Me.chbOpTypeDefinitions.TabIndex = 25
        Me.chbOpTypeDefinitions.Text = StringDecoder.덢뎂()
        Me.chbOpTypeDefinitions.UseVisualStyleBackColor = True
        '
        'chbOpOther
        '
        Me.chbOpOther.AutoSize = True
        Me.chbOpOther.Checked = True
        Me.chbOpOther.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOpOther.Location = New System.Drawing.Point(220, 18)
        Me.chbOpOther.Name = StringDecoder.덢뎅()
        Me.chbOpOther.Size = New System.Drawing.Size(62, 17)
        Me.chbOpOther.TabIndex = 24
        Me.chbOpOther.Text = StringDecoder.덢덣()
        Me.chbOpOther.UseVisualStyleBackColor = True
        '
        'btnSaveOperators
        '
        Me.btnSaveOperators.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveOperators.Location = New System.Drawing.Point(814, 437)
        Me.btnSaveOperators.Name = StringDecoder.덢댝()
        Me.btnSaveOperators.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveOperators.TabIndex = 17
        Me.btnSaveOperators.Text = StringDecoder.덄댣()
        Me.btnSaveOperators.UseVisualStyleBackColor = True
        '
        'dgOperators
        '
        Me.dgOperators.AllowUserToAddRows = False
        Me.dgOperators.AllowUserToDeleteRows = False
        Me.dgOperators.AllowUserToResizeRows = False
        Me.dgOperators.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgOperators.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgOperators.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgOperators.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOperators.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOpSelect, Me.colOpId, Me.colOpName, Me.colOpLastSeen, Me.colOpActive, Me.colOpDesign, Me.colOpConfirm, Me.colOpOther, Me.colOpComp, Me.colOpManu, Me.colOpMi})
        Me.dgOperators.Enabled = False
        Me.dgOperators.Location = New System.Drawing.Point(220, 69)
        Me.dgOperators.Name = StringDecoder.덢댲()
        Me.dgOperators.RowHeadersVisible = False
        Me.dgOperators.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOperators.Size = New System.Drawing.Size(675, 359)
        Me.dgOperators.TabIndex = 12
        '
        'colOpSelect
        '
        Me.colOpSelect.FalseValue = StringDecoder.덄덌()
        Me.colOpSelect.FillWeight = 5.0!
        Me.colOpSelect.HeaderText = StringDecoder.댙()
        Me.colOpSelect.IndeterminateValue = StringDecoder.덄덂()
        Me.colOpSelect.Name = StringDecoder.덢덆()
        Me.colOpSelect.TrueValue = StringDecoder.덄댜()
        '
        'colOpId
        '
        Me.colOpId.DataPropertyName = StringDecoder.댺()
        Me.colOpId.FillWeight = 8.0!
        Me.colOpId.HeaderText = StringDecoder.덄덕()
        Me.colOpId.Name = StringDecoder.덢댳()
        Me.colOpId.Visible = False
        '
        'colOpName
        '
        Me.colOpName.DataPropertyName = StringDecoder.댱()
        Me.colOpName.FillWeight = 40.0!
        Me.colOpName.HeaderText = StringDecoder.댱()
        Me.colOpName.Name = StringDecoder.덢뎄()
        '
        'colOpLastSeen
        '
        Me.colOpLastSeen.DataPropertyName = StringDecoder.댙뎇()
        Me.colOpLastSeen.FillWeight = 20.0!
        Me.colOpLastSeen.HeaderText = StringDecoder.댙뎇()
        Me.colOpLastSeen.Name = StringDecoder.덢댌()
        '
        'colOpActive
        '
        Me.colOpActive.DataPropertyName = StringDecoder.댙덟()
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpActive.DefaultCellStyle = DataGridViewCellStyle15
        Me.colOpActive.FillWeight = 7.0!
        Me.colOpActive.HeaderText = StringDecoder.덄덎()
        Me.colOpActive.Name = StringDecoder.덢덊()
        Me.colOpActive.ToolTipText = StringDecoder.덄댚()
        '
        'colOpDesign
        '
        Me.colOpDesign.DataPropertyName = StringDecoder.댙덞()
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpDesign.DefaultCellStyle = DataGridViewCellStyle16
        Me.colOpDesign.FillWeight = 7.0!
        Me.colOpDesign.HeaderText = StringDecoder.덢뎇()
        Me.colOpDesign.Name = StringDecoder.덢댽()
        Me.colOpDesign.ToolTipText = StringDecoder.덢덯()
        '
        'colOpConfirm
        '
        Me.colOpConfirm.DataPropertyName = StringDecoder.댙덳()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpConfirm.DefaultCellStyle = DataGridViewCellStyle17
        Me.colOpConfirm.FillWeight = 7.0!
        Me.colOpConfirm.HeaderText = StringDecoder.덢덀()
        Me.colOpConfirm.Name = StringDecoder.덢댘()
        Me.colOpConfirm.ToolTipText = StringDecoder.덢덃()
        '
        'colOpOther
        '
        Me.colOpOther.DataPropertyName = StringDecoder.덢덌()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpOther.DefaultCellStyle = DataGridViewCellStyle18
        Me.colOpOther.FillWeight = 7.0!
        Me.colOpOther.HeaderText = StringDecoder.덄댯()
        Me.colOpOther.Name = StringDecoder.덢덂()
        Me.colOpOther.ToolTipText = StringDecoder.덄덭()
        '
        'colOpComp
        '
        Me.colOpComp.DataPropertyName = StringDecoder.댙델()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpComp.DefaultCellStyle = DataGridViewCellStyle19
        Me.colOpComp.FillWeight = 7.0!
        Me.colOpComp.HeaderText = StringDecoder.덄덡()
        Me.colOpComp.Name = StringDecoder.덢댰()
        Me.colOpComp.ToolTipText = StringDecoder.덄덖()
        '
        'colOpManu
        '
        Me.colOpManu.DataPropertyName = StringDecoder.댙덜()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpManu.DefaultCellStyle = DataGridViewCellStyle20
        Me.colOpManu.FillWeight = 7.0!
        Me.colOpManu.HeaderText = StringDecoder.덄덁()
        Me.colOpManu.Name = StringDecoder.덢댜()
        Me.colOpManu.ToolTipText = StringDecoder.덄댓()
        '
        'colOpMi
        '
        Me.colOpMi.DataPropertyName = StringDecoder.댙댻()
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colOpMi.DefaultCellStyle = DataGridViewCellStyle21
        Me.colOpMi.FillWeight = 7.0!
        Me.colOpMi.HeaderText = StringDecoder.덄댧()
        Me.colOpMi.Name = StringDecoder.덢댉()
        Me.colOpMi.ToolTipText = StringDecoder.덄덴()
        '
        'gbOpTables
        '
        Me.gbOpTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbOpTables.Controls.Add(Me.lnkOpTables)
        Me.gbOpTables.Controls.Add(Me.dgOpTables)
        Me.gbOpTables.Location = New System.Drawing.Point(15, 11)
        Me.gbOpTables.Name = StringDecoder.덢댊()
        Me.gbOpTables.Size = New System.Drawing.Size(189, 456)
        Me.gbOpTables.TabIndex = 11
        Me.gbOpTables.TabStop = False
        Me.gbOpTables.Text = StringDecoder.덄더()
        '
        'lnkOpTables
        '
        Me.lnkOpTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkOpTables.AutoSize = True
        Me.lnkOpTables.Location = New System.Drawing.Point(6, 434)
        Me.lnkOpTables.Name = StringDecoder.덢댶()
        Me.lnkOpTables.Size = New System.Drawing.Size(94, 13)
        Me.lnkOpTables.TabIndex = 1
        Me.lnkOpTables.TabStop = True
        Me.lnkOpTables.Text = StringDecoder.뎃덒()
        '
        'dgOpTables
        '
        Me.dgOpTables.AllowUserToAddRows = False
        Me.dgOpTables.AllowUserToDeleteRows = False
        Me.dgOpTables.AllowUserToResizeColumns = False
        Me.dgOpTables.AllowUserToResizeRows = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgOpTables.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgOpTables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgOpTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgOpTables.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgOpTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgOpTables.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgOpTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgOpTables.ColumnHeadersVisible = False
        Me.dgOpTables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colOpTablesId, Me.colOpTablesName})
        Me.dgOpTables.Location = New System.Drawing.Point(6, 19)
        Me.dgOpTables.Name = StringDecoder.덢댨()
        Me.dgOpTables.RowHeadersVisible = False
        Me.dgOpTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgOpTables.Size = New System.Drawing.Size(177, 412)
        Me.dgOpTables.TabIndex = 0
        '
        'colOpTablesId
        '
        Me.colOpTablesId.DataPropertyName = StringDecoder.댺()
        Me.colOpTablesId.FillWeight = 20.0!
        Me.colOpTablesId.HeaderText = StringDecoder.덄덕()
        Me.colOpTablesId.Name = StringDecoder.덢덎()
        Me.colOpTablesId.Visible = False
        '
        'colOpTablesName
        '
        Me.colOpTablesName.DataPropertyName = StringDecoder.댱()
        Me.colOpTablesName.HeaderText = StringDecoder.덄댟()
        Me.colOpTablesName.Name = StringDecoder.덢뎀()
        '
        'tabWorkingHours
        '
        Me.tabWorkingHours.Controls.Add(Me.txtAutoSearchWorkingHours)
        Me.tabWorkingHours.Controls.Add(Me.lblSearchWorkingHours)
        Me.tabWorkingHours.Controls.Add(Me.chbWhToday)
        Me.tabWorkingHours.Controls.Add(Me.chbWhRight)
        Me.tabWorkingHours.Controls.Add(Me.chbWhSupport)
        Me.tabWorkingHours.Controls.Add(Me.chbWhTables)
        Me.tabWorkingHours.Controls.Add(Me.chbWhKelner)
        Me.tabWorkingHours.Controls.Add(Me.chbWhSuperAdmin)
        Me.tabWorkingHours.Controls.Add(Me.chbWhTypeDefinitions)
        Me.tabWorkingHours.Controls.Add(Me.chbWhOther)
        Me.tabWorkingHours.Controls.Add(Me.btnSaveWorkingHours)
        Me.tabWorkingHours.Controls.Add(Me.dgWorkingHours)
        Me.tabWorkingHours.Controls.Add(Me.gbWhTables)
        Me.tabWorkingHours.Location = New System.Drawing.Point(4, 22)
        Me.tabWorkingHours.Name = StringDecoder.덢댚()
        Me.tabWorkingHours.Size = New System.Drawing.Size(911, 479)
        Me.tabWorkingHours.TabIndex = 4
        Me.tabWorkingHours.Text = StringDecoder.덪()
        Me.tabWorkingHours.UseVisualStyleBackColor = True
        '
        'txtAutoSearchWorkingHours
        '
        Me.txtAutoSearchWorkingHours.Location = New System.Drawing.Point(246, 43)
        Me.txtAutoSearchWorkingHours.Name = StringDecoder.덢댕()
        Me.txtAutoSearchWorkingHours.Size = New System.Drawing.Size(649, 20)
        Me.txtAutoSearchWorkingHours.TabIndex = 34
        '
        'lblSearchWorkingHours
        '
        Me.lblSearchWorkingHours.AutoSize = True
        Me.lblSearchWorkingHours.Location = New System.Drawing.Point(217, 46)
        Me.lblSearchWorkingHours.Name = StringDecoder.덢덚()
        Me.lblSearchWorkingHours.Size = New System.Drawing.Size(23, 13)
        Me.lblSearchWorkingHours.TabIndex = 33
        Me.lblSearchWorkingHours.Text = StringDecoder.덄덅()
        '
        'chbWhToday
        '
        Me.chbWhToday.AutoSize = True
        Me.chbWhToday.Checked = True
        Me.chbWhToday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhToday.Location = New System.Drawing.Point(832, 18)
        Me.chbWhToday.Name = StringDecoder.덢댬()
        Me.chbWhToday.Size = New System.Drawing.Size(60, 17)
        Me.chbWhToday.TabIndex = 24
        Me.chbWhToday.Text = StringDecoder.덢댯()
        Me.chbWhToday.UseVisualStyleBackColor = True
        '
        'chbWhRight
        '
        Me.chbWhRight.AutoSize = True
        Me.chbWhRight.Checked = True
        Me.chbWhRight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhRight.Location = New System.Drawing.Point(773, 18)
        Me.chbWhRight.Name = StringDecoder.덢댪()
        Me.chbWhRight.Size = New System.Drawing.Size(57, 17)
        Me.chbWhRight.TabIndex = 23
        Me.chbWhRight.Text = StringDecoder.덢덳()
        Me.chbWhRight.UseVisualStyleBackColor = True
        '
        'chbWhSupport
        '
        Me.chbWhSupport.AutoSize = True
        Me.chbWhSupport.Checked = True
        Me.chbWhSupport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhSupport.Location = New System.Drawing.Point(668, 18)
        Me.chbWhSupport.Name = StringDecoder.덢덭()
        Me.chbWhSupport.Size = New System.Drawing.Size(102, 17)
        Me.chbWhSupport.TabIndex = 22
        Me.chbWhSupport.Text = StringDecoder.덢덼()
        Me.chbWhSupport.UseVisualStyleBackColor = True
        '
        'chbWhTables
        '
        Me.chbWhTables.AutoSize = True
        Me.chbWhTables.Checked = True
        Me.chbWhTables.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhTables.Location = New System.Drawing.Point(588, 18)
        Me.chbWhTables.Name = StringDecoder.덢덡()
        Me.chbWhTables.Size = New System.Drawing.Size(77, 17)
        Me.chbWhTables.TabIndex = 21
        Me.chbWhTables.Text = StringDecoder.덢댻()
        Me.chbWhTables.UseVisualStyleBackColor = True
        '
        'chbWhKelner
        '
        Me.chbWhKelner.AutoSize = True
        Me.chbWhKelner.Checked = True
        Me.chbWhKelner.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhKelner.Location = New System.Drawing.Point(521, 18)
        Me.chbWhKelner.Name = StringDecoder.덢덱()
        Me.chbWhKelner.Size = New System.Drawing.Size(64, 17)
        Me.chbWhKelner.TabIndex = 20
        Me.chbWhKelner.Text = StringDecoder.덢뎆()
        Me.chbWhKelner.UseVisualStyleBackColor = True
        '
        'chbWhSuperAdmin
        '
        Me.chbWhSuperAdmin.AutoSize = True
        Me.chbWhSuperAdmin.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.chbWhSuperAdmin.Checked = True
        Me.chbWhSuperAdmin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhSuperAdmin.Location = New System.Drawing.Point(399, 18)
        Me.chbWhSuperAdmin.Name = StringDecoder.덢덖()
        Me.chbWhSuperAdmin.Size = New System.Drawing.Size(119, 17)
        Me.chbWhSuperAdmin.TabIndex = 19
        Me.chbWhSuperAdmin.Text = StringDecoder.덢댔()
        Me.chbWhSuperAdmin.UseVisualStyleBackColor = False
        '
        'chbWhTypeDefinitions
        '
        Me.chbWhTypeDefinitions.AutoSize = True
        Me.chbWhTypeDefinitions.Checked = True
        Me.chbWhTypeDefinitions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhTypeDefinitions.Location = New System.Drawing.Point(285, 18)
        Me.chbWhTypeDefinitions.Name = StringDecoder.덢덁()
        Me.chbWhTypeDefinitions.Size = New System.Drawing.Size(111, 17)
        Me.chbWhTypeDefinitions.TabIndex = 18
        Me.chbWhTypeDefinitions.Text = StringDecoder.덢뎂()
        Me.chbWhTypeDefinitions.UseVisualStyleBackColor = True
        '
        'chbWhOther
        '
        Me.chbWhOther.AutoSize = True
        Me.chbWhOther.Checked = True
        Me.chbWhOther.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbWhOther.Location = New System.Drawing.Point(220, 18)
        Me.chbWhOther.Name = StringDecoder.덢댢()
        Me.chbWhOther.Size = New System.Drawing.Size(62, 17)
        Me.chbWhOther.TabIndex = 17
        Me.chbWhOther.Text = StringDecoder.덢덣()
        Me.chbWhOther.UseVisualStyleBackColor = True
        '
        'btnSaveWorkingHours
        '
        Me.btnSaveWorkingHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveWorkingHours.Location = New System.Drawing.Point(814, 437)
        Me.btnSaveWorkingHours.Name = StringDecoder.덢댓()
        Me.btnSaveWorkingHours.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveWorkingHours.TabIndex = 16
        Me.btnSaveWorkingHours.Text = StringDecoder.덄댣()
        Me.btnSaveWorkingHours.UseVisualStyleBackColor = True
        '
        'dgWorkingHours
        '
        Me.dgWorkingHours.AllowUserToAddRows = False
        Me.dgWorkingHours.AllowUserToDeleteRows = False
        Me.dgWorkingHours.AllowUserToResizeRows = False
        Me.dgWorkingHours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgWorkingHours.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgWorkingHours.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgWorkingHours.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgWorkingHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colWhSelect, Me.colWhId, Me.colWhName, Me.colWhActive, Me.colWhDesign, Me.colWhConfirm, Me.colWhComp, Me.colWhManu, Me.colWhOther, Me.colWhMi, Me.colWhD})
        Me.dgWorkingHours.Enabled = False
        Me.dgWorkingHours.Location = New System.Drawing.Point(220, 69)
        Me.dgWorkingHours.Name = StringDecoder.덢댧()
        Me.dgWorkingHours.RowHeadersVisible = False
        Me.dgWorkingHours.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgWorkingHours.Size = New System.Drawing.Size(675, 359)
        Me.dgWorkingHours.TabIndex = 12
        '
        'colWhSelect
        '
        Me.colWhSelect.FalseValue = StringDecoder.덄덌()
        Me.colWhSelect.FillWeight = 7.0!
        Me.colWhSelect.HeaderText = StringDecoder.댙()
        Me.colWhSelect.IndeterminateValue = StringDecoder.덄덂()
        Me.colWhSelect.Name = StringDecoder.덢댡()
        Me.colWhSelect.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colWhSelect.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colWhSelect.TrueValue = StringDecoder.덄댜()
        '
        'colWhId
        '
        Me.colWhId.DataPropertyName = StringDecoder.댺()
        Me.colWhId.HeaderText = StringDecoder.댺()
        Me.colWhId.Name = StringDecoder.덢덴()
        Me.colWhId.Visible = False
        '
        'colWhName
        '
        Me.colWhName.DataPropertyName = StringDecoder.댱()
        Me.colWhName.FillWeight = 80.0!
        Me.colWhName.HeaderText = StringDecoder.댱()
        Me.colWhName.Name = StringDecoder.덢덦()
        '
        'colWhActive
        '
        Me.colWhActive.DataPropertyName = StringDecoder.댙덟()
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhActive.DefaultCellStyle = DataGridViewCellStyle24
        Me.colWhActive.FillWeight = 10.0!
        Me.colWhActive.HeaderText = StringDecoder.덄덎()
        Me.colWhActive.Name = StringDecoder.덢덹()
        Me.colWhActive.ToolTipText = StringDecoder.덄댚()
        '
        'colWhDesign
        '
        Me.colWhDesign.DataPropertyName = StringDecoder.댙덞()
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhDesign.DefaultCellStyle = DataGridViewCellStyle25
        Me.colWhDesign.FillWeight = 10.0!
        Me.colWhDesign.HeaderText = StringDecoder.덢뎇()
        Me.colWhDesign.Name = StringDecoder.덢댩()
        Me.colWhDesign.ToolTipText = StringDecoder.덢덯()
        '
        'colWhConfirm
        '
        Me.colWhConfirm.DataPropertyName = StringDecoder.댙덳()
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhConfirm.DefaultCellStyle = DataGridViewCellStyle26
        Me.colWhConfirm.FillWeight = 10.0!
        Me.colWhConfirm.HeaderText = StringDecoder.덢덀()
        Me.colWhConfirm.Name = StringDecoder.덢덋()
        Me.colWhConfirm.ToolTipText = StringDecoder.덢덃()
        '
        'colWhComp
        '
        Me.colWhComp.DataPropertyName = StringDecoder.댙델()
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhComp.DefaultCellStyle = DataGridViewCellStyle27
        Me.colWhComp.FillWeight = 10.0!
        Me.colWhComp.HeaderText = StringDecoder.덄덡()
        Me.colWhComp.Name = StringDecoder.덢댿()
        Me.colWhComp.ToolTipText = StringDecoder.덄덖()
        '
        'colWhManu
        '
        Me.colWhManu.DataPropertyName = StringDecoder.댙덜()
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhManu.DefaultCellStyle = DataGridViewCellStyle28
        Me.colWhManu.FillWeight = 10.0!
        Me.colWhManu.HeaderText = StringDecoder.덄덁()
        Me.colWhManu.Name = StringDecoder.덢덍()
        Me.colWhManu.ToolTipText = StringDecoder.덄댓()
        '
        'colWhOther
        '
        Me.colWhOther.DataPropertyName = StringDecoder.댙덼()
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhOther.DefaultCellStyle = DataGridViewCellStyle29
        Me.colWhOther.FillWeight = 10.0!
        Me.colWhOther.HeaderText = StringDecoder.덄댯()
        Me.colWhOther.Name = StringDecoder.덢덅()
        Me.colWhOther.ToolTipText = StringDecoder.덄덭()
        '
        'colWhMi
        '
        Me.colWhMi.DataPropertyName = StringDecoder.댙댻()
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.colWhMi.DefaultCellStyle = DataGridViewCellStyle30
        Me.colWhMi.FillWeight = 10.0!
        Me.colWhMi.HeaderText = StringDecoder.덄댧()
        Me.colWhMi.Name = StringDecoder.덢덵()
        '
        'colWhD
        '
        Me.colWhD.DataPropertyName = StringDecoder.댙덗()
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.Font = New System.Drawing.Font(StringDecoder.덼(), 20.25!)
        Me.colWhD.DefaultCellStyle = DataGridViewCellStyle31
        Me.colWhD.FillWeight = 10.0!
        Me.colWhD.HeaderText = StringDecoder.덄덦()
        Me.colWhD.Name = StringDecoder.덢댥()
        Me.colWhD.ToolTipText = StringDecoder.덄댩()
        '
        'gbWhTables
        '
        Me.gbWhTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbWhTables.Controls.Add(Me.lnkWhTables)
        Me.gbWhTables.Controls.Add(Me.dgWhTables)
        Me.gbWhTables.Location = New System.Drawing.Point(15, 11)
        Me.gbWhTables.Name = StringDecoder.덢댸()
        Me.gbWhTables.Size = New System.Drawing.Size(189, 456)
        Me.gbWhTables.TabIndex = 11
        Me.gbWhTables.TabStop = False
        Me.gbWhTables.Text = StringDecoder.덄더()
        '
        'lnkWhTables
        '
        Me.lnkWhTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkWhTables.AutoSize = True
        Me.lnkWhTables.Location = New System.Drawing.Point(6, 434)
        Me.lnkWhTables.Name = StringDecoder.덢댒()
        Me.lnkWhTables.Size = New System.Drawing.Size(94, 13)
        Me.lnkWhTables.TabIndex = 1
        Me.lnkWhTables.TabStop = True
        Me.lnkWhTables.Text = StringDecoder.뎃덒()
        '
        'dgWhTables
        '
        Me.dgWhTables.AllowUserToAddRows = False
        Me.dgWhTables.AllowUserToDeleteRows = False
        Me.dgWhTables.AllowUserToResizeColumns = False
        Me.dgWhTables.AllowUserToResizeRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgWhTables.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        Me.dgWhTables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgWhTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgWhTables.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgWhTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgWhTables.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgWhTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgWhTables.ColumnHeadersVisible = False
        Me.dgWhTables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colWhTablesId, Me.colWhTablesName})
        Me.dgWhTables.Location = New System.Drawing.Point(6, 19)
        Me.dgWhTables.Name = StringDecoder.덢댠()
        Me.dgWhTables.RowHeadersVisible = False
        Me.dgWhTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgWhTables.Size = New System.Drawing.Size(177, 412)
        Me.dgWhTables.TabIndex = 0
        '
        'colWhTablesId
        '
        Me.colWhTablesId.DataPropertyName = StringDecoder.댺()
        Me.colWhTablesId.FillWeight = 20.0!
        Me.colWhTablesId.HeaderText = StringDecoder.덄덕()
        Me.colWhTablesId.Name = StringDecoder.덢댺()
        Me.colWhTablesId.Visible = False
        '
        'colWhTablesName
        '
        Me.colWhTablesName.DataPropertyName = StringDecoder.댱()
        Me.colWhTablesName.HeaderText = StringDecoder.덄댟()
        Me.colWhTablesName.Name = StringDecoder.덢댫()
        '
        'tabTables
        '
        Me.tabTables.Controls.Add(Me.txtSearchTables)
        Me.tabTables.Controls.Add(Me.lblSearchTables)
        Me.tabTables.Controls.Add(Me.btnSaveTables)
        Me.tabTables.Controls.Add(Me.dgTableList)
        Me.tabTables.Controls.Add(Me.gbTableGroups)
        Me.tabTables.Location = New System.Drawing.Point(4, 22)
        Me.tabTables.Name = StringDecoder.덢뎈()
        Me.tabTables.Size = New System.Drawing.Size(911, 479)
        Me.tabTables.TabIndex = 6
        Me.tabTables.Text = StringDecoder.덢덇()
        Me.tabTables.UseVisualStyleBackColor = True
        '
        'txtSearchTables
        '
        Me.txtSearchTables.Location = New System.Drawing.Point(246, 16)
        Me.txtSearchTables.Name = StringDecoder.덢댖()
        Me.txtSearchTables.Size = New System.Drawing.Size(649, 20)
        Me.txtSearchTables.TabIndex = 36
        '
        'lblSearchTables
        '
        Me.lblSearchTables.AutoSize = True
        Me.lblSearchTables.Location = New System.Drawing.Point(217, 19)
        Me.lblSearchTables.Name = StringDecoder.덢댾()
        Me.lblSearchTables.Size = New System.Drawing.Size(23, 13)
        Me.lblSearchTables.TabIndex = 35
        Me.lblSearchTables.Text = StringDecoder.덄덅()
        '
        'btnSaveTables
        '
        Me.btnSaveTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveTables.Location = New System.Drawing.Point(814, 437)
        Me.btnSaveTables.Name = StringDecoder.덢댦()
        Me.btnSaveTables.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveTables.TabIndex = 15
        Me.btnSaveTables.Text = StringDecoder.덄댣()
        Me.btnSaveTables.UseVisualStyleBackColor = True
        '
        'dgTableList
        '
        Me.dgTableList.AllowUserToAddRows = False
        Me.dgTableList.AllowUserToDeleteRows = False
        Me.dgTableList.AllowUserToResizeRows = False
        Me.dgTableList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTableList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle33.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgTableList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.dgTableList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTableList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTableSelect, Me.colTableId, Me.colTableNumber, Me.colTableName})
        Me.dgTableList.Enabled = False
        Me.dgTableList.Location = New System.Drawing.Point(220, 45)
        Me.dgTableList.Name = StringDecoder.덢덷()
        Me.dgTableList.RowHeadersVisible = False
        Me.dgTableList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTableList.Size = New System.Drawing.Size(675, 383)
        Me.dgTableList.TabIndex = 14
        '
        'colTableSelect
        '
        Me.colTableSelect.FalseValue = StringDecoder.덄덌()
        Me.colTableSelect.FillWeight = 6.0!
        Me.colTableSelect.HeaderText = StringDecoder.댙()
        Me.colTableSelect.IndeterminateValue = StringDecoder.덄덂()
        Me.colTableSelect.Name = StringDecoder.덢뎁()
        Me.colTableSelect.TrueValue = StringDecoder.덄댜()
        '
        'colTableId
        '
        Me.colTableId.DataPropertyName = StringDecoder.댺()
        Me.colTableId.HeaderText = StringDecoder.덄덕()
        Me.colTableId.Name = StringDecoder.덢댭()
        Me.colTableId.Visible = False
        '
        'colTableNumber
        '
        Me.colTableNumber.DataPropertyName = StringDecoder.덑()
        Me.colTableNumber.FillWeight = 30.0!
        Me.colTableNumber.HeaderText = StringDecoder.덑()
        Me.colTableNumber.Name = StringDecoder.덢던()
        '
        'colTableName
        '
        Me.colTableName.DataPropertyName = StringDecoder.댱()
        Me.colTableName.HeaderText = StringDecoder.댱()
        Me.colTableName.Name = StringDecoder.덢더()
        '
        'gbTableGroups
        '
        Me.gbTableGroups.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbTableGroups.Controls.Add(Me.lnkTableGroups)
        Me.gbTableGroups.Controls.Add(Me.dgTableGroups)
        Me.gbTableGroups.Location = New System.Drawing.Point(15, 11)
        Me.gbTableGroups.Name = StringDecoder.덢덽()
        Me.gbTableGroups.Size = New System.Drawing.Size(189, 456)
        Me.gbTableGroups.TabIndex = 13
        Me.gbTableGroups.TabStop = False
        Me.gbTableGroups.Text = StringDecoder.덄더()
        '
        'lnkTableGroups
        '
        Me.lnkTableGroups.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkTableGroups.AutoSize = True
        Me.lnkTableGroups.Location = New System.Drawing.Point(6, 434)
        Me.lnkTableGroups.Name = StringDecoder.덢댤()
        Me.lnkTableGroups.Size = New System.Drawing.Size(94, 13)
        Me.lnkTableGroups.TabIndex = 1
        Me.lnkTableGroups.TabStop = True
        Me.lnkTableGroups.Text = StringDecoder.뎃덒()
        '
        'dgTableGroups
        '
        Me.dgTableGroups.AllowUserToAddRows = False
        Me.dgTableGroups.AllowUserToDeleteRows = False
        Me.dgTableGroups.AllowUserToResizeColumns = False
        Me.dgTableGroups.AllowUserToResizeRows = False
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgTableGroups.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle34
        Me.dgTableGroups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgTableGroups.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgTableGroups.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgTableGroups.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgTableGroups.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgTableGroups.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTableGroups.ColumnHeadersVisible = False
        Me.dgTableGroups.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTableGroupsId, Me.colTableGroupsName})
        Me.dgTableGroups.Location = New System.Drawing.Point(6, 19)
        Me.dgTableGroups.Name = StringDecoder.덢덕()
        Me.dgTableGroups.RowHeadersVisible = False
        Me.dgTableGroups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTableGroups.Size = New System.Drawing.Size(177, 412)
        Me.dgTableGroups.TabIndex = 0
        '
        'colTableGroupsId
        '
        Me.colTableGroupsId.DataPropertyName = StringDecoder.댺()
        Me.colTableGroupsId.FillWeight = 20.0!
        Me.colTableGroupsId.HeaderText = StringDecoder.덄덕()
        Me.colTableGroupsId.Name = StringDecoder.덢댞()
        Me.colTableGroupsId.Visible = False
        '
        'colTableGroupsName
        '
        Me.colTableGroupsName.DataPropertyName = StringDecoder.댱()
        Me.colTableGroupsName.HeaderText = StringDecoder.덄댟()
        Me.colTableGroupsName.Name = StringDecoder.덢댟()
        '
        'tabDetailedOrders
        '
        Me.tabDetailedOrders.Controls.Add(Me.gbDetailedOrdersTables)
        Me.tabDetailedOrders.Controls.Add(Me.dgDetailedOrders)
        Me.tabDetailedOrders.Controls.Add(Me.btnSaveDetailedOrders)
        Me.tabDetailedOrders.Location = New System.Drawing.Point(4, 22)
        Me.tabDetailedOrders.Name = StringDecoder.덢댮()
        Me.tabDetailedOrders.Size = New System.Drawing.Size(911, 479)
        Me.tabDetailedOrders.TabIndex = 9
        Me.tabDetailedOrders.Text = StringDecoder.덢댵()
        Me.tabDetailedOrders.UseVisualStyleBackColor = True
        '
        'gbDetailedOrdersTables
        '
        Me.gbDetailedOrdersTables.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbDetailedOrdersTables.Controls.Add(Me.lnkDetailedOrdersTables)
        Me.gbDetailedOrdersTables.Controls.Add(Me.dgDetailedOrdersTables)
        Me.gbDetailedOrdersTables.Location = New System.Drawing.Point(15, 11)
        Me.gbDetailedOrdersTables.Name = StringDecoder.덢댎()
        Me.gbDetailedOrdersTables.Size = New System.Drawing.Size(189, 456)
        Me.gbDetailedOrdersTables.TabIndex = 16
        Me.gbDetailedOrdersTables.TabStop = False
        Me.gbDetailedOrdersTables.Text = StringDecoder.덄더()
        '
        'lnkDetailedOrdersTables
        '
        Me.lnkDetailedOrdersTables.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lnkDetailedOrdersTables.AutoSize = True
        Me.lnkDetailedOrdersTables.Location = New System.Drawing.Point(6, 434)
        Me.lnkDetailedOrdersTables.Name = StringDecoder.덢덺()
        Me.lnkDetailedOrdersTables.Size = New System.Drawing.Size(94, 13)
        Me.lnkDetailedOrdersTables.TabIndex = 1
        Me.lnkDetailedOrdersTables.TabStop = True
        Me.lnkDetailedOrdersTables.Text = StringDecoder.뎃덒()
        '
        'dgDetailedOrdersTables
        '
        Me.dgDetailedOrdersTables.AllowUserToAddRows = False
        Me.dgDetailedOrdersTables.AllowUserToDeleteRows = False
        Me.dgDetailedOrdersTables.AllowUserToResizeColumns = False
        Me.dgDetailedOrdersTables.AllowUserToResizeRows = False
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgDetailedOrdersTables.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle35
        Me.dgDetailedOrdersTables.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDetailedOrdersTables.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgDetailedOrdersTables.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgDetailedOrdersTables.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgDetailedOrdersTables.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgDetailedOrdersTables.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetailedOrdersTables.ColumnHeadersVisible = False
        Me.dgDetailedOrdersTables.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDetTablesId, Me.colDetTablesName})
        Me.dgDetailedOrdersTables.Location = New System.Drawing.Point(6, 19)
        Me.dgDetailedOrdersTables.Name = StringDecoder.덢데()
        Me.dgDetailedOrdersTables.RowHeadersVisible = False
        Me.dgDetailedOrdersTables.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDetailedOrdersTables.Size = New System.Drawing.Size(177, 412)
        Me.dgDetailedOrdersTables.TabIndex = 0
        '
        'colDetTablesId
        '
        Me.colDetTablesId.DataPropertyName = StringDecoder.댺()
        Me.colDetTablesId.FillWeight = 20.0!
        Me.colDetTablesId.HeaderText = StringDecoder.덄덕()
        Me.colDetTablesId.Name = StringDecoder.덢댷()
        Me.colDetTablesId.Visible = False
        '
        'colDetTablesName
        '
        Me.colDetTablesName.DataPropertyName = StringDecoder.댱()
        Me.colDetTablesName.HeaderText = StringDecoder.덄댟()
        Me.colDetTablesName.Name = StringDecoder.덢덩()
        '
        'dgDetailedOrders
        '
        Me.dgDetailedOrders.AllowUserToAddRows = False
        Me.dgDetailedOrders.AllowUserToDeleteRows = False
        Me.dgDetailedOrders.AllowUserToResizeRows = False
        Me.dgDetailedOrders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgDetailedOrders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font(StringDecoder.덼(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgDetailedOrders.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dgDetailedOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDetailedOrders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDetSelect, Me.colDetFlag, Me.colDetId, Me.colDetName, Me.colDetInfo, Me.colDetExtra})
        Me.dgDetailedOrders.Enabled = False
        Me.dgDetailedOrders.Location = New System.Drawing.Point(220, 17)
        Me.dgDetailedOrders.Name = StringDecoder.덢댴()
        Me.dgDetailedOrders.RowHeadersVisible = False
        Me.dgDetailedOrders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgDetailedOrders.Size = New System.Drawing.Size(675, 411)
        Me.dgDetailedOrders.TabIndex = 17
        '
        'colDetSelect
        '
        Me.colDetSelect.FalseValue = StringDecoder.덄덌()
        Me.colDetSelect.FillWeight = 10.0!
        Me.colDetSelect.HeaderText = StringDecoder.댙()
        Me.colDetSelect.IndeterminateValue = StringDecoder.덄덂()
        Me.colDetSelect.MinimumWidth = 10
        Me.colDetSelect.Name = StringDecoder.덢덿()
        Me.colDetSelect.TrueValue = StringDecoder.덄댜()
        '
        'colDetFlag
        '
        Me.colDetFlag.FalseValue = StringDecoder.덄덌()
        Me.colDetFlag.FillWeight = 18.1604!
        Me.colDetFlag.HeaderText = StringDecoder.덢덪()
        Me.colDetFlag.Name = StringDecoder.덢덒()
        Me.colDetFlag.TrueValue = StringDecoder.덄댜()
        '
        'colDetId
        '
        Me.colDetId.DataPropertyName = StringDecoder.댺()
        Me.colDetId.HeaderText = StringDecoder.덄덕()
        Me.colDetId.Name = StringDecoder.덢덝()
        Me.colDetId.Visible = False
        '
        'colDetName
        '
        Me.colDetName.DataPropertyName = StringDecoder.댱()
        Me.colDetName.FillWeight = 80.0!
        Me.colDetName.HeaderText = StringDecoder.덢댑()
        Me.colDetName.Name = StringDecoder.덢댏()
        '
        'colDetInfo
        '
        Me.colDetInfo.DataPropertyName = StringDecoder.댒()
        Me.colDetInfo.FillWeight = 40.0!
        Me.colDetInfo.HeaderText = StringDecoder.댒()
        Me.colDetInfo.Name = StringDecoder.덢덉()
        '
        'colDetExtra
        '
        Me.colDetExtra.DataPropertyName = StringDecoder.댫()
        Me.colDetExtra.FillWeight = 40.0!
        Me.colDetExtra.HeaderText = StringDecoder.댫()
        Me.colDetExtra.Name = StringDecoder.덢댹()
        '
        'btnSaveDetailedOrders
        '
        Me.btnSaveDetailedOrders.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveDetailedOrders.Location = New System.Drawing.Point(814, 437)
        Me.btnSaveDetailedOrders.Name = StringDecoder.덢댐()
        Me.btnSaveDetailedOrders.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveDetailedOrders.TabIndex = 18
        Me.btnSaveDetailedOrders.Text = StringDecoder.덄댣()
        Me.btnSaveDetailedOrders.UseVisualStyleBackColor = True
        '
        'tabMessages
        '
        Me.tabMessages.Controls.Add(Me.btnMessagesApply)
        Me.tabMessages.Controls.Add(Me.txtViewMessages)
        Me.tabMessages.Controls.Add(Me.groupPreview)
        Me.tabMessages.Controls.Add(Me.gbListOfMessages)
        Me.tabMessages.Controls.Add(Me.cmbMsgSubject)
        Me.tabMessages.Controls.Add(Me.lblMsgSubject)
        Me.tabMessages.Location = New System.Drawing.Point(4, 22)
        Me.tabMessages.Name = StringDecoder.덢덮()
        Me.tabMessages.Size = New System.Drawing.Size(911, 479)
        Me.tabMessages.TabIndex = 7
        Me.tabMessages.Text = StringDecoder.덢덲()
        Me.tabMessages.UseVisualStyleBackColor = True
        '
        'btnMessagesApply
        '
        Me.btnMessagesApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMessagesApply.Location = New System.Drawing.Point(815, 273)
        Me.btnMessagesApply.Name = StringDecoder.덢덐()
        Me.btnMessagesApply.Size = New System.Drawing.Size(75, 23)
        Me.btnMessagesApply.TabIndex = 5
        Me.btnMessagesApply.Text = StringDecoder.덢댛()
        Me.btnMessagesApply.UseVisualStyleBackColor = True
        '
        'txtViewMessages
        '
        Me.txtViewMessages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtViewMessages.Location = New System.Drawing.Point(356, 316)
        Me.txtViewMessages.Multiline = True
        Me.txtViewMessages.Name = StringDecoder.덢덧()
        Me.txtViewMessages.ReadOnly = True
        Me.txtViewMessages.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtViewMessages.Size = New System.Drawing.Size(540, 141)
        Me.txtViewMessages.TabIndex = 4
        '
        'groupPreview
        '
        Me.groupPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupPreview.Controls.Add(Me.dgViewMessages)
        Me.groupPreview.Location = New System.Drawing.Point(356, 43)
        Me.groupPreview.Name = StringDecoder.덢덑()
        Me.groupPreview.Size = New System.Drawing.Size(540, 224)
        Me.groupPreview.TabIndex = 3
        Me.groupPreview.TabStop = False
        Me.groupPreview.Text = StringDecoder.덢덈()
        '
        'dgViewMessages
        '
        Me.dgViewMessages.AllowUserToAddRows = False
        Me.dgViewMessages.AllowUserToDeleteRows = False
        Me.dgViewMessages.AllowUserToResizeColumns = False
        Me.dgViewMessages.AllowUserToResizeRows = False
        Me.dgViewMessages.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgViewMessages.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgViewMessages.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgViewMessages.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgViewMessages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgViewMessages.ColumnHeadersVisible = False
        Me.dgViewMessages.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colViewMsgSelect, Me.colViewMsgId, Me.colViewMsgText})
        Me.dgViewMessages.Location = New System.Drawing.Point(6, 19)
        Me.dgViewMessages.Name = StringDecoder.덢댗()
        Me.dgViewMessages.RowHeadersVisible = False
        Me.dgViewMessages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgViewMessages.Size = New System.Drawing.Size(528, 199)
        Me.dgViewMessages.TabIndex = 1
        '
        'colViewMsgSelect
        '
        Me.colViewMsgSelect.FalseValue = StringDecoder.덄덌()
        Me.colViewMsgSelect.FillWeight = 10.0!
        Me.colViewMsgSelect.HeaderText = StringDecoder.덢덥()
        Me.colViewMsgSelect.Name = StringDecoder.덢덨()
        Me.colViewMsgSelect.TrueValue = StringDecoder.덄댜()
        '
        'colViewMsgId
        '
        Me.colViewMsgId.DataPropertyName = StringDecoder.댺()
        Me.colViewMsgId.FillWeight = 1.0!
        Me.colViewMsgId.HeaderText = StringDecoder.덄덕()
        Me.colViewMsgId.Name = StringDecoder.덢덓()
        Me.colViewMsgId.Visible = False
        '
        'colViewMsgText
        '
        Me.colViewMsgText.DataPropertyName = StringDecoder.댱()
        Me.colViewMsgText.HeaderText = StringDecoder.덄댟()
        Me.colViewMsgText.Name = StringDecoder.덢덶()
        '
        'gbListOfMessages
        '
        Me.gbListOfMessages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbListOfMessages.Controls.Add(Me.dgListOfMsg)
        Me.gbListOfMessages.Location = New System.Drawing.Point(20, 43)
        Me.gbListOfMessages.Name = StringDecoder.덢덏()
        Me.gbListOfMessages.Size = New System.Drawing.Size(330, 415)
        Me.gbListOfMessages.TabIndex = 2
        Me.gbListOfMessages.TabStop = False
        Me.gbListOfMessages.Text = StringDecoder.덢덠()
        '
        'dgListOfMsg
        '
        Me.dgListOfMsg.AllowUserToAddRows = False
        Me.dgListOfMsg.AllowUserToDeleteRows = False
        Me.dgListOfMsg.AllowUserToResizeColumns = False
        Me.dgListOfMsg.AllowUserToResizeRows = False
        Me.dgListOfMsg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgListOfMsg.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgListOfMsg.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.dgListOfMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgListOfMsg.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgListOfMsg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgListOfMsg.ColumnHeadersVisible = False
        Me.dgListOfMsg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMsgActive, Me.colMsgListId, Me.colMsgText})
        Me.dgListOfMsg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.dgListOfMsg.Location = New System.Drawing.Point(6, 21)
        Me.dgListOfMsg.Name = StringDecoder.덢덛()
        Me.dgListOfMsg.RowHeadersVisible = False
        Me.dgListOfMsg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgListOfMsg.Size = New System.Drawing.Size(318, 388)
        Me.dgListOfMsg.TabIndex = 1
        '
        'colMsgActive
        '
        Me.colMsgActive.FalseValue = StringDecoder.덄덌()
        Me.colMsgActive.FillWeight = 10.0!
        Me.colMsgActive.HeaderText = StringDecoder.덢덥()
        Me.colMsgActive.Name = StringDecoder.덢덙()
        Me.colMsgActive.TrueValue = StringDecoder.덄댜()
        '
        'colMsgListId
        '
        Me.colMsgListId.DataPropertyName = StringDecoder.댞()
        Me.colMsgListId.FillWeight = 20.0!
        Me.colMsgListId.HeaderText = StringDecoder.댞()
        Me.colMsgListId.Name = StringDecoder.댍덫()
        Me.colMsgListId.ReadOnly = True
        Me.colMsgListId.Visible = False
        '
        'colMsgText
        '
        Me.colMsgText.DataPropertyName = StringDecoder.댟()
        Me.colMsgText.HeaderText = StringDecoder.덬()
        Me.colMsgText.Name = StringDecoder.댍댙()
        Me.colMsgText.ReadOnly = True
        '
        'cmbMsgSubject
        '
        Me.cmbMsgSubject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMsgSubject.FormattingEnabled = True
        Me.cmbMsgSubject.Location = New System.Drawing.Point(131, 16)
        Me.cmbMsgSubject.Name = StringDecoder.댍뎃()
        Me.cmbMsgSubject.Size = New System.Drawing.Size(219, 21)
        Me.cmbMsgSubject.TabIndex = 1
        '
        'lblMsgSubject
        '
        Me.lblMsgSubject.AutoSize = True
        Me.lblMsgSubject.Location = New System.Drawing.Point(17, 19)
        Me.lblMsgSubject.Name = StringDecoder.댍덄()
        Me.lblMsgSubject.Size = New System.Drawing.Size(108, 13)
        Me.lblMsgSubject.TabIndex = 0
        Me.lblMsgSubject.Text = StringDecoder.댍덢()
        '
        'tabContact
        '
        Me.tabContact.Controls.Add(Me.pnlContact)
        Me.tabContact.Location = New System.Drawing.Point(4, 22)
        Me.tabContact.Name = StringDecoder.댍댍()
        Me.tabContact.Size = New System.Drawing.Size(911, 479)
        Me.tabContact.TabIndex = 8
        Me.tabContact.Text = StringDecoder.댍덤()
        Me.tabContact.UseVisualStyleBackColor = True
        '
        'pnlContact
        '
        Me.pnlContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlContact.AutoSize = True
        Me.pnlContact.Controls.Add(Me.lblContactTitle)
        Me.pnlContact.Controls.Add(Me.lnkContact2)
        Me.pnlContact.Controls.Add(Me.lblContact10)
        Me.pnlContact.Controls.Add(Me.lblContact9)
        Me.pnlContact.Controls.Add(Me.lblContact11)
        Me.pnlContact.Controls.Add(Me.lblContact8)
        Me.pnlContact.Controls.Add(Me.lblContactNr)
        Me.pnlContact.Controls.Add(Me.btnCancel)
        Me.pnlContact.Controls.Add(Me.txtContactNr)
        Me.pnlContact.Controls.Add(Me.lnkContact1)
        Me.pnlContact.Controls.Add(Me.lblContact6)
        Me.pnlContact.Controls.Add(Me.lblContact)
        Me.pnlContact.Controls.Add(Me.txtSaveChanges)
        Me.pnlContact.Controls.Add(Me.richMainDetails)
        Me.pnlContact.Controls.Add(Me.lblContact13)
        Me.pnlContact.Controls.Add(Me.txtSaveAddress)
        Me.pnlContact.Controls.Add(Me.txtContact14)
        Me.pnlContact.Controls.Add(Me.lblSaveAddress)
        Me.pnlContact.Controls.Add(Me.btnPrintDetails)
        Me.pnlContact.Location = New System.Drawing.Point(3, 3)
        Me.pnlContact.Name = StringDecoder.댍댋()
        Me.pnlContact.Size = New System.Drawing.Size(905, 473)
        Me.pnlContact.TabIndex = 54
        '
        'lblContactTitle
        '
        Me.lblContactTitle.AutoSize = True
        Me.lblContactTitle.Font = New System.Drawing.Font(StringDecoder.덼(), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblContactTitle.Location = New System.Drawing.Point(10, 16)
        Me.lblContactTitle.Name = StringDecoder.댍덬()
        Me.lblContactTitle.Size = New System.Drawing.Size(99, 20)
        Me.lblContactTitle.TabIndex = 35
        Me.lblContactTitle.Text = StringDecoder.댙댷()
        '
        'lnkContact2
        '
        Me.lnkContact2.AutoSize = True
        Me.lnkContact2.Location = New System.Drawing.Point(30, 360)
        Me.lnkContact2.Name = StringDecoder.댍댼()
        Me.lnkContact2.Size = New System.Drawing.Size(121, 13)
        Me.lnkContact2.TabIndex = 53
        Me.lnkContact2.TabStop = True
        Me.lnkContact2.Text = StringDecoder.댍덾()
        '
        'lblContact10
        '
        Me.lblContact10.AutoSize = True
        Me.lblContact10.Location = New System.Drawing.Point(11, 43)
        Me.lblContact10.Name = StringDecoder.댍덻()
        Me.lblContact10.Size = New System.Drawing.Size(58, 13)
        Me.lblContact10.TabIndex = 36
        Me.lblContact10.Text = StringDecoder.댍덟()
        '
        'lblContact9
        '
        Me.lblContact9.AutoSize = True
        Me.lblContact9.Location = New System.Drawing.Point(21, 334)
        Me.lblContact9.Name = StringDecoder.댍덞()
        Me.lblContact9.Size = New System.Drawing.Size(297, 13)
        Me.lblContact9.TabIndex = 52
        Me.lblContact9.Text = StringDecoder.댍덳()
        '
        'lblContact11
        '
        Me.lblContact11.AutoSize = True
        Me.lblContact11.Location = New System.Drawing.Point(11, 61)
        Me.lblContact11.Name = StringDecoder.댍델()
        Me.lblContact11.Size = New System.Drawing.Size(243, 13)
        Me.lblContact11.TabIndex = 37
        Me.lblContact11.Text = StringDecoder.댍덼()
        '
        'lblContact8
        '
        Me.lblContact8.AutoSize = True
        Me.lblContact8.Location = New System.Drawing.Point(21, 389)
        Me.lblContact8.Name = StringDecoder.댍덜()
        Me.lblContact8.Size = New System.Drawing.Size(238, 13)
        Me.lblContact8.TabIndex = 51
        Me.lblContact8.Text = StringDecoder.댍댻()
        '
        'lblContactNr
        '
        Me.lblContactNr.AutoSize = True
        Me.lblContactNr.Location = New System.Drawing.Point(21, 159)
        Me.lblContactNr.Name = StringDecoder.댍덗()
        Me.lblContactNr.Size = New System.Drawing.Size(64, 13)
        Me.lblContactNr.TabIndex = 38
        Me.lblContactNr.Text = StringDecoder.댍뎆()
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(199, 261)
        Me.btnCancel.Name = StringDecoder.댍댣()
        Me.btnCancel.Size = New System.Drawing.Size(102, 23)
        Me.btnCancel.TabIndex = 50
        Me.btnCancel.Text = StringDecoder.덄댙()
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtContactNr
        '
        Me.txtContactNr.Location = New System.Drawing.Point(109, 156)
        Me.txtContactNr.Name = StringDecoder.댍댔()
        Me.txtContactNr.Size = New System.Drawing.Size(254, 20)
        Me.txtContactNr.TabIndex = 39
        '
        'lnkContact1
        '
        Me.lnkContact1.AutoSize = True
        Me.lnkContact1.Location = New System.Drawing.Point(30, 430)
        Me.lnkContact1.Name = StringDecoder.댍댱()
        Me.lnkContact1.Size = New System.Drawing.Size(103, 13)
        Me.lnkContact1.TabIndex = 49
        Me.lnkContact1.TabStop = True
        Me.lnkContact1.Text = StringDecoder.댍뎂()
        '
        'lblContact6
        '
        Me.lblContact6.AutoSize = True
        Me.lblContact6.Location = New System.Drawing.Point(21, 194)
        Me.lblContact6.Name = StringDecoder.댍뎅()
        Me.lblContact6.Size = New System.Drawing.Size(25, 13)
        Me.lblContact6.TabIndex = 40
        Me.lblContact6.Text = StringDecoder.댍덣()
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(30, 415)
        Me.lblContact.Name = StringDecoder.댍댝()
        Me.lblContact.Size = New System.Drawing.Size(87, 13)
        Me.lblContact.TabIndex = 48
        Me.lblContact.Text = StringDecoder.댍댲()
        '
        'txtSaveChanges
        '
        Me.txtSaveChanges.Location = New System.Drawing.Point(109, 191)
        Me.txtSaveChanges.Name = StringDecoder.댍덆()
        Me.txtSaveChanges.Size = New System.Drawing.Size(254, 20)
        Me.txtSaveChanges.TabIndex = 41
        '
        'richMainDetails
        '
        Me.richMainDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.richMainDetails.BackColor = System.Drawing.SystemColors.ControlLight
        Me.richMainDetails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.richMainDetails.Location = New System.Drawing.Point(394, 14)
        Me.richMainDetails.Name = StringDecoder.댍댳()
        Me.richMainDetails.ReadOnly = True
        Me.richMainDetails.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.richMainDetails.Size = New System.Drawing.Size(502, 446)
        Me.richMainDetails.TabIndex = 47
        Me.richMainDetails.Text = StringDecoder.댙()
        '
        'lblContact13
        '
        Me.lblContact13.AutoSize = True
        Me.lblContact13.Location = New System.Drawing.Point(21, 229)
        Me.lblContact13.Name = StringDecoder.댍뎄()
        Me.lblContact13.Size = New System.Drawing.Size(82, 13)
        Me.lblContact13.TabIndex = 42
        Me.lblContact13.Text = StringDecoder.댍댌()
        '
        'txtSaveAddress
        '
        Me.txtSaveAddress.Location = New System.Drawing.Point(109, 120)
        Me.txtSaveAddress.Name = StringDecoder.댍덊()
        Me.txtSaveAddress.ReadOnly = True
        Me.txtSaveAddress.Size = New System.Drawing.Size(254, 20)
        Me.txtSaveAddress.TabIndex = 46
        '
        'txtContact14
        '
        Me.txtContact14.Location = New System.Drawing.Point(109, 226)
        Me.txtContact14.Name = StringDecoder.댍뎇()
        Me.txtContact14.Size = New System.Drawing.Size(254, 20)
        Me.txtContact14.TabIndex = 43
        '
        'lblSaveAddress
        '
        Me.lblSaveAddress.AutoSize = True
        Me.lblSaveAddress.Location = New System.Drawing.Point(21, 123)
        Me.lblSaveAddress.Name = StringDecoder.댍댽()
        Me.lblSaveAddress.Size = New System.Drawing.Size(72, 13)
        Me.lblSaveAddress.TabIndex = 45
        Me.lblSaveAddress.Text = StringDecoder.댍덯()
        '
        'btnPrintDetails
        '
        Me.btnPrintDetails.Location = New System.Drawing.Point(109, 261)
        Me.btnPrintDetails.Name = StringDecoder.댍덀()
        Me.btnPrintDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintDetails.TabIndex = 44
        Me.btnPrintDetails.Text = StringDecoder.댍댘()
        Me.btnPrintDetails.UseVisualStyleBackColor = True
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Enabled = True
        Me.tmrRefresh.Interval = 5000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(944, 611)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.pnlHeader)
        Me.Icon = CType(resources.GetObject(StringDecoder.댍덃()), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(960, 650)
        Me.Name = StringDecoder.댙댷()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringDecoder.댙댷()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPageUsers.ResumeLayout(False)
        Me.gbUserData.ResumeLayout(False)
        Me.gbUserData.PerformLayout()
        Me.gbUserNew.ResumeLayout(False)
        Me.gbUserNew.PerformLayout()
        Me.tabOrders.ResumeLayout(False)
        Me.tabOrders.PerformLayout()
        CType(Me.dgOrdersToConfirm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbAutoFilter.ResumeLayout(False)
        Me.gbAutoFilter.PerformLayout()
        Me.gbTables.ResumeLayout(False)
        Me.gbTables.PerformLayout()
        CType(Me.dgTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTypeDefinitions.ResumeLayout(False)
        CType(Me.dgTypeDefinitions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTypeDefTables.ResumeLayout(False)
        Me.gbTypeDefTables.PerformLayout()
        CType(Me.dgTypeDefTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabButtons.ResumeLayout(False)
        CType(Me.dgButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbButtonsTables.ResumeLayout(False)
        Me.gbButtonsTables.PerformLayout()
        CType(Me.dgButtonsTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOperators.ResumeLayout(False)
        Me.tabOperators.PerformLayout()
        CType(Me.dgOperators, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOpTables.ResumeLayout(False)
        Me.gbOpTables.PerformLayout()
        CType(Me.dgOpTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabWorkingHours.ResumeLayout(False)
        Me.tabWorkingHours.PerformLayout()
        CType(Me.dgWorkingHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbWhTables.ResumeLayout(False)
        Me.gbWhTables.PerformLayout()
        CType(Me.dgWhTables, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTables.ResumeLayout(False)
        Me.tabTables.PerformLayout()
        CType(Me.dgTableList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTableGroups.ResumeLayout(False)
        Me.gbTableGroups.PerformLayout()
        CType(Me.dgTableGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDetailedOrders.ResumeLayout(False)
        Me.gbDetailedOrdersTables.ResumeLayout(False)
        Me.gbDetailedOrdersTables.PerformLayout()
        CType(Me.dgDetailedOrdersTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgDetailedOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMessages.ResumeLayout(False)
        Me.tabMessages.PerformLayout()
        Me.groupPreview.ResumeLayout(False)
        CType(Me.dgViewMessages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbListOfMessages.ResumeLayout(False)
        CType(Me.dgListOfMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabContact.ResumeLayout(False)
        Me.tabContact.PerformLayout()
        Me.pnlContact.ResumeLayout(False)
        Me.pnlContact.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
