Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.GrpMyPersonalInfo = New System.Windows.Forms.GroupBox()
        Me.lblGender = New System.Windows.Forms.Label()
        Me.cmbGender = New System.Windows.Forms.ComboBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtCell = New System.Windows.Forms.TextBox()
        Me.txtHomeTel = New System.Windows.Forms.TextBox()
        Me.lblZip = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblHospital = New System.Windows.Forms.Label()
        Me.txtHospital = New System.Windows.Forms.TextBox()
        Me.lblPhy3Type = New System.Windows.Forms.Label()
        Me.lblPhy2Type = New System.Windows.Forms.Label()
        Me.lblPhy1Type = New System.Windows.Forms.Label()
        Me.lblEmer2Relate = New System.Windows.Forms.Label()
        Me.lblEmer1Relate = New System.Windows.Forms.Label()
        Me.lblPhy3Tel = New System.Windows.Forms.Label()
        Me.lblPhy2Tel = New System.Windows.Forms.Label()
        Me.lblPhy1Tel = New System.Windows.Forms.Label()
        Me.lblEmer2Tel = New System.Windows.Forms.Label()
        Me.lblEmer1Tel = New System.Windows.Forms.Label()
        Me.lblPhy3 = New System.Windows.Forms.Label()
        Me.lblPhy2 = New System.Windows.Forms.Label()
        Me.lblPhy1 = New System.Windows.Forms.Label()
        Me.lblEmer2 = New System.Windows.Forms.Label()
        Me.lblEmer1 = New System.Windows.Forms.Label()
        Me.txtPhy3Type = New System.Windows.Forms.TextBox()
        Me.txtPhy2Type = New System.Windows.Forms.TextBox()
        Me.txtPhy1Type = New System.Windows.Forms.TextBox()
        Me.txtEmer2Relate = New System.Windows.Forms.TextBox()
        Me.txtEmer1Relate = New System.Windows.Forms.TextBox()
        Me.txtPhy3Tel = New System.Windows.Forms.TextBox()
        Me.txtPhy2Tel = New System.Windows.Forms.TextBox()
        Me.txtPhy1Tel = New System.Windows.Forms.TextBox()
        Me.txtPhy3 = New System.Windows.Forms.TextBox()
        Me.txtEmer2Tel = New System.Windows.Forms.TextBox()
        Me.txtPhy2 = New System.Windows.Forms.TextBox()
        Me.txtPhy1 = New System.Windows.Forms.TextBox()
        Me.txtEmer2 = New System.Windows.Forms.TextBox()
        Me.txtEmer1Tel = New System.Windows.Forms.TextBox()
        Me.txtEmer1 = New System.Windows.Forms.TextBox()
        Me.lblHealthIns = New System.Windows.Forms.Label()
        Me.lblHealthInsGrp = New System.Windows.Forms.Label()
        Me.lblHealthInsTel = New System.Windows.Forms.Label()
        Me.lblHealthInsCo = New System.Windows.Forms.Label()
        Me.lblMedicaid = New System.Windows.Forms.Label()
        Me.lblSS = New System.Windows.Forms.Label()
        Me.lblMedicare = New System.Windows.Forms.Label()
        Me.txtHealthIns = New System.Windows.Forms.TextBox()
        Me.txtHealthInsGrp = New System.Windows.Forms.TextBox()
        Me.txtHealthInsTel = New System.Windows.Forms.TextBox()
        Me.txtHealthInsCo = New System.Windows.Forms.TextBox()
        Me.txtMedicaid = New System.Windows.Forms.TextBox()
        Me.txtSS = New System.Windows.Forms.TextBox()
        Me.txtMedicare = New System.Windows.Forms.TextBox()
        Me.lblAgeYears = New System.Windows.Forms.Label()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblCell = New System.Windows.Forms.Label()
        Me.lblHomeTel = New System.Windows.Forms.Label()
        Me.lblDoB = New System.Windows.Forms.Label()
        Me.lblMyPic = New System.Windows.Forms.Label()
        Me.imgMyPic = New System.Windows.Forms.PictureBox()
        Me.txtStreetAddr = New System.Windows.Forms.TextBox()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.DateTimePicDoB = New System.Windows.Forms.DateTimePicker()
        Me.lblStreet = New System.Windows.Forms.Label()
        Me.lblMiddleName = New System.Windows.Forms.Label()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.lblLogIt = New System.Windows.Forms.Label()
        Me.lblAppTitle = New System.Windows.Forms.Label()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPicFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMySSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenOtherSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilePrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMySSMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveOtherSSMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedVCardMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedXMLMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpIntroductionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpLicenseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpAboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenRecordFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabCtrl = New System.Windows.Forms.TabControl()
        Me.TabMeds = New System.Windows.Forms.TabPage()
        Me.gbView = New System.Windows.Forms.GroupBox()
        Me.rbDetails = New System.Windows.Forms.RadioButton()
        Me.rbIconic = New System.Windows.Forms.RadioButton()
        Me.btnEditMed = New System.Windows.Forms.Button()
        Me.btnDelMed = New System.Windows.Forms.Button()
        Me.btnAddMed = New System.Windows.Forms.Button()
        Me.lvMedications = New System.Windows.Forms.ListView()
        Me.colMedName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMedReason = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMedType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMedDosage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMedTaken = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMedStored = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colMedComment = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ctxSortMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ilMedsLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ilMedsSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.TabAllergies = New System.Windows.Forms.TabPage()
        Me.lblAllHelp = New System.Windows.Forms.Label()
        Me.btnAllClear = New System.Windows.Forms.Button()
        Me.txtAllergies = New System.Windows.Forms.TextBox()
        Me.TabVitals = New System.Windows.Forms.TabPage()
        Me.txtVitalsPrt = New System.Windows.Forms.TextBox()
        Me.lblVitalsPrt = New System.Windows.Forms.Label()
        Me.btnVitDelete = New System.Windows.Forms.Button()
        Me.btnVitEdit = New System.Windows.Forms.Button()
        Me.btnVitAdd = New System.Windows.Forms.Button()
        Me.lblVitHelp = New System.Windows.Forms.Label()
        Me.lvVitals = New System.Windows.Forms.ListView()
        Me.colVitDateTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitSys = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitDia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitPulse = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitTemp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitResp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitBG = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colVitComment = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabBMI = New System.Windows.Forms.TabPage()
        Me.txtBMIPrt = New System.Windows.Forms.TextBox()
        Me.lblBMIPrt = New System.Windows.Forms.Label()
        Me.btnBMIDelete = New System.Windows.Forms.Button()
        Me.btnBMIEdit = New System.Windows.Forms.Button()
        Me.btnBMIAdd = New System.Windows.Forms.Button()
        Me.lblBMIHelp = New System.Windows.Forms.Label()
        Me.lvBMI = New System.Windows.Forms.ListView()
        Me.colBMIDateTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBMIWeight = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBMIHeight = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBMIbmi = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBMIClass = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colBMIComment = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabCondition = New System.Windows.Forms.TabPage()
        Me.lblGCHelp = New System.Windows.Forms.Label()
        Me.btnGCDelete = New System.Windows.Forms.Button()
        Me.txtGC = New System.Windows.Forms.TextBox()
        Me.TabDiet = New System.Windows.Forms.TabPage()
        Me.lblDietHelp = New System.Windows.Forms.Label()
        Me.btnDietClear = New System.Windows.Forms.Button()
        Me.txtDiet = New System.Windows.Forms.TextBox()
        Me.TabHistory = New System.Windows.Forms.TabPage()
        Me.lblFamHelp = New System.Windows.Forms.Label()
        Me.btnFamClear = New System.Windows.Forms.Button()
        Me.txtFam = New System.Windows.Forms.TextBox()
        Me.TabSurgeries = New System.Windows.Forms.TabPage()
        Me.lblSurgHelp = New System.Windows.Forms.Label()
        Me.btnSurgClear = New System.Windows.Forms.Button()
        Me.txtSurgeries = New System.Windows.Forms.TextBox()
        Me.TabLabs = New System.Windows.Forms.TabPage()
        Me.txtLabsPrt = New System.Windows.Forms.TextBox()
        Me.lblLabsPrt = New System.Windows.Forms.Label()
        Me.btnLabsDelete = New System.Windows.Forms.Button()
        Me.btnLabsEdit = New System.Windows.Forms.Button()
        Me.btnLabsAdd = New System.Windows.Forms.Button()
        Me.lblLabsHelp = New System.Windows.Forms.Label()
        Me.lvLabs = New System.Windows.Forms.ListView()
        Me.colLabsDateTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colLabsType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colLabsDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColLabsComment = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrpMyPersonalInfo.SuspendLayout()
        CType(Me.imgMyPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        Me.TabCtrl.SuspendLayout()
        Me.TabMeds.SuspendLayout()
        Me.gbView.SuspendLayout()
        Me.ctxSortMenu.SuspendLayout()
        Me.TabAllergies.SuspendLayout()
        Me.TabVitals.SuspendLayout()
        Me.TabBMI.SuspendLayout()
        Me.TabCondition.SuspendLayout()
        Me.TabDiet.SuspendLayout()
        Me.TabHistory.SuspendLayout()
        Me.TabSurgeries.SuspendLayout()
        Me.TabLabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpMyPersonalInfo
        '
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblGender)
        Me.GrpMyPersonalInfo.Controls.Add(Me.cmbGender)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmail)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtCell)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtHomeTel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblZip)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblState)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblCity)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtZip)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtState)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtCity)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblHospital)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtHospital)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy3Type)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy2Type)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy1Type)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmer2Relate)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmer1Relate)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy3Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy2Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy1Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmer2Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmer1Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy3)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy2)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblPhy1)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmer2)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmer1)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy3Type)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy2Type)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy1Type)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmer2Relate)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmer1Relate)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy3Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy2Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy1Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy3)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmer2Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy2)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtPhy1)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmer2)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmer1Tel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtEmer1)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblHealthIns)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblHealthInsGrp)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblHealthInsTel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblHealthInsCo)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblMedicaid)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblSS)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblMedicare)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtHealthIns)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtHealthInsGrp)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtHealthInsTel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtHealthInsCo)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtMedicaid)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtSS)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtMedicare)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblAgeYears)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblAge)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblEmail)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblCell)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblHomeTel)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblDoB)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblMyPic)
        Me.GrpMyPersonalInfo.Controls.Add(Me.imgMyPic)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtStreetAddr)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtMiddleName)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtFirstName)
        Me.GrpMyPersonalInfo.Controls.Add(Me.txtLastName)
        Me.GrpMyPersonalInfo.Controls.Add(Me.DateTimePicDoB)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblStreet)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblMiddleName)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblFirstName)
        Me.GrpMyPersonalInfo.Controls.Add(Me.lblLastName)
        Me.GrpMyPersonalInfo.ForeColor = System.Drawing.Color.White
        Me.GrpMyPersonalInfo.Location = New System.Drawing.Point(35, 76)
        Me.GrpMyPersonalInfo.Name = "GrpMyPersonalInfo"
        Me.GrpMyPersonalInfo.Size = New System.Drawing.Size(938, 308)
        Me.GrpMyPersonalInfo.TabIndex = 0
        Me.GrpMyPersonalInfo.TabStop = False
        Me.GrpMyPersonalInfo.Text = "My Personal Information"
        '
        'lblGender
        '
        Me.lblGender.AutoSize = True
        Me.lblGender.Location = New System.Drawing.Point(342, 169)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(42, 13)
        Me.lblGender.TabIndex = 35
        Me.lblGender.Text = "Gender"
        '
        'cmbGender
        '
        Me.cmbGender.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbGender.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbGender.CausesValidation = False
        Me.cmbGender.FormattingEnabled = True
        Me.cmbGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.cmbGender.Location = New System.Drawing.Point(345, 185)
        Me.cmbGender.MaxDropDownItems = 2
        Me.cmbGender.Name = "cmbGender"
        Me.cmbGender.Size = New System.Drawing.Size(135, 21)
        Me.cmbGender.TabIndex = 8
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(452, 231)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(203, 20)
        Me.txtEmail.TabIndex = 12
        '
        'txtCell
        '
        Me.txtCell.Location = New System.Drawing.Point(310, 231)
        Me.txtCell.Name = "txtCell"
        Me.txtCell.Size = New System.Drawing.Size(130, 20)
        Me.txtCell.TabIndex = 11
        '
        'txtHomeTel
        '
        Me.txtHomeTel.Location = New System.Drawing.Point(169, 231)
        Me.txtHomeTel.Name = "txtHomeTel"
        Me.txtHomeTel.Size = New System.Drawing.Size(130, 20)
        Me.txtHomeTel.TabIndex = 10
        '
        'lblZip
        '
        Me.lblZip.AutoSize = True
        Me.lblZip.Location = New System.Drawing.Point(243, 128)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(22, 13)
        Me.lblZip.TabIndex = 28
        Me.lblZip.Text = "Zip"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(169, 128)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(32, 13)
        Me.lblState.TabIndex = 9
        Me.lblState.Text = "State"
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(23, 128)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(24, 13)
        Me.lblCity.TabIndex = 0
        Me.lblCity.Text = "City"
        '
        'txtZip
        '
        Me.txtZip.Location = New System.Drawing.Point(240, 144)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(65, 20)
        Me.txtZip.TabIndex = 6
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(172, 144)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(43, 20)
        Me.txtState.TabIndex = 5
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(22, 144)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(128, 20)
        Me.txtCity.TabIndex = 4
        '
        'lblHospital
        '
        Me.lblHospital.AutoSize = True
        Me.lblHospital.Location = New System.Drawing.Point(672, 215)
        Me.lblHospital.Name = "lblHospital"
        Me.lblHospital.Size = New System.Drawing.Size(62, 13)
        Me.lblHospital.TabIndex = 16
        Me.lblHospital.Text = "My Hospital"
        '
        'txtHospital
        '
        Me.txtHospital.Location = New System.Drawing.Point(672, 231)
        Me.txtHospital.Name = "txtHospital"
        Me.txtHospital.Size = New System.Drawing.Size(230, 20)
        Me.txtHospital.TabIndex = 13
        '
        'lblPhy3Type
        '
        Me.lblPhy3Type.AutoSize = True
        Me.lblPhy3Type.Location = New System.Drawing.Point(798, 177)
        Me.lblPhy3Type.Name = "lblPhy3Type"
        Me.lblPhy3Type.Size = New System.Drawing.Size(31, 13)
        Me.lblPhy3Type.TabIndex = 14
        Me.lblPhy3Type.Text = "Type"
        '
        'lblPhy2Type
        '
        Me.lblPhy2Type.AutoSize = True
        Me.lblPhy2Type.Location = New System.Drawing.Point(798, 138)
        Me.lblPhy2Type.Name = "lblPhy2Type"
        Me.lblPhy2Type.Size = New System.Drawing.Size(31, 13)
        Me.lblPhy2Type.TabIndex = 14
        Me.lblPhy2Type.Text = "Type"
        '
        'lblPhy1Type
        '
        Me.lblPhy1Type.AutoSize = True
        Me.lblPhy1Type.Location = New System.Drawing.Point(798, 96)
        Me.lblPhy1Type.Name = "lblPhy1Type"
        Me.lblPhy1Type.Size = New System.Drawing.Size(31, 13)
        Me.lblPhy1Type.TabIndex = 14
        Me.lblPhy1Type.Text = "Type"
        '
        'lblEmer2Relate
        '
        Me.lblEmer2Relate.AutoSize = True
        Me.lblEmer2Relate.Location = New System.Drawing.Point(798, 55)
        Me.lblEmer2Relate.Name = "lblEmer2Relate"
        Me.lblEmer2Relate.Size = New System.Drawing.Size(65, 13)
        Me.lblEmer2Relate.TabIndex = 14
        Me.lblEmer2Relate.Text = "Relationship"
        '
        'lblEmer1Relate
        '
        Me.lblEmer1Relate.AutoSize = True
        Me.lblEmer1Relate.Location = New System.Drawing.Point(798, 14)
        Me.lblEmer1Relate.Name = "lblEmer1Relate"
        Me.lblEmer1Relate.Size = New System.Drawing.Size(65, 13)
        Me.lblEmer1Relate.TabIndex = 14
        Me.lblEmer1Relate.Text = "Relationship"
        '
        'lblPhy3Tel
        '
        Me.lblPhy3Tel.AutoSize = True
        Me.lblPhy3Tel.Location = New System.Drawing.Point(672, 176)
        Me.lblPhy3Tel.Name = "lblPhy3Tel"
        Me.lblPhy3Tel.Size = New System.Drawing.Size(58, 13)
        Me.lblPhy3Tel.TabIndex = 14
        Me.lblPhy3Tel.Text = "Telephone"
        '
        'lblPhy2Tel
        '
        Me.lblPhy2Tel.AutoSize = True
        Me.lblPhy2Tel.Location = New System.Drawing.Point(672, 137)
        Me.lblPhy2Tel.Name = "lblPhy2Tel"
        Me.lblPhy2Tel.Size = New System.Drawing.Size(58, 13)
        Me.lblPhy2Tel.TabIndex = 14
        Me.lblPhy2Tel.Text = "Telephone"
        '
        'lblPhy1Tel
        '
        Me.lblPhy1Tel.AutoSize = True
        Me.lblPhy1Tel.Location = New System.Drawing.Point(672, 95)
        Me.lblPhy1Tel.Name = "lblPhy1Tel"
        Me.lblPhy1Tel.Size = New System.Drawing.Size(58, 13)
        Me.lblPhy1Tel.TabIndex = 14
        Me.lblPhy1Tel.Text = "Telephone"
        '
        'lblEmer2Tel
        '
        Me.lblEmer2Tel.AutoSize = True
        Me.lblEmer2Tel.Location = New System.Drawing.Point(672, 54)
        Me.lblEmer2Tel.Name = "lblEmer2Tel"
        Me.lblEmer2Tel.Size = New System.Drawing.Size(58, 13)
        Me.lblEmer2Tel.TabIndex = 14
        Me.lblEmer2Tel.Text = "Telephone"
        '
        'lblEmer1Tel
        '
        Me.lblEmer1Tel.AutoSize = True
        Me.lblEmer1Tel.Location = New System.Drawing.Point(672, 13)
        Me.lblEmer1Tel.Name = "lblEmer1Tel"
        Me.lblEmer1Tel.Size = New System.Drawing.Size(58, 13)
        Me.lblEmer1Tel.TabIndex = 14
        Me.lblEmer1Tel.Text = "Telephone"
        '
        'lblPhy3
        '
        Me.lblPhy3.AutoSize = True
        Me.lblPhy3.Location = New System.Drawing.Point(498, 177)
        Me.lblPhy3.Name = "lblPhy3"
        Me.lblPhy3.Size = New System.Drawing.Size(108, 13)
        Me.lblPhy3.TabIndex = 13
        Me.lblPhy3.Text = "Physician Contact #3"
        '
        'lblPhy2
        '
        Me.lblPhy2.AutoSize = True
        Me.lblPhy2.Location = New System.Drawing.Point(498, 138)
        Me.lblPhy2.Name = "lblPhy2"
        Me.lblPhy2.Size = New System.Drawing.Size(108, 13)
        Me.lblPhy2.TabIndex = 13
        Me.lblPhy2.Text = "Physician Contact #2"
        '
        'lblPhy1
        '
        Me.lblPhy1.AutoSize = True
        Me.lblPhy1.Location = New System.Drawing.Point(498, 96)
        Me.lblPhy1.Name = "lblPhy1"
        Me.lblPhy1.Size = New System.Drawing.Size(108, 13)
        Me.lblPhy1.TabIndex = 13
        Me.lblPhy1.Text = "Physician Contact #1"
        '
        'lblEmer2
        '
        Me.lblEmer2.AutoSize = True
        Me.lblEmer2.Location = New System.Drawing.Point(498, 55)
        Me.lblEmer2.Name = "lblEmer2"
        Me.lblEmer2.Size = New System.Drawing.Size(154, 13)
        Me.lblEmer2.TabIndex = 13
        Me.lblEmer2.Text = "Secondary Emergency Contact"
        '
        'lblEmer1
        '
        Me.lblEmer1.AutoSize = True
        Me.lblEmer1.Location = New System.Drawing.Point(498, 14)
        Me.lblEmer1.Name = "lblEmer1"
        Me.lblEmer1.Size = New System.Drawing.Size(137, 13)
        Me.lblEmer1.TabIndex = 13
        Me.lblEmer1.Text = "Primary Emergency Contact"
        '
        'txtPhy3Type
        '
        Me.txtPhy3Type.Location = New System.Drawing.Point(801, 192)
        Me.txtPhy3Type.Name = "txtPhy3Type"
        Me.txtPhy3Type.Size = New System.Drawing.Size(101, 20)
        Me.txtPhy3Type.TabIndex = 34
        '
        'txtPhy2Type
        '
        Me.txtPhy2Type.Location = New System.Drawing.Point(801, 153)
        Me.txtPhy2Type.Name = "txtPhy2Type"
        Me.txtPhy2Type.Size = New System.Drawing.Size(101, 20)
        Me.txtPhy2Type.TabIndex = 31
        '
        'txtPhy1Type
        '
        Me.txtPhy1Type.Location = New System.Drawing.Point(801, 111)
        Me.txtPhy1Type.Name = "txtPhy1Type"
        Me.txtPhy1Type.Size = New System.Drawing.Size(101, 20)
        Me.txtPhy1Type.TabIndex = 28
        '
        'txtEmer2Relate
        '
        Me.txtEmer2Relate.Location = New System.Drawing.Point(801, 70)
        Me.txtEmer2Relate.Name = "txtEmer2Relate"
        Me.txtEmer2Relate.Size = New System.Drawing.Size(101, 20)
        Me.txtEmer2Relate.TabIndex = 25
        '
        'txtEmer1Relate
        '
        Me.txtEmer1Relate.Location = New System.Drawing.Point(801, 29)
        Me.txtEmer1Relate.Name = "txtEmer1Relate"
        Me.txtEmer1Relate.Size = New System.Drawing.Size(101, 20)
        Me.txtEmer1Relate.TabIndex = 22
        '
        'txtPhy3Tel
        '
        Me.txtPhy3Tel.Location = New System.Drawing.Point(672, 192)
        Me.txtPhy3Tel.Name = "txtPhy3Tel"
        Me.txtPhy3Tel.Size = New System.Drawing.Size(112, 20)
        Me.txtPhy3Tel.TabIndex = 33
        '
        'txtPhy2Tel
        '
        Me.txtPhy2Tel.Location = New System.Drawing.Point(672, 153)
        Me.txtPhy2Tel.Name = "txtPhy2Tel"
        Me.txtPhy2Tel.Size = New System.Drawing.Size(112, 20)
        Me.txtPhy2Tel.TabIndex = 30
        '
        'txtPhy1Tel
        '
        Me.txtPhy1Tel.Location = New System.Drawing.Point(672, 111)
        Me.txtPhy1Tel.Name = "txtPhy1Tel"
        Me.txtPhy1Tel.Size = New System.Drawing.Size(112, 20)
        Me.txtPhy1Tel.TabIndex = 27
        '
        'txtPhy3
        '
        Me.txtPhy3.Location = New System.Drawing.Point(501, 192)
        Me.txtPhy3.Name = "txtPhy3"
        Me.txtPhy3.Size = New System.Drawing.Size(154, 20)
        Me.txtPhy3.TabIndex = 32
        '
        'txtEmer2Tel
        '
        Me.txtEmer2Tel.Location = New System.Drawing.Point(672, 70)
        Me.txtEmer2Tel.Name = "txtEmer2Tel"
        Me.txtEmer2Tel.Size = New System.Drawing.Size(112, 20)
        Me.txtEmer2Tel.TabIndex = 24
        '
        'txtPhy2
        '
        Me.txtPhy2.Location = New System.Drawing.Point(501, 153)
        Me.txtPhy2.Name = "txtPhy2"
        Me.txtPhy2.Size = New System.Drawing.Size(154, 20)
        Me.txtPhy2.TabIndex = 29
        '
        'txtPhy1
        '
        Me.txtPhy1.Location = New System.Drawing.Point(501, 111)
        Me.txtPhy1.Name = "txtPhy1"
        Me.txtPhy1.Size = New System.Drawing.Size(154, 20)
        Me.txtPhy1.TabIndex = 26
        '
        'txtEmer2
        '
        Me.txtEmer2.Location = New System.Drawing.Point(501, 70)
        Me.txtEmer2.Name = "txtEmer2"
        Me.txtEmer2.Size = New System.Drawing.Size(154, 20)
        Me.txtEmer2.TabIndex = 23
        '
        'txtEmer1Tel
        '
        Me.txtEmer1Tel.Location = New System.Drawing.Point(672, 29)
        Me.txtEmer1Tel.Name = "txtEmer1Tel"
        Me.txtEmer1Tel.Size = New System.Drawing.Size(112, 20)
        Me.txtEmer1Tel.TabIndex = 21
        '
        'txtEmer1
        '
        Me.txtEmer1.Location = New System.Drawing.Point(501, 29)
        Me.txtEmer1.Name = "txtEmer1"
        Me.txtEmer1.Size = New System.Drawing.Size(154, 20)
        Me.txtEmer1.TabIndex = 20
        '
        'lblHealthIns
        '
        Me.lblHealthIns.AutoSize = True
        Me.lblHealthIns.Location = New System.Drawing.Point(307, 259)
        Me.lblHealthIns.Name = "lblHealthIns"
        Me.lblHealthIns.Size = New System.Drawing.Size(102, 13)
        Me.lblHealthIns.TabIndex = 11
        Me.lblHealthIns.Text = "Health Insurance ID"
        '
        'lblHealthInsGrp
        '
        Me.lblHealthInsGrp.AutoSize = True
        Me.lblHealthInsGrp.Location = New System.Drawing.Point(621, 259)
        Me.lblHealthInsGrp.Name = "lblHealthInsGrp"
        Me.lblHealthInsGrp.Size = New System.Drawing.Size(134, 13)
        Me.lblHealthInsGrp.TabIndex = 11
        Me.lblHealthInsGrp.Text = "Health Insurance Group ID"
        '
        'lblHealthInsTel
        '
        Me.lblHealthInsTel.AutoSize = True
        Me.lblHealthInsTel.Location = New System.Drawing.Point(773, 259)
        Me.lblHealthInsTel.Name = "lblHealthInsTel"
        Me.lblHealthInsTel.Size = New System.Drawing.Size(112, 13)
        Me.lblHealthInsTel.TabIndex = 11
        Me.lblHealthInsTel.Text = "Health Ins. Telephone"
        '
        'lblHealthInsCo
        '
        Me.lblHealthInsCo.AutoSize = True
        Me.lblHealthInsCo.Location = New System.Drawing.Point(469, 260)
        Me.lblHealthInsCo.Name = "lblHealthInsCo"
        Me.lblHealthInsCo.Size = New System.Drawing.Size(104, 13)
        Me.lblHealthInsCo.TabIndex = 11
        Me.lblHealthInsCo.Text = "Health Insurance Co"
        '
        'lblMedicaid
        '
        Me.lblMedicaid.AutoSize = True
        Me.lblMedicaid.Location = New System.Drawing.Point(165, 260)
        Me.lblMedicaid.Name = "lblMedicaid"
        Me.lblMedicaid.Size = New System.Drawing.Size(95, 13)
        Me.lblMedicaid.TabIndex = 11
        Me.lblMedicaid.Text = "Medicaid ID, State"
        '
        'lblSS
        '
        Me.lblSS.AutoSize = True
        Me.lblSS.Location = New System.Drawing.Point(22, 215)
        Me.lblSS.Name = "lblSS"
        Me.lblSS.Size = New System.Drawing.Size(77, 13)
        Me.lblSS.TabIndex = 11
        Me.lblSS.Text = "Social Security"
        '
        'lblMedicare
        '
        Me.lblMedicare.AutoSize = True
        Me.lblMedicare.Location = New System.Drawing.Point(23, 260)
        Me.lblMedicare.Name = "lblMedicare"
        Me.lblMedicare.Size = New System.Drawing.Size(65, 13)
        Me.lblMedicare.TabIndex = 11
        Me.lblMedicare.Text = "Medicare ID"
        '
        'txtHealthIns
        '
        Me.txtHealthIns.Location = New System.Drawing.Point(310, 275)
        Me.txtHealthIns.Name = "txtHealthIns"
        Me.txtHealthIns.Size = New System.Drawing.Size(144, 20)
        Me.txtHealthIns.TabIndex = 16
        '
        'txtHealthInsGrp
        '
        Me.txtHealthInsGrp.Location = New System.Drawing.Point(623, 275)
        Me.txtHealthInsGrp.Name = "txtHealthInsGrp"
        Me.txtHealthInsGrp.Size = New System.Drawing.Size(135, 20)
        Me.txtHealthInsGrp.TabIndex = 18
        '
        'txtHealthInsTel
        '
        Me.txtHealthInsTel.Location = New System.Drawing.Point(776, 275)
        Me.txtHealthInsTel.Name = "txtHealthInsTel"
        Me.txtHealthInsTel.Size = New System.Drawing.Size(126, 20)
        Me.txtHealthInsTel.TabIndex = 19
        '
        'txtHealthInsCo
        '
        Me.txtHealthInsCo.Location = New System.Drawing.Point(471, 275)
        Me.txtHealthInsCo.Name = "txtHealthInsCo"
        Me.txtHealthInsCo.Size = New System.Drawing.Size(135, 20)
        Me.txtHealthInsCo.TabIndex = 17
        '
        'txtMedicaid
        '
        Me.txtMedicaid.Location = New System.Drawing.Point(168, 275)
        Me.txtMedicaid.Name = "txtMedicaid"
        Me.txtMedicaid.Size = New System.Drawing.Size(126, 20)
        Me.txtMedicaid.TabIndex = 15
        '
        'txtSS
        '
        Me.txtSS.Location = New System.Drawing.Point(22, 231)
        Me.txtSS.Name = "txtSS"
        Me.txtSS.Size = New System.Drawing.Size(135, 20)
        Me.txtSS.TabIndex = 9
        '
        'txtMedicare
        '
        Me.txtMedicare.Location = New System.Drawing.Point(22, 275)
        Me.txtMedicare.Name = "txtMedicare"
        Me.txtMedicare.Size = New System.Drawing.Size(128, 20)
        Me.txtMedicare.TabIndex = 14
        '
        'lblAgeYears
        '
        Me.lblAgeYears.AutoSize = True
        Me.lblAgeYears.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAgeYears.Location = New System.Drawing.Point(274, 189)
        Me.lblAgeYears.Name = "lblAgeYears"
        Me.lblAgeYears.Size = New System.Drawing.Size(2, 15)
        Me.lblAgeYears.TabIndex = 9
        Me.lblAgeYears.UseCompatibleTextRendering = True
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Location = New System.Drawing.Point(243, 189)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(32, 13)
        Me.lblAge.TabIndex = 8
        Me.lblAge.Text = "Age: "
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(451, 215)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(73, 13)
        Me.lblEmail.TabIndex = 6
        Me.lblEmail.Text = "Email Address"
        '
        'lblCell
        '
        Me.lblCell.AutoSize = True
        Me.lblCell.Location = New System.Drawing.Point(310, 215)
        Me.lblCell.Name = "lblCell"
        Me.lblCell.Size = New System.Drawing.Size(58, 13)
        Me.lblCell.TabIndex = 6
        Me.lblCell.Text = "Cell Phone"
        '
        'lblHomeTel
        '
        Me.lblHomeTel.AutoSize = True
        Me.lblHomeTel.Location = New System.Drawing.Point(170, 215)
        Me.lblHomeTel.Name = "lblHomeTel"
        Me.lblHomeTel.Size = New System.Drawing.Size(69, 13)
        Me.lblHomeTel.TabIndex = 6
        Me.lblHomeTel.Text = "Home Phone"
        '
        'lblDoB
        '
        Me.lblDoB.AutoSize = True
        Me.lblDoB.Location = New System.Drawing.Point(23, 169)
        Me.lblDoB.Name = "lblDoB"
        Me.lblDoB.Size = New System.Drawing.Size(66, 13)
        Me.lblDoB.TabIndex = 6
        Me.lblDoB.Text = "Date of Birth"
        '
        'lblMyPic
        '
        Me.lblMyPic.AutoSize = True
        Me.lblMyPic.Location = New System.Drawing.Point(342, 14)
        Me.lblMyPic.Name = "lblMyPic"
        Me.lblMyPic.Size = New System.Drawing.Size(57, 13)
        Me.lblMyPic.TabIndex = 4
        Me.lblMyPic.Text = "My Picture"
        '
        'imgMyPic
        '
        Me.imgMyPic.Image = My.Resources.Resources.CaduceusMedicalSymbol
        Me.imgMyPic.InitialImage = My.Resources.Resources.CaduceusMedicalSymbol
        Me.imgMyPic.Location = New System.Drawing.Point(345, 30)
        Me.imgMyPic.Name = "imgMyPic"
        Me.imgMyPic.Size = New System.Drawing.Size(135, 115)
        Me.imgMyPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgMyPic.TabIndex = 3
        Me.imgMyPic.TabStop = False
        '
        'txtStreetAddr
        '
        Me.txtStreetAddr.Location = New System.Drawing.Point(22, 106)
        Me.txtStreetAddr.Name = "txtStreetAddr"
        Me.txtStreetAddr.Size = New System.Drawing.Size(283, 20)
        Me.txtStreetAddr.TabIndex = 3
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Location = New System.Drawing.Point(172, 31)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(133, 20)
        Me.txtMiddleName.TabIndex = 1
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(22, 32)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(140, 20)
        Me.txtFirstName.TabIndex = 0
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(22, 68)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(283, 20)
        Me.txtLastName.TabIndex = 2
        '
        'DateTimePicDoB
        '
        Me.DateTimePicDoB.Location = New System.Drawing.Point(22, 186)
        Me.DateTimePicDoB.Name = "DateTimePicDoB"
        Me.DateTimePicDoB.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicDoB.TabIndex = 7
        '
        'lblStreet
        '
        Me.lblStreet.AutoSize = True
        Me.lblStreet.Location = New System.Drawing.Point(22, 91)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(35, 13)
        Me.lblStreet.TabIndex = 0
        Me.lblStreet.Text = "Street"
        '
        'lblMiddleName
        '
        Me.lblMiddleName.AutoSize = True
        Me.lblMiddleName.Location = New System.Drawing.Point(172, 15)
        Me.lblMiddleName.Name = "lblMiddleName"
        Me.lblMiddleName.Size = New System.Drawing.Size(69, 13)
        Me.lblMiddleName.TabIndex = 0
        Me.lblMiddleName.Text = "Middle Name"
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.ForeColor = System.Drawing.Color.White
        Me.lblFirstName.Location = New System.Drawing.Point(19, 16)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(57, 13)
        Me.lblFirstName.TabIndex = 0
        Me.lblFirstName.Text = "First Name"
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(20, 52)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(58, 13)
        Me.lblLastName.TabIndex = 0
        Me.lblLastName.Text = "Last Name"
        '
        'lblLogIt
        '
        Me.lblLogIt.AutoSize = True
        Me.lblLogIt.Location = New System.Drawing.Point(260, 46)
        Me.lblLogIt.Name = "lblLogIt"
        Me.lblLogIt.Size = New System.Drawing.Size(0, 13)
        Me.lblLogIt.TabIndex = 0
        '
        'lblAppTitle
        '
        Me.lblAppTitle.AutoSize = True
        Me.lblAppTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblAppTitle.Location = New System.Drawing.Point(31, 37)
        Me.lblAppTitle.Name = "lblAppTitle"
        Me.lblAppTitle.Size = New System.Drawing.Size(208, 26)
        Me.lblAppTitle.TabIndex = 0
        Me.lblAppTitle.Text = "My Health Snapshot"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadToolStripMenuItem, Me.PrintToolStripMenuItem, Me.SaveToolStripMenuItem, Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadToolStripMenuItem
        '
        Me.LoadToolStripMenuItem.Name = "LoadToolStripMenuItem"
        Me.LoadToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.LoadToolStripMenuItem.Text = "Load"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.QuitToolStripMenuItem.Text = "Quit"
        '
        'OpenPicFileDialog
        '
        Me.OpenPicFileDialog.Filter = "Image Files |*.jpg;*.gif;*.png;*.tif"
        Me.OpenPicFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.AdvancedMenuItem, Me.HelpMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(999, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MainMenu"
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileOpenMenuItem, Me.FilePrintMenuItem, Me.FileSaveMenuItem, Me.FileExitMenuItem})
        Me.FileMenuItem.Name = "FileMenuItem"
        Me.FileMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileMenuItem.Text = "&File"
        '
        'FileOpenMenuItem
        '
        Me.FileOpenMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMySSToolStripMenuItem, Me.OpenOtherSSToolStripMenuItem})
        Me.FileOpenMenuItem.Name = "FileOpenMenuItem"
        Me.FileOpenMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FileOpenMenuItem.Text = "&Open"
        '
        'OpenMySSToolStripMenuItem
        '
        Me.OpenMySSToolStripMenuItem.Name = "OpenMySSToolStripMenuItem"
        Me.OpenMySSToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OpenMySSToolStripMenuItem.Text = "&My Snapshot"
        '
        'OpenOtherSSToolStripMenuItem
        '
        Me.OpenOtherSSToolStripMenuItem.Name = "OpenOtherSSToolStripMenuItem"
        Me.OpenOtherSSToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.OpenOtherSSToolStripMenuItem.Text = "&Other Snapshot"
        '
        'FilePrintMenuItem
        '
        Me.FilePrintMenuItem.Name = "FilePrintMenuItem"
        Me.FilePrintMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FilePrintMenuItem.Text = "&Print to Browser"
        '
        'FileSaveMenuItem
        '
        Me.FileSaveMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveMySSMenuItem, Me.SaveOtherSSMenuItem})
        Me.FileSaveMenuItem.Name = "FileSaveMenuItem"
        Me.FileSaveMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FileSaveMenuItem.Text = "&Save"
        '
        'SaveMySSMenuItem
        '
        Me.SaveMySSMenuItem.Name = "SaveMySSMenuItem"
        Me.SaveMySSMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.SaveMySSMenuItem.Text = "&My Snapshot"
        '
        'SaveOtherSSMenuItem
        '
        Me.SaveOtherSSMenuItem.Name = "SaveOtherSSMenuItem"
        Me.SaveOtherSSMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.SaveOtherSSMenuItem.Text = "&Other Snapshot"
        '
        'FileExitMenuItem
        '
        Me.FileExitMenuItem.Name = "FileExitMenuItem"
        Me.FileExitMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FileExitMenuItem.Text = "E&xit"
        '
        'AdvancedMenuItem
        '
        Me.AdvancedMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdvancedVCardMenuItem, Me.AdvancedXMLMenuItem})
        Me.AdvancedMenuItem.Name = "AdvancedMenuItem"
        Me.AdvancedMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.AdvancedMenuItem.Text = "&Advanced"
        '
        'AdvancedVCardMenuItem
        '
        Me.AdvancedVCardMenuItem.Name = "AdvancedVCardMenuItem"
        Me.AdvancedVCardMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AdvancedVCardMenuItem.Text = "Create &VCard"
        '
        'AdvancedXMLMenuItem
        '
        Me.AdvancedXMLMenuItem.Name = "AdvancedXMLMenuItem"
        Me.AdvancedXMLMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.AdvancedXMLMenuItem.Text = "Export to &XML"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpIntroductionMenuItem, Me.HelpLicenseMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.HelpAboutMenuItem})
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenuItem.Text = "&Help"
        '
        'HelpIntroductionMenuItem
        '
        Me.HelpIntroductionMenuItem.Name = "HelpIntroductionMenuItem"
        Me.HelpIntroductionMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.HelpIntroductionMenuItem.Text = "Introduction"
        '
        'HelpLicenseMenuItem
        '
        Me.HelpLicenseMenuItem.Name = "HelpLicenseMenuItem"
        Me.HelpLicenseMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.HelpLicenseMenuItem.Text = "License"
        '
        'HelpAboutMenuItem
        '
        Me.HelpAboutMenuItem.Name = "HelpAboutMenuItem"
        Me.HelpAboutMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.HelpAboutMenuItem.Text = "About"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "dat"
        Me.SaveFileDialog1.Filter = "Binary Data Files (*.dat) |*.dat"
        '
        'OpenRecordFileDialog
        '
        Me.OpenRecordFileDialog.DefaultExt = "dat"
        Me.OpenRecordFileDialog.FileName = "MyHRFile.dat"
        Me.OpenRecordFileDialog.Filter = "Binary Data Files (*.dat) |*.dat"
        Me.OpenRecordFileDialog.FilterIndex = 2
        '
        'TabCtrl
        '
        Me.TabCtrl.Controls.Add(Me.TabMeds)
        Me.TabCtrl.Controls.Add(Me.TabAllergies)
        Me.TabCtrl.Controls.Add(Me.TabVitals)
        Me.TabCtrl.Controls.Add(Me.TabBMI)
        Me.TabCtrl.Controls.Add(Me.TabCondition)
        Me.TabCtrl.Controls.Add(Me.TabDiet)
        Me.TabCtrl.Controls.Add(Me.TabHistory)
        Me.TabCtrl.Controls.Add(Me.TabSurgeries)
        Me.TabCtrl.Controls.Add(Me.TabLabs)
        Me.TabCtrl.Location = New System.Drawing.Point(35, 406)
        Me.TabCtrl.Name = "TabCtrl"
        Me.TabCtrl.SelectedIndex = 0
        Me.TabCtrl.Size = New System.Drawing.Size(938, 292)
        Me.TabCtrl.TabIndex = 9
        '
        'TabMeds
        '
        Me.TabMeds.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabMeds.Controls.Add(Me.gbView)
        Me.TabMeds.Controls.Add(Me.btnEditMed)
        Me.TabMeds.Controls.Add(Me.btnDelMed)
        Me.TabMeds.Controls.Add(Me.btnAddMed)
        Me.TabMeds.Controls.Add(Me.lvMedications)
        Me.TabMeds.Location = New System.Drawing.Point(4, 22)
        Me.TabMeds.Name = "TabMeds"
        Me.TabMeds.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMeds.Size = New System.Drawing.Size(930, 266)
        Me.TabMeds.TabIndex = 0
        Me.TabMeds.Text = "Medications"
        '
        'gbView
        '
        Me.gbView.Controls.Add(Me.rbDetails)
        Me.gbView.Controls.Add(Me.rbIconic)
        Me.gbView.Location = New System.Drawing.Point(797, 30)
        Me.gbView.Name = "gbView"
        Me.gbView.Size = New System.Drawing.Size(101, 76)
        Me.gbView.TabIndex = 4
        Me.gbView.TabStop = False
        Me.gbView.Text = "View"
        '
        'rbDetails
        '
        Me.rbDetails.AutoSize = True
        Me.rbDetails.Checked = True
        Me.rbDetails.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.rbDetails.Location = New System.Drawing.Point(11, 42)
        Me.rbDetails.Name = "rbDetails"
        Me.rbDetails.Size = New System.Drawing.Size(57, 17)
        Me.rbDetails.TabIndex = 1
        Me.rbDetails.TabStop = True
        Me.rbDetails.Text = "Details"
        Me.rbDetails.UseVisualStyleBackColor = True
        '
        'rbIconic
        '
        Me.rbIconic.AutoSize = True
        Me.rbIconic.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.rbIconic.Location = New System.Drawing.Point(11, 19)
        Me.rbIconic.Name = "rbIconic"
        Me.rbIconic.Size = New System.Drawing.Size(51, 17)
        Me.rbIconic.TabIndex = 0
        Me.rbIconic.Text = "Icons"
        Me.rbIconic.UseVisualStyleBackColor = True
        '
        'btnEditMed
        '
        Me.btnEditMed.Location = New System.Drawing.Point(797, 165)
        Me.btnEditMed.Name = "btnEditMed"
        Me.btnEditMed.Size = New System.Drawing.Size(101, 23)
        Me.btnEditMed.TabIndex = 2
        Me.btnEditMed.Text = "Edit Med"
        Me.btnEditMed.UseVisualStyleBackColor = True
        '
        'btnDelMed
        '
        Me.btnDelMed.Location = New System.Drawing.Point(797, 208)
        Me.btnDelMed.Name = "btnDelMed"
        Me.btnDelMed.Size = New System.Drawing.Size(101, 23)
        Me.btnDelMed.TabIndex = 3
        Me.btnDelMed.Text = "Delete Med"
        Me.btnDelMed.UseVisualStyleBackColor = True
        '
        'btnAddMed
        '
        Me.btnAddMed.Location = New System.Drawing.Point(797, 122)
        Me.btnAddMed.Name = "btnAddMed"
        Me.btnAddMed.Size = New System.Drawing.Size(101, 23)
        Me.btnAddMed.TabIndex = 1
        Me.btnAddMed.Text = "Add a Med"
        Me.btnAddMed.UseVisualStyleBackColor = True
        '
        'lvMedications
        '
        Me.lvMedications.AllowDrop = True
        Me.lvMedications.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMedName, Me.colMedReason, Me.colMedType, Me.colMedDosage, Me.colMedTaken, Me.colMedStored, Me.colMedComment})
        Me.lvMedications.ContextMenuStrip = Me.ctxSortMenu
        Me.lvMedications.FullRowSelect = True
        Me.lvMedications.GridLines = True
        Me.lvMedications.LargeImageList = Me.ilMedsLarge
        Me.lvMedications.Location = New System.Drawing.Point(18, 17)
        Me.lvMedications.Name = "lvMedications"
        Me.lvMedications.ShowGroups = False
        Me.lvMedications.Size = New System.Drawing.Size(762, 230)
        Me.lvMedications.SmallImageList = Me.ilMedsSmall
        Me.lvMedications.TabIndex = 0
        Me.lvMedications.TabStop = False
        Me.lvMedications.UseCompatibleStateImageBehavior = False
        Me.lvMedications.View = System.Windows.Forms.View.Details
        '
        'colMedName
        '
        Me.colMedName.Text = "Name of Medication"
        Me.colMedName.Width = 134
        '
        'colMedReason
        '
        Me.colMedReason.Text = "Reason for Med"
        Me.colMedReason.Width = 139
        '
        'colMedType
        '
        Me.colMedType.Text = "Type"
        Me.colMedType.Width = 40
        '
        'colMedDosage
        '
        Me.colMedDosage.Text = "Dosage"
        Me.colMedDosage.Width = 56
        '
        'colMedTaken
        '
        Me.colMedTaken.Text = "When Taken"
        Me.colMedTaken.Width = 108
        '
        'colMedStored
        '
        Me.colMedStored.Text = "Where Stored"
        Me.colMedStored.Width = 104
        '
        'colMedComment
        '
        Me.colMedComment.Text = "Please Note"
        Me.colMedComment.Width = 177
        '
        'ctxSortMenu
        '
        Me.ctxSortMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortToolStripMenuItem})
        Me.ctxSortMenu.Name = "ctxSortMenu"
        Me.ctxSortMenu.Size = New System.Drawing.Size(128, 26)
        '
        'SortToolStripMenuItem
        '
        Me.SortToolStripMenuItem.Name = "SortToolStripMenuItem"
        Me.SortToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.SortToolStripMenuItem.Text = "Sort Table"
        '
        'ilMedsLarge
        '
        Me.ilMedsLarge.ImageStream = CType(resources.GetObject("ilMedsLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilMedsLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.ilMedsLarge.Images.SetKeyName(0, "Vial-Pills.png")
        '
        'ilMedsSmall
        '
        Me.ilMedsSmall.ImageStream = CType(resources.GetObject("ilMedsSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilMedsSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.ilMedsSmall.Images.SetKeyName(0, "Vial-Pills.png")
        '
        'TabAllergies
        '
        Me.TabAllergies.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabAllergies.Controls.Add(Me.lblAllHelp)
        Me.TabAllergies.Controls.Add(Me.btnAllClear)
        Me.TabAllergies.Controls.Add(Me.txtAllergies)
        Me.TabAllergies.Location = New System.Drawing.Point(4, 22)
        Me.TabAllergies.Name = "TabAllergies"
        Me.TabAllergies.Size = New System.Drawing.Size(930, 266)
        Me.TabAllergies.TabIndex = 5
        Me.TabAllergies.Text = "Allergies"
        '
        'lblAllHelp
        '
        Me.lblAllHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblAllHelp.Location = New System.Drawing.Point(622, 32)
        Me.lblAllHelp.Name = "lblAllHelp"
        Me.lblAllHelp.Size = New System.Drawing.Size(276, 173)
        Me.lblAllHelp.TabIndex = 2
        Me.lblAllHelp.Text = resources.GetString("lblAllHelp.Text")
        '
        'btnAllClear
        '
        Me.btnAllClear.Location = New System.Drawing.Point(620, 226)
        Me.btnAllClear.Name = "btnAllClear"
        Me.btnAllClear.Size = New System.Drawing.Size(101, 23)
        Me.btnAllClear.TabIndex = 1
        Me.btnAllClear.Text = "Clear"
        Me.btnAllClear.UseVisualStyleBackColor = True
        '
        'txtAllergies
        '
        Me.txtAllergies.Location = New System.Drawing.Point(18, 17)
        Me.txtAllergies.Multiline = True
        Me.txtAllergies.Name = "txtAllergies"
        Me.txtAllergies.Size = New System.Drawing.Size(584, 232)
        Me.txtAllergies.TabIndex = 0
        '
        'TabVitals
        '
        Me.TabVitals.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabVitals.Controls.Add(Me.txtVitalsPrt)
        Me.TabVitals.Controls.Add(Me.lblVitalsPrt)
        Me.TabVitals.Controls.Add(Me.btnVitDelete)
        Me.TabVitals.Controls.Add(Me.btnVitEdit)
        Me.TabVitals.Controls.Add(Me.btnVitAdd)
        Me.TabVitals.Controls.Add(Me.lblVitHelp)
        Me.TabVitals.Controls.Add(Me.lvVitals)
        Me.TabVitals.Location = New System.Drawing.Point(4, 22)
        Me.TabVitals.Name = "TabVitals"
        Me.TabVitals.Padding = New System.Windows.Forms.Padding(3)
        Me.TabVitals.Size = New System.Drawing.Size(930, 266)
        Me.TabVitals.TabIndex = 1
        Me.TabVitals.Text = "Vitals"
        '
        'txtVitalsPrt
        '
        Me.txtVitalsPrt.Location = New System.Drawing.Point(849, 223)
        Me.txtVitalsPrt.Name = "txtVitalsPrt"
        Me.txtVitalsPrt.Size = New System.Drawing.Size(32, 20)
        Me.txtVitalsPrt.TabIndex = 3
        Me.txtVitalsPrt.Text = "10"
        '
        'lblVitalsPrt
        '
        Me.lblVitalsPrt.AutoSize = True
        Me.lblVitalsPrt.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblVitalsPrt.Location = New System.Drawing.Point(812, 226)
        Me.lblVitalsPrt.Name = "lblVitalsPrt"
        Me.lblVitalsPrt.Size = New System.Drawing.Size(31, 13)
        Me.lblVitalsPrt.TabIndex = 3
        Me.lblVitalsPrt.Text = "Print:"
        '
        'btnVitDelete
        '
        Me.btnVitDelete.Location = New System.Drawing.Point(797, 194)
        Me.btnVitDelete.Name = "btnVitDelete"
        Me.btnVitDelete.Size = New System.Drawing.Size(101, 23)
        Me.btnVitDelete.TabIndex = 2
        Me.btnVitDelete.Text = "Delete"
        Me.btnVitDelete.UseVisualStyleBackColor = True
        '
        'btnVitEdit
        '
        Me.btnVitEdit.Location = New System.Drawing.Point(797, 165)
        Me.btnVitEdit.Name = "btnVitEdit"
        Me.btnVitEdit.Size = New System.Drawing.Size(101, 23)
        Me.btnVitEdit.TabIndex = 1
        Me.btnVitEdit.Text = "Edit"
        Me.btnVitEdit.UseVisualStyleBackColor = True
        '
        'btnVitAdd
        '
        Me.btnVitAdd.Location = New System.Drawing.Point(797, 136)
        Me.btnVitAdd.Name = "btnVitAdd"
        Me.btnVitAdd.Size = New System.Drawing.Size(101, 23)
        Me.btnVitAdd.TabIndex = 0
        Me.btnVitAdd.Text = "Add"
        Me.btnVitAdd.UseVisualStyleBackColor = True
        '
        'lblVitHelp
        '
        Me.lblVitHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblVitHelp.Location = New System.Drawing.Point(794, 19)
        Me.lblVitHelp.Name = "lblVitHelp"
        Me.lblVitHelp.Size = New System.Drawing.Size(130, 113)
        Me.lblVitHelp.TabIndex = 10
        Me.lblVitHelp.Text = "Instructions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add as many Vitals Statistics as" & _
            " needed using buttons below.  Also, you can add multiple vitals by dragging a file" & _
            " with Comma Seperated Values (CSV) to the table." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lvVitals
        '
        Me.lvVitals.AllowDrop = True
        Me.lvVitals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colVitDateTime, Me.colVitSys, Me.colVitDia, Me.colVitPulse, Me.colVitTemp, Me.colVitResp, Me.colVitBG, Me.colVitComment})
        Me.lvVitals.ContextMenuStrip = Me.ctxSortMenu
        Me.lvVitals.FullRowSelect = True
        Me.lvVitals.GridLines = True
        Me.lvVitals.Location = New System.Drawing.Point(18, 17)
        Me.lvVitals.Name = "lvVitals"
        Me.lvVitals.ShowGroups = False
        Me.lvVitals.Size = New System.Drawing.Size(762, 230)
        Me.lvVitals.TabIndex = 0
        Me.lvVitals.TabStop = False
        Me.lvVitals.UseCompatibleStateImageBehavior = False
        Me.lvVitals.View = System.Windows.Forms.View.Details
        '
        'colVitDateTime
        '
        Me.colVitDateTime.Text = "Date & Time"
        Me.colVitDateTime.Width = 146
        '
        'colVitSys
        '
        Me.colVitSys.Text = "Systolic"
        Me.colVitSys.Width = 51
        '
        'colVitDia
        '
        Me.colVitDia.Text = "Diastolic"
        Me.colVitDia.Width = 53
        '
        'colVitPulse
        '
        Me.colVitPulse.Text = "Pulse (B/min)"
        Me.colVitPulse.Width = 77
        '
        'colVitTemp
        '
        Me.colVitTemp.Text = "Temp (F)"
        Me.colVitTemp.Width = 55
        '
        'colVitResp
        '
        Me.colVitResp.Text = "Resp (B/min)"
        Me.colVitResp.Width = 76
        '
        'colVitBG
        '
        Me.colVitBG.Text = "BG (mg/dL)"
        Me.colVitBG.Width = 68
        '
        'colVitComment
        '
        Me.colVitComment.Text = "Please Note"
        Me.colVitComment.Width = 237
        '
        'TabBMI
        '
        Me.TabBMI.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabBMI.Controls.Add(Me.txtBMIPrt)
        Me.TabBMI.Controls.Add(Me.lblBMIPrt)
        Me.TabBMI.Controls.Add(Me.btnBMIDelete)
        Me.TabBMI.Controls.Add(Me.btnBMIEdit)
        Me.TabBMI.Controls.Add(Me.btnBMIAdd)
        Me.TabBMI.Controls.Add(Me.lblBMIHelp)
        Me.TabBMI.Controls.Add(Me.lvBMI)
        Me.TabBMI.Location = New System.Drawing.Point(4, 22)
        Me.TabBMI.Name = "TabBMI"
        Me.TabBMI.Size = New System.Drawing.Size(930, 266)
        Me.TabBMI.TabIndex = 8
        Me.TabBMI.Text = "BMI"
        '
        'txtBMIPrt
        '
        Me.txtBMIPrt.Location = New System.Drawing.Point(849, 223)
        Me.txtBMIPrt.Name = "txtBMIPrt"
        Me.txtBMIPrt.Size = New System.Drawing.Size(32, 20)
        Me.txtBMIPrt.TabIndex = 3
        Me.txtBMIPrt.Text = "10"
        '
        'lblBMIPrt
        '
        Me.lblBMIPrt.AutoSize = True
        Me.lblBMIPrt.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblBMIPrt.Location = New System.Drawing.Point(812, 226)
        Me.lblBMIPrt.Name = "lblBMIPrt"
        Me.lblBMIPrt.Size = New System.Drawing.Size(31, 13)
        Me.lblBMIPrt.TabIndex = 6
        Me.lblBMIPrt.Text = "Print:"
        '
        'btnBMIDelete
        '
        Me.btnBMIDelete.Location = New System.Drawing.Point(797, 193)
        Me.btnBMIDelete.Name = "btnBMIDelete"
        Me.btnBMIDelete.Size = New System.Drawing.Size(101, 23)
        Me.btnBMIDelete.TabIndex = 2
        Me.btnBMIDelete.Text = "Delete"
        Me.btnBMIDelete.UseVisualStyleBackColor = True
        '
        'btnBMIEdit
        '
        Me.btnBMIEdit.Location = New System.Drawing.Point(797, 164)
        Me.btnBMIEdit.Name = "btnBMIEdit"
        Me.btnBMIEdit.Size = New System.Drawing.Size(101, 23)
        Me.btnBMIEdit.TabIndex = 1
        Me.btnBMIEdit.Text = "Edit"
        Me.btnBMIEdit.UseVisualStyleBackColor = True
        '
        'btnBMIAdd
        '
        Me.btnBMIAdd.Location = New System.Drawing.Point(797, 135)
        Me.btnBMIAdd.Name = "btnBMIAdd"
        Me.btnBMIAdd.Size = New System.Drawing.Size(101, 23)
        Me.btnBMIAdd.TabIndex = 0
        Me.btnBMIAdd.Text = "Add"
        Me.btnBMIAdd.UseVisualStyleBackColor = True
        '
        'lblBMIHelp
        '
        Me.lblBMIHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblBMIHelp.Location = New System.Drawing.Point(794, 19)
        Me.lblBMIHelp.Name = "lblBMIHelp"
        Me.lblBMIHelp.Size = New System.Drawing.Size(130, 113)
        Me.lblBMIHelp.TabIndex = 4
        Me.lblBMIHelp.Text = "Instructions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add as many Statistics as" & _
            " needed using buttons below.  Also, you can add multiple Statistics by dragging a" & _
            " file with Comma Seperated Values (CSV) to the table." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lvBMI
        '
        Me.lvBMI.AllowDrop = True
        Me.lvBMI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colBMIDateTime, Me.colBMIWeight, Me.colBMIHeight, Me.colBMIbmi, Me.colBMIClass, Me.colBMIComment})
        Me.lvBMI.ContextMenuStrip = Me.ctxSortMenu
        Me.lvBMI.FullRowSelect = True
        Me.lvBMI.GridLines = True
        Me.lvBMI.Location = New System.Drawing.Point(18, 17)
        Me.lvBMI.Name = "lvBMI"
        Me.lvBMI.Size = New System.Drawing.Size(762, 230)
        Me.lvBMI.TabIndex = 0
        Me.lvBMI.TabStop = False
        Me.lvBMI.UseCompatibleStateImageBehavior = False
        Me.lvBMI.View = System.Windows.Forms.View.Details
        '
        'colBMIDateTime
        '
        Me.colBMIDateTime.Text = "Date & Time"
        Me.colBMIDateTime.Width = 146
        '
        'colBMIWeight
        '
        Me.colBMIWeight.Text = "Weight (lbs)"
        Me.colBMIWeight.Width = 89
        '
        'colBMIHeight
        '
        Me.colBMIHeight.Text = "Height (ins)"
        Me.colBMIHeight.Width = 88
        '
        'colBMIbmi
        '
        Me.colBMIbmi.Text = "Body Mass Index"
        Me.colBMIbmi.Width = 101
        '
        'colBMIClass
        '
        Me.colBMIClass.Text = "BMI Class"
        Me.colBMIClass.Width = 82
        '
        'colBMIComment
        '
        Me.colBMIComment.Text = "Please Note"
        Me.colBMIComment.Width = 250
        '
        'TabCondition
        '
        Me.TabCondition.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabCondition.Controls.Add(Me.lblGCHelp)
        Me.TabCondition.Controls.Add(Me.btnGCDelete)
        Me.TabCondition.Controls.Add(Me.txtGC)
        Me.TabCondition.Location = New System.Drawing.Point(4, 22)
        Me.TabCondition.Name = "TabCondition"
        Me.TabCondition.Size = New System.Drawing.Size(930, 266)
        Me.TabCondition.TabIndex = 3
        Me.TabCondition.Text = "General Condition"
        '
        'lblGCHelp
        '
        Me.lblGCHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblGCHelp.Location = New System.Drawing.Point(622, 32)
        Me.lblGCHelp.Name = "lblGCHelp"
        Me.lblGCHelp.Size = New System.Drawing.Size(276, 173)
        Me.lblGCHelp.TabIndex = 6
        Me.lblGCHelp.Text = resources.GetString("lblGCHelp.Text")
        '
        'btnGCDelete
        '
        Me.btnGCDelete.Location = New System.Drawing.Point(620, 226)
        Me.btnGCDelete.Name = "btnGCDelete"
        Me.btnGCDelete.Size = New System.Drawing.Size(101, 23)
        Me.btnGCDelete.TabIndex = 4
        Me.btnGCDelete.Text = "Clear"
        Me.btnGCDelete.UseVisualStyleBackColor = True
        '
        'txtGC
        '
        Me.txtGC.Location = New System.Drawing.Point(18, 17)
        Me.txtGC.Multiline = True
        Me.txtGC.Name = "txtGC"
        Me.txtGC.Size = New System.Drawing.Size(584, 232)
        Me.txtGC.TabIndex = 3
        '
        'TabDiet
        '
        Me.TabDiet.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabDiet.Controls.Add(Me.lblDietHelp)
        Me.TabDiet.Controls.Add(Me.btnDietClear)
        Me.TabDiet.Controls.Add(Me.txtDiet)
        Me.TabDiet.Location = New System.Drawing.Point(4, 22)
        Me.TabDiet.Name = "TabDiet"
        Me.TabDiet.Size = New System.Drawing.Size(930, 266)
        Me.TabDiet.TabIndex = 7
        Me.TabDiet.Text = "Diet"
        '
        'lblDietHelp
        '
        Me.lblDietHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDietHelp.Location = New System.Drawing.Point(622, 32)
        Me.lblDietHelp.Name = "lblDietHelp"
        Me.lblDietHelp.Size = New System.Drawing.Size(276, 173)
        Me.lblDietHelp.TabIndex = 6
        Me.lblDietHelp.Text = resources.GetString("lblDietHelp.Text")
        '
        'btnDietClear
        '
        Me.btnDietClear.Location = New System.Drawing.Point(620, 226)
        Me.btnDietClear.Name = "btnDietClear"
        Me.btnDietClear.Size = New System.Drawing.Size(101, 23)
        Me.btnDietClear.TabIndex = 4
        Me.btnDietClear.Text = "Clear"
        Me.btnDietClear.UseVisualStyleBackColor = True
        '
        'txtDiet
        '
        Me.txtDiet.Location = New System.Drawing.Point(18, 17)
        Me.txtDiet.Multiline = True
        Me.txtDiet.Name = "txtDiet"
        Me.txtDiet.Size = New System.Drawing.Size(584, 232)
        Me.txtDiet.TabIndex = 3
        '
        'TabHistory
        '
        Me.TabHistory.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabHistory.Controls.Add(Me.lblFamHelp)
        Me.TabHistory.Controls.Add(Me.btnFamClear)
        Me.TabHistory.Controls.Add(Me.txtFam)
        Me.TabHistory.Location = New System.Drawing.Point(4, 22)
        Me.TabHistory.Name = "TabHistory"
        Me.TabHistory.Size = New System.Drawing.Size(930, 266)
        Me.TabHistory.TabIndex = 4
        Me.TabHistory.Text = "Family History"
        '
        'lblFamHelp
        '
        Me.lblFamHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblFamHelp.Location = New System.Drawing.Point(622, 32)
        Me.lblFamHelp.Name = "lblFamHelp"
        Me.lblFamHelp.Size = New System.Drawing.Size(276, 173)
        Me.lblFamHelp.TabIndex = 6
        Me.lblFamHelp.Text = resources.GetString("lblFamHelp.Text")
        '
        'btnFamClear
        '
        Me.btnFamClear.Location = New System.Drawing.Point(620, 226)
        Me.btnFamClear.Name = "btnFamClear"
        Me.btnFamClear.Size = New System.Drawing.Size(101, 23)
        Me.btnFamClear.TabIndex = 4
        Me.btnFamClear.Text = "Clear"
        Me.btnFamClear.UseVisualStyleBackColor = True
        '
        'txtFam
        '
        Me.txtFam.Location = New System.Drawing.Point(18, 17)
        Me.txtFam.Multiline = True
        Me.txtFam.Name = "txtFam"
        Me.txtFam.Size = New System.Drawing.Size(584, 232)
        Me.txtFam.TabIndex = 3
        '
        'TabSurgeries
        '
        Me.TabSurgeries.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabSurgeries.Controls.Add(Me.lblSurgHelp)
        Me.TabSurgeries.Controls.Add(Me.btnSurgClear)
        Me.TabSurgeries.Controls.Add(Me.txtSurgeries)
        Me.TabSurgeries.Location = New System.Drawing.Point(4, 22)
        Me.TabSurgeries.Name = "TabSurgeries"
        Me.TabSurgeries.Size = New System.Drawing.Size(930, 266)
        Me.TabSurgeries.TabIndex = 2
        Me.TabSurgeries.Text = "Surgeries"
        '
        'lblSurgHelp
        '
        Me.lblSurgHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblSurgHelp.Location = New System.Drawing.Point(622, 32)
        Me.lblSurgHelp.Name = "lblSurgHelp"
        Me.lblSurgHelp.Size = New System.Drawing.Size(276, 173)
        Me.lblSurgHelp.TabIndex = 6
        Me.lblSurgHelp.Text = resources.GetString("lblSurgHelp.Text")
        '
        'btnSurgClear
        '
        Me.btnSurgClear.Location = New System.Drawing.Point(620, 226)
        Me.btnSurgClear.Name = "btnSurgClear"
        Me.btnSurgClear.Size = New System.Drawing.Size(101, 23)
        Me.btnSurgClear.TabIndex = 4
        Me.btnSurgClear.Text = "Clear"
        Me.btnSurgClear.UseVisualStyleBackColor = True
        '
        'txtSurgeries
        '
        Me.txtSurgeries.Location = New System.Drawing.Point(18, 17)
        Me.txtSurgeries.Multiline = True
        Me.txtSurgeries.Name = "txtSurgeries"
        Me.txtSurgeries.Size = New System.Drawing.Size(584, 232)
        Me.txtSurgeries.TabIndex = 3
        '
        'TabLabs
        '
        Me.TabLabs.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.TabLabs.Controls.Add(Me.txtLabsPrt)
        Me.TabLabs.Controls.Add(Me.lblLabsPrt)
        Me.TabLabs.Controls.Add(Me.btnLabsDelete)
        Me.TabLabs.Controls.Add(Me.btnLabsEdit)
        Me.TabLabs.Controls.Add(Me.btnLabsAdd)
        Me.TabLabs.Controls.Add(Me.lblLabsHelp)
        Me.TabLabs.Controls.Add(Me.lvLabs)
        Me.TabLabs.Location = New System.Drawing.Point(4, 22)
        Me.TabLabs.Name = "TabLabs"
        Me.TabLabs.Size = New System.Drawing.Size(930, 266)
        Me.TabLabs.TabIndex = 6
        Me.TabLabs.Text = "Labs & Vaccines"
        '
        'txtLabsPrt
        '
        Me.txtLabsPrt.Location = New System.Drawing.Point(846, 224)
        Me.txtLabsPrt.Name = "txtLabsPrt"
        Me.txtLabsPrt.Size = New System.Drawing.Size(32, 20)
        Me.txtLabsPrt.TabIndex = 3
        Me.txtLabsPrt.Text = "10"
        '
        'lblLabsPrt
        '
        Me.lblLabsPrt.AutoSize = True
        Me.lblLabsPrt.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblLabsPrt.Location = New System.Drawing.Point(809, 228)
        Me.lblLabsPrt.Name = "lblLabsPrt"
        Me.lblLabsPrt.Size = New System.Drawing.Size(31, 13)
        Me.lblLabsPrt.TabIndex = 7
        Me.lblLabsPrt.Text = "Print:"
        '
        'btnLabsDelete
        '
        Me.btnLabsDelete.Location = New System.Drawing.Point(797, 195)
        Me.btnLabsDelete.Name = "btnLabsDelete"
        Me.btnLabsDelete.Size = New System.Drawing.Size(101, 23)
        Me.btnLabsDelete.TabIndex = 2
        Me.btnLabsDelete.Text = "Delete"
        Me.btnLabsDelete.UseVisualStyleBackColor = True
        '
        'btnLabsEdit
        '
        Me.btnLabsEdit.Location = New System.Drawing.Point(797, 166)
        Me.btnLabsEdit.Name = "btnLabsEdit"
        Me.btnLabsEdit.Size = New System.Drawing.Size(101, 23)
        Me.btnLabsEdit.TabIndex = 1
        Me.btnLabsEdit.Text = "Edit"
        Me.btnLabsEdit.UseVisualStyleBackColor = True
        '
        'btnLabsAdd
        '
        Me.btnLabsAdd.Location = New System.Drawing.Point(797, 137)
        Me.btnLabsAdd.Name = "btnLabsAdd"
        Me.btnLabsAdd.Size = New System.Drawing.Size(101, 23)
        Me.btnLabsAdd.TabIndex = 0
        Me.btnLabsAdd.Text = "Add"
        Me.btnLabsAdd.UseVisualStyleBackColor = True
        '
        'lblLabsHelp
        '
        Me.lblLabsHelp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblLabsHelp.Location = New System.Drawing.Point(794, 20)
        Me.lblLabsHelp.Name = "lblLabsHelp"
        Me.lblLabsHelp.Size = New System.Drawing.Size(130, 113)
        Me.lblLabsHelp.TabIndex = 4
        Me.lblLabsHelp.Text = "Instructions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add as many Vaccines, Tests, La" & _
            "bs, X-Rays  as needed using buttons below.  Also, you can add multiple entries by" & _
            " dragging a CSV file to the chart." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lvLabs
        '
        Me.lvLabs.AllowDrop = True
        Me.lvLabs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colLabsDateTime, Me.colLabsType, Me.colLabsDesc, Me.ColLabsComment})
        Me.lvLabs.ContextMenuStrip = Me.ctxSortMenu
        Me.lvLabs.FullRowSelect = True
        Me.lvLabs.GridLines = True
        Me.lvLabs.Location = New System.Drawing.Point(18, 17)
        Me.lvLabs.Name = "lvLabs"
        Me.lvLabs.Size = New System.Drawing.Size(762, 230)
        Me.lvLabs.TabIndex = 0
        Me.lvLabs.TabStop = False
        Me.lvLabs.UseCompatibleStateImageBehavior = False
        Me.lvLabs.View = System.Windows.Forms.View.Details
        '
        'colLabsDateTime
        '
        Me.colLabsDateTime.Text = "Date & Time"
        Me.colLabsDateTime.Width = 146
        '
        'colLabsType
        '
        Me.colLabsType.Text = "Type"
        Me.colLabsType.Width = 117
        '
        'colLabsDesc
        '
        Me.colLabsDesc.Text = "Description"
        Me.colLabsDesc.Width = 293
        '
        'ColLabsComment
        '
        Me.ColLabsComment.Text = "Please Note"
        Me.ColLabsComment.Width = 202
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(999, 722)
        Me.Controls.Add(Me.TabCtrl)
        Me.Controls.Add(Me.lblLogIt)
        Me.Controls.Add(Me.lblAppTitle)
        Me.Controls.Add(Me.GrpMyPersonalInfo)
        Me.Controls.Add(Me.MainMenu)
        Me.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Health Snapshot"
        Me.GrpMyPersonalInfo.ResumeLayout(False)
        Me.GrpMyPersonalInfo.PerformLayout()
        CType(Me.imgMyPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.TabCtrl.ResumeLayout(False)
        Me.TabMeds.ResumeLayout(False)
        Me.gbView.ResumeLayout(False)
        Me.gbView.PerformLayout()
        Me.ctxSortMenu.ResumeLayout(False)
        Me.TabAllergies.ResumeLayout(False)
        Me.TabAllergies.PerformLayout()
        Me.TabVitals.ResumeLayout(False)
        Me.TabVitals.PerformLayout()
        Me.TabBMI.ResumeLayout(False)
        Me.TabBMI.PerformLayout()
        Me.TabCondition.ResumeLayout(False)
        Me.TabCondition.PerformLayout()
        Me.TabDiet.ResumeLayout(False)
        Me.TabDiet.PerformLayout()
        Me.TabHistory.ResumeLayout(False)
        Me.TabHistory.PerformLayout()
        Me.TabSurgeries.ResumeLayout(False)
        Me.TabSurgeries.PerformLayout()
        Me.TabLabs.ResumeLayout(False)
        Me.TabLabs.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
