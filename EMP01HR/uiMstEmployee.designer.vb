Partial Class uiMstEmployee
    Inherits EMP01HR.uiBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMstEmployee))
        Me.ftabMain = New FlatTabControl.FlatTabControl
        Me.ftabMain_Disabled = New System.Windows.Forms.TabPage
        Me.ftabMain_List = New System.Windows.Forms.TabPage
        Me.PnlDfMain = New System.Windows.Forms.Panel
        Me.DgvMstEmployee = New System.Windows.Forms.DataGridView
        Me.PnlDfFooter = New System.Windows.Forms.Panel
        Me.bnList = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.bntotalPages = New System.Windows.Forms.ToolStripLabel
        Me.bnMoveFirstItem = New System.Windows.Forms.ToolStripButton
        Me.bnMovePreviousItem = New System.Windows.Forms.ToolStripButton
        Me.bnSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.bnpage = New System.Windows.Forms.ToolStripTextBox
        Me.lbof = New System.Windows.Forms.ToolStripLabel
        Me.bnSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.bnMoveNextItem = New System.Windows.Forms.ToolStripButton
        Me.bnMoveLastItem = New System.Windows.Forms.ToolStripButton
        Me.bnSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.bnRefresh = New System.Windows.Forms.ToolStripButton
        Me.lbrow = New System.Windows.Forms.ToolStripLabel
        Me.bnSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.bnrow = New System.Windows.Forms.ToolStripTextBox
        Me.PnlDfSearch = New System.Windows.Forms.Panel
        Me.chkgroupcompany = New System.Windows.Forms.CheckBox
        Me.cbogroupcompany = New System.Windows.Forms.ComboBox
        Me.chkgroup = New System.Windows.Forms.CheckBox
        Me.cbogroup_id = New System.Windows.Forms.ComboBox
        Me.lnkClear = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkAdvSearch = New System.Windows.Forms.CheckBox
        Me.lnkBuilder = New System.Windows.Forms.LinkLabel
        Me.txtAdvSearch = New System.Windows.Forms.TextBox
        Me.cboCategories = New System.Windows.Forms.ComboBox
        Me.chkUnit = New System.Windows.Forms.CheckBox
        Me.chkDepartment = New System.Windows.Forms.CheckBox
        Me.chkDivision = New System.Windows.Forms.CheckBox
        Me.chkOffice = New System.Windows.Forms.CheckBox
        Me.cboUnit = New System.Windows.Forms.ComboBox
        Me.cboDepartment = New System.Windows.Forms.ComboBox
        Me.cboDivision = New System.Windows.Forms.ComboBox
        Me.cboOffice = New System.Windows.Forms.ComboBox
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.chkCategories = New System.Windows.Forms.CheckBox
        Me.ftabMain_Data = New System.Windows.Forms.TabPage
        Me.ftabDataDetil = New FlatTabControl.FlatTabControl
        Me.ftabDataDetil_Personal = New System.Windows.Forms.TabPage
        Me.obj_email = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbl_costcenter = New System.Windows.Forms.Label
        Me.Obj_KK = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.obj_employee_CostCenter = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.obj_Employee_placeofbirthname = New System.Windows.Forms.TextBox
        Me.obj_race_name = New System.Windows.Forms.TextBox
        Me.btn_race = New System.Windows.Forms.Button
        Me.btn_placeofbirth = New System.Windows.Forms.Button
        Me.obj_Employee_placeofbirthid = New System.Windows.Forms.Label
        Me.btnPhoto = New System.Windows.Forms.Button
        Me.lbl_Employee_bloodtype = New System.Windows.Forms.Label
        Me.lbl_Employee_maritalstatus = New System.Windows.Forms.Label
        Me.obj_Employee_maritalstatus = New System.Windows.Forms.ComboBox
        Me.lbl_Employee_religion = New System.Windows.Forms.Label
        Me.obj_Employee_religion = New System.Windows.Forms.ComboBox
        Me.lbl_Employee_gender = New System.Windows.Forms.Label
        Me.obj_Employee_gender = New System.Windows.Forms.ComboBox
        Me.lbl_Employee_dateofbirth = New System.Windows.Forms.Label
        Me.obj_Employee_citizenship = New System.Windows.Forms.TextBox
        Me.lbl_Employee_citizenship = New System.Windows.Forms.Label
        Me.obj_Employee_dateofbirth = New System.Windows.Forms.DateTimePicker
        Me.obj_Employee_height = New System.Windows.Forms.TextBox
        Me.lbl_Employee_placeofbirthid = New System.Windows.Forms.Label
        Me.lbl_Employee_height = New System.Windows.Forms.Label
        Me.lbl_Employee_weight = New System.Windows.Forms.Label
        Me.obj_Employee_weight = New System.Windows.Forms.TextBox
        Me.obj_Race_id = New System.Windows.Forms.Label
        Me.lbl_Race_id = New System.Windows.Forms.Label
        Me.obj_Employee_bloodtype = New System.Windows.Forms.ComboBox
        Me.lbl_Position_id = New System.Windows.Forms.Label
        Me.obj_Position_id = New System.Windows.Forms.ComboBox
        Me.lbl_Employee_photo = New System.Windows.Forms.Label
        Me.obj_Grade_id = New System.Windows.Forms.ComboBox
        Me.obj_Employee_photo = New System.Windows.Forms.TextBox
        Me.lbl_Grade_id = New System.Windows.Forms.Label
        Me.ftabDataDetil_Address = New System.Windows.Forms.TabPage
        Me.Label30 = New System.Windows.Forms.Label
        Me.Obj_cug = New System.Windows.Forms.TextBox
        Me.obj_Employee_address1 = New System.Windows.Forms.TextBox
        Me.lbl_Employee_notelp1 = New System.Windows.Forms.Label
        Me.obj_Employee_notelp1 = New System.Windows.Forms.TextBox
        Me.lbl_Employee_address2 = New System.Windows.Forms.Label
        Me.obj_Employee_notelp2 = New System.Windows.Forms.TextBox
        Me.lbl_Employee_notelp2 = New System.Windows.Forms.Label
        Me.obj_Employee_address2 = New System.Windows.Forms.TextBox
        Me.lbl_Employee_address1 = New System.Windows.Forms.Label
        Me.ftabDataDetil_Detil = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeeeducation = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_Family = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeefamily = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_TrainingExp = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeetrainingexp = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_WorkExp = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeeworkexp = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_Relation = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeerelation = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_Contract = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeecontract = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_Mutation = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeemutation = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_rekening = New System.Windows.Forms.TabPage
        Me.DgvMstEmployeeRekening = New System.Windows.Forms.DataGridView
        Me.ftabDataDetil_Record = New System.Windows.Forms.TabPage
        Me.obj_employee_createdate = New System.Windows.Forms.TextBox
        Me.lbl_employee_createby = New System.Windows.Forms.Label
        Me.obj_employee_createby = New System.Windows.Forms.TextBox
        Me.lbl_employee_modifydate = New System.Windows.Forms.Label
        Me.obj_employee_modifydate = New System.Windows.Forms.TextBox
        Me.lbl_employee_modifyby = New System.Windows.Forms.Label
        Me.obj_employee_modifyby = New System.Windows.Forms.TextBox
        Me.lbl_employee_createdate = New System.Windows.Forms.Label
        Me.PnlDataMaster = New System.Windows.Forms.Panel
        Me.obj_companygroup_id = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.obj_group_id = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.bpjs_kesehatan_no = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.obj_bpjs_kesehatan = New System.Windows.Forms.CheckBox
        Me.obj_employee_fingerid = New System.Windows.Forms.TextBox
        Me.lbl_employee_fingerid = New System.Windows.Forms.Label
        Me.lbl_Employee_Idno = New System.Windows.Forms.Label
        Me.obj_Employee_Idno = New System.Windows.Forms.TextBox
        Me.lbl_jamsostekflag = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.obj_Employee_id = New System.Windows.Forms.TextBox
        Me.lbl_Employee_id = New System.Windows.Forms.Label
        Me.obj_Employee_name = New System.Windows.Forms.TextBox
        Me.lbl_Employee_name = New System.Windows.Forms.Label
        Me.obj_Employee_personalid = New System.Windows.Forms.TextBox
        Me.lbl_Employee_personalid = New System.Windows.Forms.Label
        Me.obj_Employee_entrydate = New System.Windows.Forms.DateTimePicker
        Me.lbl_Employee_entrydate = New System.Windows.Forms.Label
        Me.obj_Employee_outdate = New System.Windows.Forms.TextBox
        Me.lbl_Employee_outdate = New System.Windows.Forms.Label
        Me.obj_Employee_jamsostek = New System.Windows.Forms.TextBox
        Me.lbl_Employee_jamsostek = New System.Windows.Forms.Label
        Me.obj_Employee_npwp = New System.Windows.Forms.TextBox
        Me.lbl_Employee_npwp = New System.Windows.Forms.Label
        Me.obj_Division_id = New System.Windows.Forms.ComboBox
        Me.lbl_Division_id = New System.Windows.Forms.Label
        Me.obj_Department_id = New System.Windows.Forms.ComboBox
        Me.lbl_Department_id = New System.Windows.Forms.Label
        Me.obj_Unit_id = New System.Windows.Forms.ComboBox
        Me.lbl_Unit_id = New System.Windows.Forms.Label
        Me.obj_Employee_deleted = New System.Windows.Forms.CheckBox
        Me.obj_employeetype_id = New System.Windows.Forms.ComboBox
        Me.lbl_employeetype_id = New System.Windows.Forms.Label
        Me.obj_employeetypedetail_id = New System.Windows.Forms.ComboBox
        Me.lbl_employeetypedetail_id = New System.Windows.Forms.Label
        Me.obj_Ptkp_id = New System.Windows.Forms.ComboBox
        Me.lbl_Ptkp_id = New System.Windows.Forms.Label
        Me.obj_Office_id = New System.Windows.Forms.ComboBox
        Me.lbl_Office_id = New System.Windows.Forms.Label
        Me.obj_Company_id = New System.Windows.Forms.ComboBox
        Me.lbl_Company_id = New System.Windows.Forms.Label
        Me.obj_Employee_jamsostekflag = New System.Windows.Forms.CheckBox
        Me.PnlDataFooter = New System.Windows.Forms.Panel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.DataGridView6 = New System.Windows.Forms.DataGridView
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.DataGridView7 = New System.Windows.Forms.DataGridView
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabMain.SuspendLayout()
        Me.ftabMain_List.SuspendLayout()
        Me.PnlDfMain.SuspendLayout()
        CType(Me.DgvMstEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDfFooter.SuspendLayout()
        CType(Me.bnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnList.SuspendLayout()
        Me.PnlDfSearch.SuspendLayout()
        Me.ftabMain_Data.SuspendLayout()
        Me.ftabDataDetil.SuspendLayout()
        Me.ftabDataDetil_Personal.SuspendLayout()
        Me.ftabDataDetil_Address.SuspendLayout()
        Me.ftabDataDetil_Detil.SuspendLayout()
        CType(Me.DgvMstEmployeeeducation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_Family.SuspendLayout()
        CType(Me.DgvMstEmployeefamily, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_TrainingExp.SuspendLayout()
        CType(Me.DgvMstEmployeetrainingexp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_WorkExp.SuspendLayout()
        CType(Me.DgvMstEmployeeworkexp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_Relation.SuspendLayout()
        CType(Me.DgvMstEmployeerelation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_Contract.SuspendLayout()
        CType(Me.DgvMstEmployeecontract, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_Mutation.SuspendLayout()
        CType(Me.DgvMstEmployeemutation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_rekening.SuspendLayout()
        CType(Me.DgvMstEmployeeRekening, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabDataDetil_Record.SuspendLayout()
        Me.PnlDataMaster.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.SuspendLayout()
        '
        'ftabMain
        '
        Me.ftabMain.Controls.Add(Me.ftabMain_Disabled)
        Me.ftabMain.Controls.Add(Me.ftabMain_List)
        Me.ftabMain.Controls.Add(Me.ftabMain_Data)
        Me.ftabMain.Location = New System.Drawing.Point(3, 28)
        Me.ftabMain.myBackColor = System.Drawing.Color.White
        Me.ftabMain.Name = "ftabMain"
        Me.ftabMain.SelectedIndex = 0
        Me.ftabMain.Size = New System.Drawing.Size(747, 517)
        Me.ftabMain.TabIndex = 1
        '
        'ftabMain_Disabled
        '
        Me.ftabMain_Disabled.Location = New System.Drawing.Point(4, 25)
        Me.ftabMain_Disabled.Name = "ftabMain_Disabled"
        Me.ftabMain_Disabled.Size = New System.Drawing.Size(739, 488)
        Me.ftabMain_Disabled.TabIndex = 2
        Me.ftabMain_Disabled.Text = "Disabled"
        '
        'ftabMain_List
        '
        Me.ftabMain_List.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ftabMain_List.Controls.Add(Me.PnlDfMain)
        Me.ftabMain_List.Controls.Add(Me.PnlDfFooter)
        Me.ftabMain_List.Controls.Add(Me.PnlDfSearch)
        Me.ftabMain_List.Location = New System.Drawing.Point(4, 25)
        Me.ftabMain_List.Name = "ftabMain_List"
        Me.ftabMain_List.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabMain_List.Size = New System.Drawing.Size(739, 488)
        Me.ftabMain_List.TabIndex = 0
        Me.ftabMain_List.Text = "List"
        '
        'PnlDfMain
        '
        Me.PnlDfMain.Controls.Add(Me.DgvMstEmployee)
        Me.PnlDfMain.Location = New System.Drawing.Point(20, 131)
        Me.PnlDfMain.Name = "PnlDfMain"
        Me.PnlDfMain.Size = New System.Drawing.Size(704, 296)
        Me.PnlDfMain.TabIndex = 1
        '
        'DgvMstEmployee
        '
        Me.DgvMstEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployee.Location = New System.Drawing.Point(0, 0)
        Me.DgvMstEmployee.Name = "DgvMstEmployee"
        Me.DgvMstEmployee.Size = New System.Drawing.Size(704, 296)
        Me.DgvMstEmployee.TabIndex = 0
        '
        'PnlDfFooter
        '
        Me.PnlDfFooter.Controls.Add(Me.bnList)
        Me.PnlDfFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDfFooter.Location = New System.Drawing.Point(3, 433)
        Me.PnlDfFooter.Name = "PnlDfFooter"
        Me.PnlDfFooter.Size = New System.Drawing.Size(733, 52)
        Me.PnlDfFooter.TabIndex = 2
        '
        'bnList
        '
        Me.bnList.AddNewItem = Nothing
        Me.bnList.CountItem = Me.bntotalPages
        Me.bnList.CountItemFormat = "1"
        Me.bnList.DeleteItem = Nothing
        Me.bnList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bnMoveFirstItem, Me.bnMovePreviousItem, Me.bnSeparator, Me.bnpage, Me.lbof, Me.bntotalPages, Me.bnSeparator1, Me.bnMoveNextItem, Me.bnMoveLastItem, Me.bnSeparator2, Me.bnRefresh, Me.lbrow, Me.bnSeparator3, Me.bnrow})
        Me.bnList.Location = New System.Drawing.Point(0, 27)
        Me.bnList.MoveFirstItem = Me.bnMoveFirstItem
        Me.bnList.MoveLastItem = Me.bnMoveLastItem
        Me.bnList.MoveNextItem = Me.bnMoveNextItem
        Me.bnList.MovePreviousItem = Me.bnMovePreviousItem
        Me.bnList.Name = "bnList"
        Me.bnList.PositionItem = Me.bnpage
        Me.bnList.Size = New System.Drawing.Size(733, 25)
        Me.bnList.TabIndex = 15
        Me.bnList.Text = "BindingNavigator1"
        Me.bnList.Visible = False
        '
        'bntotalPages
        '
        Me.bntotalPages.Name = "bntotalPages"
        Me.bntotalPages.Size = New System.Drawing.Size(13, 22)
        Me.bntotalPages.Text = "1"
        Me.bntotalPages.ToolTipText = "Total number of Pages"
        '
        'bnMoveFirstItem
        '
        Me.bnMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMoveFirstItem.Image = CType(resources.GetObject("bnMoveFirstItem.Image"), System.Drawing.Image)
        Me.bnMoveFirstItem.Name = "bnMoveFirstItem"
        Me.bnMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.bnMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMoveFirstItem.Text = "Move first"
        '
        'bnMovePreviousItem
        '
        Me.bnMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMovePreviousItem.Image = CType(resources.GetObject("bnMovePreviousItem.Image"), System.Drawing.Image)
        Me.bnMovePreviousItem.Name = "bnMovePreviousItem"
        Me.bnMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.bnMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMovePreviousItem.Text = "Move previous"
        '
        'bnSeparator
        '
        Me.bnSeparator.Name = "bnSeparator"
        Me.bnSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'bnpage
        '
        Me.bnpage.AccessibleName = "Position"
        Me.bnpage.AutoSize = False
        Me.bnpage.MaxLength = 5
        Me.bnpage.Name = "bnpage"
        Me.bnpage.Size = New System.Drawing.Size(50, 21)
        Me.bnpage.Text = "0"
        Me.bnpage.ToolTipText = "Current Page"
        '
        'lbof
        '
        Me.lbof.Name = "lbof"
        Me.lbof.Size = New System.Drawing.Size(18, 22)
        Me.lbof.Text = "of"
        '
        'bnSeparator1
        '
        Me.bnSeparator1.Name = "bnSeparator1"
        Me.bnSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'bnMoveNextItem
        '
        Me.bnMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMoveNextItem.Image = CType(resources.GetObject("bnMoveNextItem.Image"), System.Drawing.Image)
        Me.bnMoveNextItem.Name = "bnMoveNextItem"
        Me.bnMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.bnMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMoveNextItem.Text = "Move next"
        '
        'bnMoveLastItem
        '
        Me.bnMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnMoveLastItem.Image = CType(resources.GetObject("bnMoveLastItem.Image"), System.Drawing.Image)
        Me.bnMoveLastItem.Name = "bnMoveLastItem"
        Me.bnMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.bnMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.bnMoveLastItem.Text = "Move last"
        '
        'bnSeparator2
        '
        Me.bnSeparator2.Name = "bnSeparator2"
        Me.bnSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'bnRefresh
        '
        Me.bnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.bnRefresh.Enabled = False
        Me.bnRefresh.Image = CType(resources.GetObject("bnRefresh.Image"), System.Drawing.Image)
        Me.bnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bnRefresh.Name = "bnRefresh"
        Me.bnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.bnRefresh.Text = "Refresh"
        '
        'lbrow
        '
        Me.lbrow.Name = "lbrow"
        Me.lbrow.Size = New System.Drawing.Size(35, 22)
        Me.lbrow.Text = "Rows"
        '
        'bnSeparator3
        '
        Me.bnSeparator3.Name = "bnSeparator3"
        Me.bnSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'bnrow
        '
        Me.bnrow.AccessibleName = "Position"
        Me.bnrow.AutoSize = False
        Me.bnrow.MaxLength = 5
        Me.bnrow.Name = "bnrow"
        Me.bnrow.Size = New System.Drawing.Size(50, 21)
        Me.bnrow.Text = "0"
        Me.bnrow.ToolTipText = "Current position"
        '
        'PnlDfSearch
        '
        Me.PnlDfSearch.Controls.Add(Me.chkgroupcompany)
        Me.PnlDfSearch.Controls.Add(Me.cbogroupcompany)
        Me.PnlDfSearch.Controls.Add(Me.chkgroup)
        Me.PnlDfSearch.Controls.Add(Me.cbogroup_id)
        Me.PnlDfSearch.Controls.Add(Me.lnkClear)
        Me.PnlDfSearch.Controls.Add(Me.Label4)
        Me.PnlDfSearch.Controls.Add(Me.chkAdvSearch)
        Me.PnlDfSearch.Controls.Add(Me.lnkBuilder)
        Me.PnlDfSearch.Controls.Add(Me.txtAdvSearch)
        Me.PnlDfSearch.Controls.Add(Me.cboCategories)
        Me.PnlDfSearch.Controls.Add(Me.chkUnit)
        Me.PnlDfSearch.Controls.Add(Me.chkDepartment)
        Me.PnlDfSearch.Controls.Add(Me.chkDivision)
        Me.PnlDfSearch.Controls.Add(Me.chkOffice)
        Me.PnlDfSearch.Controls.Add(Me.cboUnit)
        Me.PnlDfSearch.Controls.Add(Me.cboDepartment)
        Me.PnlDfSearch.Controls.Add(Me.cboDivision)
        Me.PnlDfSearch.Controls.Add(Me.cboOffice)
        Me.PnlDfSearch.Controls.Add(Me.txtSearch)
        Me.PnlDfSearch.Controls.Add(Me.chkCategories)
        Me.PnlDfSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDfSearch.Location = New System.Drawing.Point(3, 3)
        Me.PnlDfSearch.Name = "PnlDfSearch"
        Me.PnlDfSearch.Size = New System.Drawing.Size(733, 122)
        Me.PnlDfSearch.TabIndex = 0
        '
        'chkgroupcompany
        '
        Me.chkgroupcompany.AutoSize = True
        Me.chkgroupcompany.Location = New System.Drawing.Point(301, 67)
        Me.chkgroupcompany.Name = "chkgroupcompany"
        Me.chkgroupcompany.Size = New System.Drawing.Size(70, 17)
        Me.chkgroupcompany.TabIndex = 80
        Me.chkgroupcompany.Text = "Company"
        Me.chkgroupcompany.UseVisualStyleBackColor = True
        '
        'cbogroupcompany
        '
        Me.cbogroupcompany.BackColor = System.Drawing.Color.Gainsboro
        Me.cbogroupcompany.Enabled = False
        Me.cbogroupcompany.FormattingEnabled = True
        Me.cbogroupcompany.Location = New System.Drawing.Point(372, 65)
        Me.cbogroupcompany.Name = "cbogroupcompany"
        Me.cbogroupcompany.Size = New System.Drawing.Size(129, 21)
        Me.cbogroupcompany.TabIndex = 79
        '
        'chkgroup
        '
        Me.chkgroup.AutoSize = True
        Me.chkgroup.Location = New System.Drawing.Point(301, 37)
        Me.chkgroup.Name = "chkgroup"
        Me.chkgroup.Size = New System.Drawing.Size(55, 17)
        Me.chkgroup.TabIndex = 78
        Me.chkgroup.Text = "Group"
        Me.chkgroup.UseVisualStyleBackColor = True
        '
        'cbogroup_id
        '
        Me.cbogroup_id.BackColor = System.Drawing.Color.Gainsboro
        Me.cbogroup_id.Enabled = False
        Me.cbogroup_id.FormattingEnabled = True
        Me.cbogroup_id.Location = New System.Drawing.Point(372, 35)
        Me.cbogroup_id.Name = "cbogroup_id"
        Me.cbogroup_id.Size = New System.Drawing.Size(129, 21)
        Me.cbogroup_id.TabIndex = 77
        '
        'lnkClear
        '
        Me.lnkClear.AutoSize = True
        Me.lnkClear.Location = New System.Drawing.Point(128, 102)
        Me.lnkClear.Name = "lnkClear"
        Me.lnkClear.Size = New System.Drawing.Size(31, 13)
        Me.lnkClear.TabIndex = 76
        Me.lnkClear.TabStop = True
        Me.lnkClear.Text = "Clear"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(27, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(263, 12)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Use semicolone (;) to enter more than one references in textbox"
        '
        'chkAdvSearch
        '
        Me.chkAdvSearch.AutoSize = True
        Me.chkAdvSearch.Location = New System.Drawing.Point(30, 83)
        Me.chkAdvSearch.Name = "chkAdvSearch"
        Me.chkAdvSearch.Size = New System.Drawing.Size(82, 17)
        Me.chkAdvSearch.TabIndex = 14
        Me.chkAdvSearch.Text = "Adv Search"
        Me.chkAdvSearch.UseVisualStyleBackColor = True
        '
        'lnkBuilder
        '
        Me.lnkBuilder.AutoSize = True
        Me.lnkBuilder.Location = New System.Drawing.Point(173, 102)
        Me.lnkBuilder.Name = "lnkBuilder"
        Me.lnkBuilder.Size = New System.Drawing.Size(70, 13)
        Me.lnkBuilder.TabIndex = 13
        Me.lnkBuilder.TabStop = True
        Me.lnkBuilder.Text = "Query Builder"
        '
        'txtAdvSearch
        '
        Me.txtAdvSearch.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAdvSearch.Location = New System.Drawing.Point(131, 81)
        Me.txtAdvSearch.Name = "txtAdvSearch"
        Me.txtAdvSearch.Size = New System.Drawing.Size(159, 20)
        Me.txtAdvSearch.TabIndex = 12
        '
        'cboCategories
        '
        Me.cboCategories.BackColor = System.Drawing.Color.Gainsboro
        Me.cboCategories.FormattingEnabled = True
        Me.cboCategories.Items.AddRange(New Object() {"ID", "NIK", "NAME"})
        Me.cboCategories.Location = New System.Drawing.Point(131, 5)
        Me.cboCategories.Name = "cboCategories"
        Me.cboCategories.Size = New System.Drawing.Size(159, 21)
        Me.cboCategories.TabIndex = 11
        '
        'chkUnit
        '
        Me.chkUnit.AutoSize = True
        Me.chkUnit.Location = New System.Drawing.Point(511, 60)
        Me.chkUnit.Name = "chkUnit"
        Me.chkUnit.Size = New System.Drawing.Size(45, 17)
        Me.chkUnit.TabIndex = 10
        Me.chkUnit.Text = "Unit"
        Me.chkUnit.UseVisualStyleBackColor = True
        '
        'chkDepartment
        '
        Me.chkDepartment.AutoSize = True
        Me.chkDepartment.Location = New System.Drawing.Point(511, 35)
        Me.chkDepartment.Name = "chkDepartment"
        Me.chkDepartment.Size = New System.Drawing.Size(81, 17)
        Me.chkDepartment.TabIndex = 9
        Me.chkDepartment.Text = "Department"
        Me.chkDepartment.UseVisualStyleBackColor = True
        '
        'chkDivision
        '
        Me.chkDivision.AutoSize = True
        Me.chkDivision.Location = New System.Drawing.Point(511, 10)
        Me.chkDivision.Name = "chkDivision"
        Me.chkDivision.Size = New System.Drawing.Size(63, 17)
        Me.chkDivision.TabIndex = 8
        Me.chkDivision.Text = "Division"
        Me.chkDivision.UseVisualStyleBackColor = True
        '
        'chkOffice
        '
        Me.chkOffice.AutoSize = True
        Me.chkOffice.Location = New System.Drawing.Point(300, 8)
        Me.chkOffice.Name = "chkOffice"
        Me.chkOffice.Size = New System.Drawing.Size(54, 17)
        Me.chkOffice.TabIndex = 7
        Me.chkOffice.Text = "Office"
        Me.chkOffice.UseVisualStyleBackColor = True
        '
        'cboUnit
        '
        Me.cboUnit.BackColor = System.Drawing.Color.Gainsboro
        Me.cboUnit.Enabled = False
        Me.cboUnit.FormattingEnabled = True
        Me.cboUnit.Location = New System.Drawing.Point(596, 57)
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.Size = New System.Drawing.Size(129, 21)
        Me.cboUnit.TabIndex = 6
        '
        'cboDepartment
        '
        Me.cboDepartment.BackColor = System.Drawing.Color.Gainsboro
        Me.cboDepartment.Enabled = False
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(596, 32)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(129, 21)
        Me.cboDepartment.TabIndex = 5
        '
        'cboDivision
        '
        Me.cboDivision.BackColor = System.Drawing.Color.Gainsboro
        Me.cboDivision.Enabled = False
        Me.cboDivision.FormattingEnabled = True
        Me.cboDivision.Location = New System.Drawing.Point(596, 7)
        Me.cboDivision.Name = "cboDivision"
        Me.cboDivision.Size = New System.Drawing.Size(129, 21)
        Me.cboDivision.TabIndex = 4
        '
        'cboOffice
        '
        Me.cboOffice.BackColor = System.Drawing.Color.Gainsboro
        Me.cboOffice.Enabled = False
        Me.cboOffice.FormattingEnabled = True
        Me.cboOffice.Location = New System.Drawing.Point(372, 6)
        Me.cboOffice.Name = "cboOffice"
        Me.cboOffice.Size = New System.Drawing.Size(129, 21)
        Me.cboOffice.TabIndex = 3
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.Gainsboro
        Me.txtSearch.Location = New System.Drawing.Point(29, 29)
        Me.txtSearch.Multiline = True
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(261, 33)
        Me.txtSearch.TabIndex = 2
        '
        'chkCategories
        '
        Me.chkCategories.AutoSize = True
        Me.chkCategories.Location = New System.Drawing.Point(32, 9)
        Me.chkCategories.Name = "chkCategories"
        Me.chkCategories.Size = New System.Drawing.Size(76, 17)
        Me.chkCategories.TabIndex = 0
        Me.chkCategories.Text = "Categories"
        Me.chkCategories.UseVisualStyleBackColor = True
        '
        'ftabMain_Data
        '
        Me.ftabMain_Data.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ftabMain_Data.Controls.Add(Me.ftabDataDetil)
        Me.ftabMain_Data.Controls.Add(Me.PnlDataMaster)
        Me.ftabMain_Data.Controls.Add(Me.PnlDataFooter)
        Me.ftabMain_Data.Location = New System.Drawing.Point(4, 25)
        Me.ftabMain_Data.Name = "ftabMain_Data"
        Me.ftabMain_Data.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabMain_Data.Size = New System.Drawing.Size(739, 488)
        Me.ftabMain_Data.TabIndex = 1
        Me.ftabMain_Data.Text = "Data"
        '
        'ftabDataDetil
        '
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Personal)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Address)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Detil)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Family)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_TrainingExp)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_WorkExp)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Relation)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Contract)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Mutation)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_rekening)
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Record)
        Me.ftabDataDetil.Location = New System.Drawing.Point(6, 216)
        Me.ftabDataDetil.myBackColor = System.Drawing.Color.WhiteSmoke
        Me.ftabDataDetil.Name = "ftabDataDetil"
        Me.ftabDataDetil.SelectedIndex = 0
        Me.ftabDataDetil.Size = New System.Drawing.Size(727, 234)
        Me.ftabDataDetil.TabIndex = 3
        '
        'ftabDataDetil_Personal
        '
        Me.ftabDataDetil_Personal.BackColor = System.Drawing.Color.MistyRose
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_email)
        Me.ftabDataDetil_Personal.Controls.Add(Me.Label27)
        Me.ftabDataDetil_Personal.Controls.Add(Me.Label29)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_costcenter)
        Me.ftabDataDetil_Personal.Controls.Add(Me.Obj_KK)
        Me.ftabDataDetil_Personal.Controls.Add(Me.Label3)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_employee_CostCenter)
        Me.ftabDataDetil_Personal.Controls.Add(Me.Label2)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_placeofbirthname)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_race_name)
        Me.ftabDataDetil_Personal.Controls.Add(Me.btn_race)
        Me.ftabDataDetil_Personal.Controls.Add(Me.btn_placeofbirth)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_placeofbirthid)
        Me.ftabDataDetil_Personal.Controls.Add(Me.btnPhoto)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_bloodtype)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_maritalstatus)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_maritalstatus)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_religion)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_religion)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_gender)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_gender)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_dateofbirth)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_citizenship)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_citizenship)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_dateofbirth)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_height)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_placeofbirthid)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_height)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_weight)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_weight)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Race_id)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Race_id)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_bloodtype)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Position_id)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Position_id)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Employee_photo)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Grade_id)
        Me.ftabDataDetil_Personal.Controls.Add(Me.obj_Employee_photo)
        Me.ftabDataDetil_Personal.Controls.Add(Me.lbl_Grade_id)
        Me.ftabDataDetil_Personal.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Personal.Name = "ftabDataDetil_Personal"
        Me.ftabDataDetil_Personal.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Personal.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Personal.TabIndex = 0
        Me.ftabDataDetil_Personal.Text = "Personal"
        '
        'obj_email
        '
        Me.obj_email.Location = New System.Drawing.Point(283, 23)
        Me.obj_email.Name = "obj_email"
        Me.obj_email.Size = New System.Drawing.Size(168, 20)
        Me.obj_email.TabIndex = 35
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(227, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 13)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "E- Mail"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 88)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "No KK"
        '
        'lbl_costcenter
        '
        Me.lbl_costcenter.AutoSize = True
        Me.lbl_costcenter.Location = New System.Drawing.Point(471, 25)
        Me.lbl_costcenter.Name = "lbl_costcenter"
        Me.lbl_costcenter.Size = New System.Drawing.Size(62, 13)
        Me.lbl_costcenter.TabIndex = 32
        Me.lbl_costcenter.Text = "Cost Center"
        '
        'Obj_KK
        '
        Me.Obj_KK.Location = New System.Drawing.Point(55, 84)
        Me.Obj_KK.Name = "Obj_KK"
        Me.Obj_KK.Size = New System.Drawing.Size(121, 20)
        Me.Obj_KK.TabIndex = 38
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(605, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 20)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "KG"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_employee_CostCenter
        '
        Me.obj_employee_CostCenter.Location = New System.Drawing.Point(544, 21)
        Me.obj_employee_CostCenter.Name = "obj_employee_CostCenter"
        Me.obj_employee_CostCenter.Size = New System.Drawing.Size(156, 20)
        Me.obj_employee_CostCenter.TabIndex = 31
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(605, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Meter"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'obj_Employee_placeofbirthname
        '
        Me.obj_Employee_placeofbirthname.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Employee_placeofbirthname.Location = New System.Drawing.Point(282, 76)
        Me.obj_Employee_placeofbirthname.Name = "obj_Employee_placeofbirthname"
        Me.obj_Employee_placeofbirthname.ReadOnly = True
        Me.obj_Employee_placeofbirthname.Size = New System.Drawing.Size(119, 20)
        Me.obj_Employee_placeofbirthname.TabIndex = 29
        '
        'obj_race_name
        '
        Me.obj_race_name.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_race_name.Location = New System.Drawing.Point(283, 155)
        Me.obj_race_name.Name = "obj_race_name"
        Me.obj_race_name.ReadOnly = True
        Me.obj_race_name.Size = New System.Drawing.Size(118, 20)
        Me.obj_race_name.TabIndex = 28
        '
        'btn_race
        '
        Me.btn_race.Location = New System.Drawing.Point(404, 154)
        Me.btn_race.Name = "btn_race"
        Me.btn_race.Size = New System.Drawing.Size(26, 23)
        Me.btn_race.TabIndex = 27
        Me.btn_race.Text = "..."
        Me.btn_race.UseVisualStyleBackColor = True
        '
        'btn_placeofbirth
        '
        Me.btn_placeofbirth.Location = New System.Drawing.Point(404, 75)
        Me.btn_placeofbirth.Name = "btn_placeofbirth"
        Me.btn_placeofbirth.Size = New System.Drawing.Size(26, 23)
        Me.btn_placeofbirth.TabIndex = 26
        Me.btn_placeofbirth.Text = "..."
        Me.btn_placeofbirth.UseVisualStyleBackColor = True
        '
        'obj_Employee_placeofbirthid
        '
        Me.obj_Employee_placeofbirthid.BackColor = System.Drawing.Color.MistyRose
        Me.obj_Employee_placeofbirthid.ForeColor = System.Drawing.Color.MistyRose
        Me.obj_Employee_placeofbirthid.Location = New System.Drawing.Point(435, 76)
        Me.obj_Employee_placeofbirthid.Name = "obj_Employee_placeofbirthid"
        Me.obj_Employee_placeofbirthid.Size = New System.Drawing.Size(16, 20)
        Me.obj_Employee_placeofbirthid.TabIndex = 17
        '
        'btnPhoto
        '
        Me.btnPhoto.Location = New System.Drawing.Point(150, 110)
        Me.btnPhoto.Name = "btnPhoto"
        Me.btnPhoto.Size = New System.Drawing.Size(50, 23)
        Me.btnPhoto.TabIndex = 16
        Me.btnPhoto.Text = "Browse"
        Me.btnPhoto.UseVisualStyleBackColor = True
        '
        'lbl_Employee_bloodtype
        '
        Me.lbl_Employee_bloodtype.Location = New System.Drawing.Point(462, 99)
        Me.lbl_Employee_bloodtype.Name = "lbl_Employee_bloodtype"
        Me.lbl_Employee_bloodtype.Size = New System.Drawing.Size(70, 21)
        Me.lbl_Employee_bloodtype.TabIndex = 0
        Me.lbl_Employee_bloodtype.Text = "Blood type"
        Me.lbl_Employee_bloodtype.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Employee_maritalstatus
        '
        Me.lbl_Employee_maritalstatus.Location = New System.Drawing.Point(458, 73)
        Me.lbl_Employee_maritalstatus.Name = "lbl_Employee_maritalstatus"
        Me.lbl_Employee_maritalstatus.Size = New System.Drawing.Size(74, 21)
        Me.lbl_Employee_maritalstatus.TabIndex = 0
        Me.lbl_Employee_maritalstatus.Text = "Marital Status"
        Me.lbl_Employee_maritalstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_maritalstatus
        '
        Me.obj_Employee_maritalstatus.Items.AddRange(New Object() {"Single", "Married", "Widow"})
        Me.obj_Employee_maritalstatus.Location = New System.Drawing.Point(544, 73)
        Me.obj_Employee_maritalstatus.Name = "obj_Employee_maritalstatus"
        Me.obj_Employee_maritalstatus.Size = New System.Drawing.Size(138, 21)
        Me.obj_Employee_maritalstatus.TabIndex = 22
        '
        'lbl_Employee_religion
        '
        Me.lbl_Employee_religion.Location = New System.Drawing.Point(458, 47)
        Me.lbl_Employee_religion.Name = "lbl_Employee_religion"
        Me.lbl_Employee_religion.Size = New System.Drawing.Size(74, 21)
        Me.lbl_Employee_religion.TabIndex = 0
        Me.lbl_Employee_religion.Text = "Religion"
        Me.lbl_Employee_religion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_religion
        '
        Me.obj_Employee_religion.Items.AddRange(New Object() {"Islam", "Kristen Protestan", "Kristen Katholik", "Budha", "Hindu"})
        Me.obj_Employee_religion.Location = New System.Drawing.Point(544, 47)
        Me.obj_Employee_religion.Name = "obj_Employee_religion"
        Me.obj_Employee_religion.Size = New System.Drawing.Size(138, 21)
        Me.obj_Employee_religion.TabIndex = 21
        '
        'lbl_Employee_gender
        '
        Me.lbl_Employee_gender.Location = New System.Drawing.Point(205, 102)
        Me.lbl_Employee_gender.Name = "lbl_Employee_gender"
        Me.lbl_Employee_gender.Size = New System.Drawing.Size(65, 20)
        Me.lbl_Employee_gender.TabIndex = 0
        Me.lbl_Employee_gender.Text = "Gender"
        Me.lbl_Employee_gender.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_gender
        '
        Me.obj_Employee_gender.Items.AddRange(New Object() {"Male", "Female"})
        Me.obj_Employee_gender.Location = New System.Drawing.Point(282, 102)
        Me.obj_Employee_gender.Name = "obj_Employee_gender"
        Me.obj_Employee_gender.Size = New System.Drawing.Size(119, 21)
        Me.obj_Employee_gender.TabIndex = 18
        '
        'lbl_Employee_dateofbirth
        '
        Me.lbl_Employee_dateofbirth.Location = New System.Drawing.Point(202, 48)
        Me.lbl_Employee_dateofbirth.Name = "lbl_Employee_dateofbirth"
        Me.lbl_Employee_dateofbirth.Size = New System.Drawing.Size(68, 20)
        Me.lbl_Employee_dateofbirth.TabIndex = 0
        Me.lbl_Employee_dateofbirth.Text = "Date of birth"
        Me.lbl_Employee_dateofbirth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_citizenship
        '
        Me.obj_Employee_citizenship.Location = New System.Drawing.Point(283, 128)
        Me.obj_Employee_citizenship.Name = "obj_Employee_citizenship"
        Me.obj_Employee_citizenship.Size = New System.Drawing.Size(145, 20)
        Me.obj_Employee_citizenship.TabIndex = 19
        '
        'lbl_Employee_citizenship
        '
        Me.lbl_Employee_citizenship.Location = New System.Drawing.Point(181, 128)
        Me.lbl_Employee_citizenship.Name = "lbl_Employee_citizenship"
        Me.lbl_Employee_citizenship.Size = New System.Drawing.Size(90, 20)
        Me.lbl_Employee_citizenship.TabIndex = 0
        Me.lbl_Employee_citizenship.Text = "Citizenship"
        Me.lbl_Employee_citizenship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_dateofbirth
        '
        Me.obj_Employee_dateofbirth.CustomFormat = "dd/MM/yyyy"
        Me.obj_Employee_dateofbirth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.obj_Employee_dateofbirth.Location = New System.Drawing.Point(282, 49)
        Me.obj_Employee_dateofbirth.Name = "obj_Employee_dateofbirth"
        Me.obj_Employee_dateofbirth.Size = New System.Drawing.Size(83, 20)
        Me.obj_Employee_dateofbirth.TabIndex = 16
        Me.obj_Employee_dateofbirth.Value = New Date(2011, 7, 11, 0, 0, 0, 0)
        '
        'obj_Employee_height
        '
        Me.obj_Employee_height.Location = New System.Drawing.Point(545, 127)
        Me.obj_Employee_height.Name = "obj_Employee_height"
        Me.obj_Employee_height.Size = New System.Drawing.Size(55, 20)
        Me.obj_Employee_height.TabIndex = 24
        '
        'lbl_Employee_placeofbirthid
        '
        Me.lbl_Employee_placeofbirthid.Location = New System.Drawing.Point(181, 75)
        Me.lbl_Employee_placeofbirthid.Name = "lbl_Employee_placeofbirthid"
        Me.lbl_Employee_placeofbirthid.Size = New System.Drawing.Size(89, 20)
        Me.lbl_Employee_placeofbirthid.TabIndex = 0
        Me.lbl_Employee_placeofbirthid.Text = "Place of birth"
        Me.lbl_Employee_placeofbirthid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Employee_height
        '
        Me.lbl_Employee_height.Location = New System.Drawing.Point(486, 127)
        Me.lbl_Employee_height.Name = "lbl_Employee_height"
        Me.lbl_Employee_height.Size = New System.Drawing.Size(47, 20)
        Me.lbl_Employee_height.TabIndex = 0
        Me.lbl_Employee_height.Text = "Height"
        Me.lbl_Employee_height.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Employee_weight
        '
        Me.lbl_Employee_weight.Location = New System.Drawing.Point(486, 154)
        Me.lbl_Employee_weight.Name = "lbl_Employee_weight"
        Me.lbl_Employee_weight.Size = New System.Drawing.Size(47, 20)
        Me.lbl_Employee_weight.TabIndex = 0
        Me.lbl_Employee_weight.Text = "Weight"
        Me.lbl_Employee_weight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_weight
        '
        Me.obj_Employee_weight.Location = New System.Drawing.Point(545, 154)
        Me.obj_Employee_weight.Name = "obj_Employee_weight"
        Me.obj_Employee_weight.Size = New System.Drawing.Size(55, 20)
        Me.obj_Employee_weight.TabIndex = 25
        '
        'obj_Race_id
        '
        Me.obj_Race_id.BackColor = System.Drawing.Color.MistyRose
        Me.obj_Race_id.ForeColor = System.Drawing.Color.MistyRose
        Me.obj_Race_id.Location = New System.Drawing.Point(435, 155)
        Me.obj_Race_id.Name = "obj_Race_id"
        Me.obj_Race_id.Size = New System.Drawing.Size(26, 20)
        Me.obj_Race_id.TabIndex = 20
        '
        'lbl_Race_id
        '
        Me.lbl_Race_id.Location = New System.Drawing.Point(228, 155)
        Me.lbl_Race_id.Name = "lbl_Race_id"
        Me.lbl_Race_id.Size = New System.Drawing.Size(44, 20)
        Me.lbl_Race_id.TabIndex = 0
        Me.lbl_Race_id.Text = "Race"
        Me.lbl_Race_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_bloodtype
        '
        Me.obj_Employee_bloodtype.Items.AddRange(New Object() {"A", "B", "AB", "O"})
        Me.obj_Employee_bloodtype.Location = New System.Drawing.Point(544, 99)
        Me.obj_Employee_bloodtype.Name = "obj_Employee_bloodtype"
        Me.obj_Employee_bloodtype.Size = New System.Drawing.Size(56, 21)
        Me.obj_Employee_bloodtype.TabIndex = 23
        '
        'lbl_Position_id
        '
        Me.lbl_Position_id.Location = New System.Drawing.Point(-2, 54)
        Me.lbl_Position_id.Name = "lbl_Position_id"
        Me.lbl_Position_id.Size = New System.Drawing.Size(51, 18)
        Me.lbl_Position_id.TabIndex = 0
        Me.lbl_Position_id.Text = "Position"
        Me.lbl_Position_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Position_id
        '
        Me.obj_Position_id.Location = New System.Drawing.Point(54, 57)
        Me.obj_Position_id.Name = "obj_Position_id"
        Me.obj_Position_id.Size = New System.Drawing.Size(142, 21)
        Me.obj_Position_id.TabIndex = 14
        '
        'lbl_Employee_photo
        '
        Me.lbl_Employee_photo.Location = New System.Drawing.Point(10, 110)
        Me.lbl_Employee_photo.Name = "lbl_Employee_photo"
        Me.lbl_Employee_photo.Size = New System.Drawing.Size(41, 18)
        Me.lbl_Employee_photo.TabIndex = 0
        Me.lbl_Employee_photo.Text = "Photo"
        Me.lbl_Employee_photo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Grade_id
        '
        Me.obj_Grade_id.Location = New System.Drawing.Point(54, 30)
        Me.obj_Grade_id.Name = "obj_Grade_id"
        Me.obj_Grade_id.Size = New System.Drawing.Size(142, 21)
        Me.obj_Grade_id.TabIndex = 13
        '
        'obj_Employee_photo
        '
        Me.obj_Employee_photo.Location = New System.Drawing.Point(56, 110)
        Me.obj_Employee_photo.MaxLength = 1000000
        Me.obj_Employee_photo.Name = "obj_Employee_photo"
        Me.obj_Employee_photo.Size = New System.Drawing.Size(85, 20)
        Me.obj_Employee_photo.TabIndex = 15
        '
        'lbl_Grade_id
        '
        Me.lbl_Grade_id.Location = New System.Drawing.Point(1, 30)
        Me.lbl_Grade_id.Name = "lbl_Grade_id"
        Me.lbl_Grade_id.Size = New System.Drawing.Size(48, 17)
        Me.lbl_Grade_id.TabIndex = 0
        Me.lbl_Grade_id.Text = "Grade"
        Me.lbl_Grade_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ftabDataDetil_Address
        '
        Me.ftabDataDetil_Address.BackColor = System.Drawing.Color.Khaki
        Me.ftabDataDetil_Address.Controls.Add(Me.Label30)
        Me.ftabDataDetil_Address.Controls.Add(Me.Obj_cug)
        Me.ftabDataDetil_Address.Controls.Add(Me.obj_Employee_address1)
        Me.ftabDataDetil_Address.Controls.Add(Me.lbl_Employee_notelp1)
        Me.ftabDataDetil_Address.Controls.Add(Me.obj_Employee_notelp1)
        Me.ftabDataDetil_Address.Controls.Add(Me.lbl_Employee_address2)
        Me.ftabDataDetil_Address.Controls.Add(Me.obj_Employee_notelp2)
        Me.ftabDataDetil_Address.Controls.Add(Me.lbl_Employee_notelp2)
        Me.ftabDataDetil_Address.Controls.Add(Me.obj_Employee_address2)
        Me.ftabDataDetil_Address.Controls.Add(Me.lbl_Employee_address1)
        Me.ftabDataDetil_Address.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Address.Name = "ftabDataDetil_Address"
        Me.ftabDataDetil_Address.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Address.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Address.TabIndex = 0
        Me.ftabDataDetil_Address.Text = "Address"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(26, 135)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 20)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "CUG"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Obj_cug
        '
        Me.Obj_cug.Location = New System.Drawing.Point(114, 135)
        Me.Obj_cug.Name = "Obj_cug"
        Me.Obj_cug.Size = New System.Drawing.Size(166, 20)
        Me.Obj_cug.TabIndex = 13
        '
        'obj_Employee_address1
        '
        Me.obj_Employee_address1.BackColor = System.Drawing.SystemColors.Info
        Me.obj_Employee_address1.Location = New System.Drawing.Point(114, 59)
        Me.obj_Employee_address1.Multiline = True
        Me.obj_Employee_address1.Name = "obj_Employee_address1"
        Me.obj_Employee_address1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.obj_Employee_address1.Size = New System.Drawing.Size(219, 44)
        Me.obj_Employee_address1.TabIndex = 6
        '
        'lbl_Employee_notelp1
        '
        Me.lbl_Employee_notelp1.Location = New System.Drawing.Point(26, 109)
        Me.lbl_Employee_notelp1.Name = "lbl_Employee_notelp1"
        Me.lbl_Employee_notelp1.Size = New System.Drawing.Size(77, 20)
        Me.lbl_Employee_notelp1.TabIndex = 5
        Me.lbl_Employee_notelp1.Text = "Phone"
        Me.lbl_Employee_notelp1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_notelp1
        '
        Me.obj_Employee_notelp1.Location = New System.Drawing.Point(114, 109)
        Me.obj_Employee_notelp1.Name = "obj_Employee_notelp1"
        Me.obj_Employee_notelp1.Size = New System.Drawing.Size(166, 20)
        Me.obj_Employee_notelp1.TabIndex = 8
        '
        'lbl_Employee_address2
        '
        Me.lbl_Employee_address2.Location = New System.Drawing.Point(369, 59)
        Me.lbl_Employee_address2.Name = "lbl_Employee_address2"
        Me.lbl_Employee_address2.Size = New System.Drawing.Size(66, 35)
        Me.lbl_Employee_address2.TabIndex = 2
        Me.lbl_Employee_address2.Text = "Current Address"
        Me.lbl_Employee_address2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_notelp2
        '
        Me.obj_Employee_notelp2.Location = New System.Drawing.Point(447, 110)
        Me.obj_Employee_notelp2.Name = "obj_Employee_notelp2"
        Me.obj_Employee_notelp2.Size = New System.Drawing.Size(165, 20)
        Me.obj_Employee_notelp2.TabIndex = 9
        '
        'lbl_Employee_notelp2
        '
        Me.lbl_Employee_notelp2.Location = New System.Drawing.Point(372, 110)
        Me.lbl_Employee_notelp2.Name = "lbl_Employee_notelp2"
        Me.lbl_Employee_notelp2.Size = New System.Drawing.Size(63, 20)
        Me.lbl_Employee_notelp2.TabIndex = 3
        Me.lbl_Employee_notelp2.Text = "Phone"
        Me.lbl_Employee_notelp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_address2
        '
        Me.obj_Employee_address2.BackColor = System.Drawing.SystemColors.Info
        Me.obj_Employee_address2.Location = New System.Drawing.Point(447, 59)
        Me.obj_Employee_address2.Multiline = True
        Me.obj_Employee_address2.Name = "obj_Employee_address2"
        Me.obj_Employee_address2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.obj_Employee_address2.Size = New System.Drawing.Size(209, 44)
        Me.obj_Employee_address2.TabIndex = 7
        '
        'lbl_Employee_address1
        '
        Me.lbl_Employee_address1.Location = New System.Drawing.Point(0, 59)
        Me.lbl_Employee_address1.Name = "lbl_Employee_address1"
        Me.lbl_Employee_address1.Size = New System.Drawing.Size(102, 20)
        Me.lbl_Employee_address1.TabIndex = 4
        Me.lbl_Employee_address1.Text = "Identity Address"
        Me.lbl_Employee_address1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ftabDataDetil_Detil
        '
        Me.ftabDataDetil_Detil.BackColor = System.Drawing.Color.MintCream
        Me.ftabDataDetil_Detil.Controls.Add(Me.DgvMstEmployeeeducation)
        Me.ftabDataDetil_Detil.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Detil.Name = "ftabDataDetil_Detil"
        Me.ftabDataDetil_Detil.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Detil.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Detil.TabIndex = 0
        Me.ftabDataDetil_Detil.Text = "Education"
        '
        'DgvMstEmployeeeducation
        '
        Me.DgvMstEmployeeeducation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeeeducation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployeeeducation.Location = New System.Drawing.Point(3, 3)
        Me.DgvMstEmployeeeducation.Name = "DgvMstEmployeeeducation"
        Me.DgvMstEmployeeeducation.Size = New System.Drawing.Size(713, 199)
        Me.DgvMstEmployeeeducation.TabIndex = 0
        '
        'ftabDataDetil_Family
        '
        Me.ftabDataDetil_Family.BackColor = System.Drawing.Color.Violet
        Me.ftabDataDetil_Family.Controls.Add(Me.DgvMstEmployeefamily)
        Me.ftabDataDetil_Family.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Family.Name = "ftabDataDetil_Family"
        Me.ftabDataDetil_Family.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Family.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Family.TabIndex = 0
        Me.ftabDataDetil_Family.Text = "Family"
        '
        'DgvMstEmployeefamily
        '
        Me.DgvMstEmployeefamily.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeefamily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployeefamily.Location = New System.Drawing.Point(3, 3)
        Me.DgvMstEmployeefamily.Name = "DgvMstEmployeefamily"
        Me.DgvMstEmployeefamily.Size = New System.Drawing.Size(713, 199)
        Me.DgvMstEmployeefamily.TabIndex = 0
        '
        'ftabDataDetil_TrainingExp
        '
        Me.ftabDataDetil_TrainingExp.AllowDrop = True
        Me.ftabDataDetil_TrainingExp.BackColor = System.Drawing.Color.Lavender
        Me.ftabDataDetil_TrainingExp.Controls.Add(Me.DgvMstEmployeetrainingexp)
        Me.ftabDataDetil_TrainingExp.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_TrainingExp.Name = "ftabDataDetil_TrainingExp"
        Me.ftabDataDetil_TrainingExp.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_TrainingExp.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_TrainingExp.TabIndex = 0
        Me.ftabDataDetil_TrainingExp.Text = "Training Exp"
        '
        'DgvMstEmployeetrainingexp
        '
        Me.DgvMstEmployeetrainingexp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeetrainingexp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployeetrainingexp.Location = New System.Drawing.Point(3, 3)
        Me.DgvMstEmployeetrainingexp.Name = "DgvMstEmployeetrainingexp"
        Me.DgvMstEmployeetrainingexp.Size = New System.Drawing.Size(713, 199)
        Me.DgvMstEmployeetrainingexp.TabIndex = 0
        '
        'ftabDataDetil_WorkExp
        '
        Me.ftabDataDetil_WorkExp.BackColor = System.Drawing.Color.YellowGreen
        Me.ftabDataDetil_WorkExp.Controls.Add(Me.DgvMstEmployeeworkexp)
        Me.ftabDataDetil_WorkExp.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_WorkExp.Name = "ftabDataDetil_WorkExp"
        Me.ftabDataDetil_WorkExp.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_WorkExp.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_WorkExp.TabIndex = 0
        Me.ftabDataDetil_WorkExp.Text = "Work Exp"
        '
        'DgvMstEmployeeworkexp
        '
        Me.DgvMstEmployeeworkexp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeeworkexp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployeeworkexp.Location = New System.Drawing.Point(3, 3)
        Me.DgvMstEmployeeworkexp.Name = "DgvMstEmployeeworkexp"
        Me.DgvMstEmployeeworkexp.Size = New System.Drawing.Size(713, 199)
        Me.DgvMstEmployeeworkexp.TabIndex = 0
        '
        'ftabDataDetil_Relation
        '
        Me.ftabDataDetil_Relation.BackColor = System.Drawing.Color.LavenderBlush
        Me.ftabDataDetil_Relation.Controls.Add(Me.DgvMstEmployeerelation)
        Me.ftabDataDetil_Relation.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Relation.Name = "ftabDataDetil_Relation"
        Me.ftabDataDetil_Relation.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Relation.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Relation.TabIndex = 0
        Me.ftabDataDetil_Relation.Text = "Family Ref"
        '
        'DgvMstEmployeerelation
        '
        Me.DgvMstEmployeerelation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeerelation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployeerelation.Location = New System.Drawing.Point(3, 3)
        Me.DgvMstEmployeerelation.Name = "DgvMstEmployeerelation"
        Me.DgvMstEmployeerelation.Size = New System.Drawing.Size(713, 199)
        Me.DgvMstEmployeerelation.TabIndex = 0
        '
        'ftabDataDetil_Contract
        '
        Me.ftabDataDetil_Contract.BackColor = System.Drawing.Color.Aqua
        Me.ftabDataDetil_Contract.Controls.Add(Me.DgvMstEmployeecontract)
        Me.ftabDataDetil_Contract.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Contract.Name = "ftabDataDetil_Contract"
        Me.ftabDataDetil_Contract.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Contract.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Contract.TabIndex = 0
        Me.ftabDataDetil_Contract.Text = "Contract"
        '
        'DgvMstEmployeecontract
        '
        Me.DgvMstEmployeecontract.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeecontract.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstEmployeecontract.Location = New System.Drawing.Point(3, 3)
        Me.DgvMstEmployeecontract.Name = "DgvMstEmployeecontract"
        Me.DgvMstEmployeecontract.Size = New System.Drawing.Size(713, 199)
        Me.DgvMstEmployeecontract.TabIndex = 0
        '
        'ftabDataDetil_Mutation
        '
        Me.ftabDataDetil_Mutation.BackColor = System.Drawing.Color.White
        Me.ftabDataDetil_Mutation.Controls.Add(Me.DgvMstEmployeemutation)
        Me.ftabDataDetil_Mutation.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Mutation.Name = "ftabDataDetil_Mutation"
        Me.ftabDataDetil_Mutation.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Mutation.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Mutation.TabIndex = 0
        Me.ftabDataDetil_Mutation.Text = "Mutation"
        '
        'DgvMstEmployeemutation
        '
        Me.DgvMstEmployeemutation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeemutation.Location = New System.Drawing.Point(6, 6)
        Me.DgvMstEmployeemutation.Name = "DgvMstEmployeemutation"
        Me.DgvMstEmployeemutation.Size = New System.Drawing.Size(707, 141)
        Me.DgvMstEmployeemutation.TabIndex = 0
        '
        'ftabDataDetil_rekening
        '
        Me.ftabDataDetil_rekening.Controls.Add(Me.DgvMstEmployeeRekening)
        Me.ftabDataDetil_rekening.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_rekening.Name = "ftabDataDetil_rekening"
        Me.ftabDataDetil_rekening.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_rekening.TabIndex = 1
        Me.ftabDataDetil_rekening.Text = "Bank Account"
        '
        'DgvMstEmployeeRekening
        '
        Me.DgvMstEmployeeRekening.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstEmployeeRekening.Location = New System.Drawing.Point(6, 11)
        Me.DgvMstEmployeeRekening.Name = "DgvMstEmployeeRekening"
        Me.DgvMstEmployeeRekening.Size = New System.Drawing.Size(707, 141)
        Me.DgvMstEmployeeRekening.TabIndex = 1
        '
        'ftabDataDetil_Record
        '
        Me.ftabDataDetil_Record.BackColor = System.Drawing.Color.Gainsboro
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_employee_createdate)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_employee_createby)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_employee_createby)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_employee_modifydate)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_employee_modifydate)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_employee_modifyby)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_employee_modifyby)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_employee_createdate)
        Me.ftabDataDetil_Record.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Record.Name = "ftabDataDetil_Record"
        Me.ftabDataDetil_Record.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Record.Size = New System.Drawing.Size(719, 205)
        Me.ftabDataDetil_Record.TabIndex = 0
        Me.ftabDataDetil_Record.Text = "Record"
        '
        'obj_employee_createdate
        '
        Me.obj_employee_createdate.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_employee_createdate.Location = New System.Drawing.Point(222, 76)
        Me.obj_employee_createdate.Name = "obj_employee_createdate"
        Me.obj_employee_createdate.Size = New System.Drawing.Size(123, 20)
        Me.obj_employee_createdate.TabIndex = 1
        '
        'lbl_employee_createby
        '
        Me.lbl_employee_createby.Location = New System.Drawing.Point(82, 53)
        Me.lbl_employee_createby.Name = "lbl_employee_createby"
        Me.lbl_employee_createby.Size = New System.Drawing.Size(125, 13)
        Me.lbl_employee_createby.TabIndex = 0
        Me.lbl_employee_createby.Text = "Create by"
        Me.lbl_employee_createby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_employee_createby
        '
        Me.obj_employee_createby.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_employee_createby.Location = New System.Drawing.Point(222, 46)
        Me.obj_employee_createby.Name = "obj_employee_createby"
        Me.obj_employee_createby.Size = New System.Drawing.Size(123, 20)
        Me.obj_employee_createby.TabIndex = 1
        '
        'lbl_employee_modifydate
        '
        Me.lbl_employee_modifydate.Location = New System.Drawing.Point(366, 76)
        Me.lbl_employee_modifydate.Name = "lbl_employee_modifydate"
        Me.lbl_employee_modifydate.Size = New System.Drawing.Size(125, 13)
        Me.lbl_employee_modifydate.TabIndex = 0
        Me.lbl_employee_modifydate.Text = "Modify date"
        Me.lbl_employee_modifydate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_employee_modifydate
        '
        Me.obj_employee_modifydate.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_employee_modifydate.Location = New System.Drawing.Point(503, 76)
        Me.obj_employee_modifydate.Name = "obj_employee_modifydate"
        Me.obj_employee_modifydate.Size = New System.Drawing.Size(123, 20)
        Me.obj_employee_modifydate.TabIndex = 1
        '
        'lbl_employee_modifyby
        '
        Me.lbl_employee_modifyby.Location = New System.Drawing.Point(360, 46)
        Me.lbl_employee_modifyby.Name = "lbl_employee_modifyby"
        Me.lbl_employee_modifyby.Size = New System.Drawing.Size(125, 13)
        Me.lbl_employee_modifyby.TabIndex = 0
        Me.lbl_employee_modifyby.Text = "Modify by"
        Me.lbl_employee_modifyby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_employee_modifyby
        '
        Me.obj_employee_modifyby.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_employee_modifyby.Location = New System.Drawing.Point(503, 43)
        Me.obj_employee_modifyby.Name = "obj_employee_modifyby"
        Me.obj_employee_modifyby.Size = New System.Drawing.Size(123, 20)
        Me.obj_employee_modifyby.TabIndex = 1
        '
        'lbl_employee_createdate
        '
        Me.lbl_employee_createdate.Location = New System.Drawing.Point(85, 76)
        Me.lbl_employee_createdate.Name = "lbl_employee_createdate"
        Me.lbl_employee_createdate.Size = New System.Drawing.Size(125, 13)
        Me.lbl_employee_createdate.TabIndex = 0
        Me.lbl_employee_createdate.Text = "Create date"
        Me.lbl_employee_createdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlDataMaster
        '
        Me.PnlDataMaster.AutoScroll = True
        Me.PnlDataMaster.Controls.Add(Me.obj_companygroup_id)
        Me.PnlDataMaster.Controls.Add(Me.Label33)
        Me.PnlDataMaster.Controls.Add(Me.obj_group_id)
        Me.PnlDataMaster.Controls.Add(Me.Label32)
        Me.PnlDataMaster.Controls.Add(Me.bpjs_kesehatan_no)
        Me.PnlDataMaster.Controls.Add(Me.Label31)
        Me.PnlDataMaster.Controls.Add(Me.Label28)
        Me.PnlDataMaster.Controls.Add(Me.obj_bpjs_kesehatan)
        Me.PnlDataMaster.Controls.Add(Me.obj_employee_fingerid)
        Me.PnlDataMaster.Controls.Add(Me.lbl_employee_fingerid)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_Idno)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_Idno)
        Me.PnlDataMaster.Controls.Add(Me.lbl_jamsostekflag)
        Me.PnlDataMaster.Controls.Add(Me.PictureBox1)
        Me.PnlDataMaster.Controls.Add(Me.Label1)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_name)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_name)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_personalid)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_personalid)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_entrydate)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_entrydate)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_outdate)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_outdate)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_jamsostek)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_jamsostek)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_npwp)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Employee_npwp)
        Me.PnlDataMaster.Controls.Add(Me.obj_Division_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Division_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Department_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Department_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Unit_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Unit_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_deleted)
        Me.PnlDataMaster.Controls.Add(Me.obj_employeetype_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_employeetype_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_employeetypedetail_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_employeetypedetail_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Ptkp_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Ptkp_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Office_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Office_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Company_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Employee_jamsostekflag)
        Me.PnlDataMaster.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDataMaster.Location = New System.Drawing.Point(3, 3)
        Me.PnlDataMaster.Name = "PnlDataMaster"
        Me.PnlDataMaster.Size = New System.Drawing.Size(733, 207)
        Me.PnlDataMaster.TabIndex = 0
        '
        'obj_companygroup_id
        '
        Me.obj_companygroup_id.Location = New System.Drawing.Point(535, 81)
        Me.obj_companygroup_id.Name = "obj_companygroup_id"
        Me.obj_companygroup_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_companygroup_id.TabIndex = 45
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(424, 80)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 19)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "Group Company"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_group_id
        '
        Me.obj_group_id.Location = New System.Drawing.Point(535, 54)
        Me.obj_group_id.Name = "obj_group_id"
        Me.obj_group_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_group_id.TabIndex = 43
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(466, 54)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 19)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "Group"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bpjs_kesehatan_no
        '
        Me.bpjs_kesehatan_no.Location = New System.Drawing.Point(172, 163)
        Me.bpjs_kesehatan_no.Name = "bpjs_kesehatan_no"
        Me.bpjs_kesehatan_no.Size = New System.Drawing.Size(155, 20)
        Me.bpjs_kesehatan_no.TabIndex = 41
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(48, 163)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 20)
        Me.Label31.TabIndex = 40
        Me.Label31.Text = "BPJS Kesehatan"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(347, 168)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 13)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "BPJS Kesehatan"
        '
        'obj_bpjs_kesehatan
        '
        Me.obj_bpjs_kesehatan.Location = New System.Drawing.Point(333, 163)
        Me.obj_bpjs_kesehatan.Name = "obj_bpjs_kesehatan"
        Me.obj_bpjs_kesehatan.Size = New System.Drawing.Size(20, 20)
        Me.obj_bpjs_kesehatan.TabIndex = 36
        '
        'obj_employee_fingerid
        '
        Me.obj_employee_fingerid.Location = New System.Drawing.Point(346, 97)
        Me.obj_employee_fingerid.Name = "obj_employee_fingerid"
        Me.obj_employee_fingerid.Size = New System.Drawing.Size(72, 20)
        Me.obj_employee_fingerid.TabIndex = 30
        '
        'lbl_employee_fingerid
        '
        Me.lbl_employee_fingerid.AutoSize = True
        Me.lbl_employee_fingerid.Location = New System.Drawing.Point(296, 101)
        Me.lbl_employee_fingerid.Name = "lbl_employee_fingerid"
        Me.lbl_employee_fingerid.Size = New System.Drawing.Size(50, 13)
        Me.lbl_employee_fingerid.TabIndex = 29
        Me.lbl_employee_fingerid.Text = "Finger ID"
        '
        'lbl_Employee_Idno
        '
        Me.lbl_Employee_Idno.AutoSize = True
        Me.lbl_Employee_Idno.Location = New System.Drawing.Point(77, 147)
        Me.lbl_Employee_Idno.Name = "lbl_Employee_Idno"
        Me.lbl_Employee_Idno.Size = New System.Drawing.Size(81, 13)
        Me.lbl_Employee_Idno.TabIndex = 28
        Me.lbl_Employee_Idno.Text = "Identity Number"
        '
        'obj_Employee_Idno
        '
        Me.obj_Employee_Idno.Location = New System.Drawing.Point(172, 142)
        Me.obj_Employee_Idno.Name = "obj_Employee_Idno"
        Me.obj_Employee_Idno.Size = New System.Drawing.Size(139, 20)
        Me.obj_Employee_Idno.TabIndex = 27
        '
        'lbl_jamsostekflag
        '
        Me.lbl_jamsostekflag.AutoSize = True
        Me.lbl_jamsostekflag.Location = New System.Drawing.Point(347, 189)
        Me.lbl_jamsostekflag.Name = "lbl_jamsostekflag"
        Me.lbl_jamsostekflag.Size = New System.Drawing.Size(50, 13)
        Me.lbl_jamsostekflag.TabIndex = 22
        Me.lbl_jamsostekflag.Text = "BPJS TK"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(7, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 100)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(321, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Deleted"
        '
        'obj_Employee_id
        '
        Me.obj_Employee_id.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Employee_id.Location = New System.Drawing.Point(172, 7)
        Me.obj_Employee_id.Name = "obj_Employee_id"
        Me.obj_Employee_id.ReadOnly = True
        Me.obj_Employee_id.Size = New System.Drawing.Size(126, 20)
        Me.obj_Employee_id.TabIndex = 0
        '
        'lbl_Employee_id
        '
        Me.lbl_Employee_id.Location = New System.Drawing.Point(109, 7)
        Me.lbl_Employee_id.Name = "lbl_Employee_id"
        Me.lbl_Employee_id.Size = New System.Drawing.Size(52, 20)
        Me.lbl_Employee_id.TabIndex = 0
        Me.lbl_Employee_id.Text = "ID"
        Me.lbl_Employee_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_name
        '
        Me.obj_Employee_name.Location = New System.Drawing.Point(172, 51)
        Me.obj_Employee_name.Name = "obj_Employee_name"
        Me.obj_Employee_name.Size = New System.Drawing.Size(265, 20)
        Me.obj_Employee_name.TabIndex = 2
        '
        'lbl_Employee_name
        '
        Me.lbl_Employee_name.Location = New System.Drawing.Point(108, 51)
        Me.lbl_Employee_name.Name = "lbl_Employee_name"
        Me.lbl_Employee_name.Size = New System.Drawing.Size(52, 20)
        Me.lbl_Employee_name.TabIndex = 0
        Me.lbl_Employee_name.Text = "Name"
        Me.lbl_Employee_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_personalid
        '
        Me.obj_Employee_personalid.BackColor = System.Drawing.SystemColors.Window
        Me.obj_Employee_personalid.Location = New System.Drawing.Point(172, 29)
        Me.obj_Employee_personalid.Name = "obj_Employee_personalid"
        Me.obj_Employee_personalid.Size = New System.Drawing.Size(180, 20)
        Me.obj_Employee_personalid.TabIndex = 1
        '
        'lbl_Employee_personalid
        '
        Me.lbl_Employee_personalid.Location = New System.Drawing.Point(109, 29)
        Me.lbl_Employee_personalid.Name = "lbl_Employee_personalid"
        Me.lbl_Employee_personalid.Size = New System.Drawing.Size(52, 20)
        Me.lbl_Employee_personalid.TabIndex = 0
        Me.lbl_Employee_personalid.Text = "NIK"
        Me.lbl_Employee_personalid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_entrydate
        '
        Me.obj_Employee_entrydate.CustomFormat = "dd/MM/yyyy"
        Me.obj_Employee_entrydate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.obj_Employee_entrydate.Location = New System.Drawing.Point(172, 73)
        Me.obj_Employee_entrydate.Name = "obj_Employee_entrydate"
        Me.obj_Employee_entrydate.Size = New System.Drawing.Size(80, 20)
        Me.obj_Employee_entrydate.TabIndex = 3
        Me.obj_Employee_entrydate.Value = New Date(2011, 7, 11, 0, 0, 0, 0)
        '
        'lbl_Employee_entrydate
        '
        Me.lbl_Employee_entrydate.Location = New System.Drawing.Point(98, 73)
        Me.lbl_Employee_entrydate.Name = "lbl_Employee_entrydate"
        Me.lbl_Employee_entrydate.Size = New System.Drawing.Size(63, 20)
        Me.lbl_Employee_entrydate.TabIndex = 0
        Me.lbl_Employee_entrydate.Text = "Entry date"
        Me.lbl_Employee_entrydate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_outdate
        '
        Me.obj_Employee_outdate.Location = New System.Drawing.Point(370, 26)
        Me.obj_Employee_outdate.Name = "obj_Employee_outdate"
        Me.obj_Employee_outdate.Size = New System.Drawing.Size(80, 20)
        Me.obj_Employee_outdate.TabIndex = 4
        Me.obj_Employee_outdate.Visible = False
        '
        'lbl_Employee_outdate
        '
        Me.lbl_Employee_outdate.Location = New System.Drawing.Point(383, 4)
        Me.lbl_Employee_outdate.Name = "lbl_Employee_outdate"
        Me.lbl_Employee_outdate.Size = New System.Drawing.Size(50, 20)
        Me.lbl_Employee_outdate.TabIndex = 0
        Me.lbl_Employee_outdate.Text = "Out date"
        Me.lbl_Employee_outdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Employee_outdate.Visible = False
        '
        'obj_Employee_jamsostek
        '
        Me.obj_Employee_jamsostek.Location = New System.Drawing.Point(172, 185)
        Me.obj_Employee_jamsostek.Name = "obj_Employee_jamsostek"
        Me.obj_Employee_jamsostek.Size = New System.Drawing.Size(155, 20)
        Me.obj_Employee_jamsostek.TabIndex = 8
        '
        'lbl_Employee_jamsostek
        '
        Me.lbl_Employee_jamsostek.Location = New System.Drawing.Point(97, 185)
        Me.lbl_Employee_jamsostek.Name = "lbl_Employee_jamsostek"
        Me.lbl_Employee_jamsostek.Size = New System.Drawing.Size(59, 20)
        Me.lbl_Employee_jamsostek.TabIndex = 0
        Me.lbl_Employee_jamsostek.Text = "BPJS TK"
        Me.lbl_Employee_jamsostek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_npwp
        '
        Me.obj_Employee_npwp.Location = New System.Drawing.Point(346, 119)
        Me.obj_Employee_npwp.Name = "obj_Employee_npwp"
        Me.obj_Employee_npwp.Size = New System.Drawing.Size(116, 20)
        Me.obj_Employee_npwp.TabIndex = 7
        '
        'lbl_Employee_npwp
        '
        Me.lbl_Employee_npwp.Location = New System.Drawing.Point(291, 119)
        Me.lbl_Employee_npwp.Name = "lbl_Employee_npwp"
        Me.lbl_Employee_npwp.Size = New System.Drawing.Size(39, 17)
        Me.lbl_Employee_npwp.TabIndex = 0
        Me.lbl_Employee_npwp.Text = "Npwp"
        Me.lbl_Employee_npwp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Division_id
        '
        Me.obj_Division_id.Location = New System.Drawing.Point(535, 107)
        Me.obj_Division_id.Name = "obj_Division_id"
        Me.obj_Division_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_Division_id.TabIndex = 10
        '
        'lbl_Division_id
        '
        Me.lbl_Division_id.Location = New System.Drawing.Point(466, 107)
        Me.lbl_Division_id.Name = "lbl_Division_id"
        Me.lbl_Division_id.Size = New System.Drawing.Size(57, 19)
        Me.lbl_Division_id.TabIndex = 0
        Me.lbl_Division_id.Text = "Division"
        Me.lbl_Division_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Department_id
        '
        Me.obj_Department_id.Location = New System.Drawing.Point(535, 132)
        Me.obj_Department_id.Name = "obj_Department_id"
        Me.obj_Department_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_Department_id.TabIndex = 11
        '
        'lbl_Department_id
        '
        Me.lbl_Department_id.Location = New System.Drawing.Point(459, 132)
        Me.lbl_Department_id.Name = "lbl_Department_id"
        Me.lbl_Department_id.Size = New System.Drawing.Size(64, 19)
        Me.lbl_Department_id.TabIndex = 0
        Me.lbl_Department_id.Text = "Department"
        Me.lbl_Department_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Unit_id
        '
        Me.obj_Unit_id.Location = New System.Drawing.Point(535, 157)
        Me.obj_Unit_id.Name = "obj_Unit_id"
        Me.obj_Unit_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_Unit_id.TabIndex = 12
        '
        'lbl_Unit_id
        '
        Me.lbl_Unit_id.Location = New System.Drawing.Point(469, 157)
        Me.lbl_Unit_id.Name = "lbl_Unit_id"
        Me.lbl_Unit_id.Size = New System.Drawing.Size(54, 19)
        Me.lbl_Unit_id.TabIndex = 0
        Me.lbl_Unit_id.Text = "Unit"
        Me.lbl_Unit_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_deleted
        '
        Me.obj_Employee_deleted.Location = New System.Drawing.Point(305, 7)
        Me.obj_Employee_deleted.Name = "obj_Employee_deleted"
        Me.obj_Employee_deleted.Size = New System.Drawing.Size(21, 20)
        Me.obj_Employee_deleted.TabIndex = 0
        '
        'obj_employeetype_id
        '
        Me.obj_employeetype_id.Location = New System.Drawing.Point(172, 95)
        Me.obj_employeetype_id.Name = "obj_employeetype_id"
        Me.obj_employeetype_id.Size = New System.Drawing.Size(113, 21)
        Me.obj_employeetype_id.TabIndex = 5
        '
        'lbl_employeetype_id
        '
        Me.lbl_employeetype_id.Location = New System.Drawing.Point(112, 93)
        Me.lbl_employeetype_id.Name = "lbl_employeetype_id"
        Me.lbl_employeetype_id.Size = New System.Drawing.Size(48, 21)
        Me.lbl_employeetype_id.TabIndex = 0
        Me.lbl_employeetype_id.Text = "Status"
        Me.lbl_employeetype_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_employeetypedetail_id
        '
        Me.obj_employeetypedetail_id.Location = New System.Drawing.Point(172, 118)
        Me.obj_employeetypedetail_id.Name = "obj_employeetypedetail_id"
        Me.obj_employeetypedetail_id.Size = New System.Drawing.Size(113, 21)
        Me.obj_employeetypedetail_id.TabIndex = 5
        '
        'lbl_employeetypedetail_id
        '
        Me.lbl_employeetypedetail_id.Location = New System.Drawing.Point(60, 116)
        Me.lbl_employeetypedetail_id.Name = "lbl_employeetypedetail_id"
        Me.lbl_employeetypedetail_id.Size = New System.Drawing.Size(100, 21)
        Me.lbl_employeetypedetail_id.TabIndex = 19
        Me.lbl_employeetypedetail_id.Text = "Status Detail"
        Me.lbl_employeetypedetail_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Ptkp_id
        '
        Me.obj_Ptkp_id.Location = New System.Drawing.Point(327, 73)
        Me.obj_Ptkp_id.Name = "obj_Ptkp_id"
        Me.obj_Ptkp_id.Size = New System.Drawing.Size(91, 21)
        Me.obj_Ptkp_id.TabIndex = 6
        '
        'lbl_Ptkp_id
        '
        Me.lbl_Ptkp_id.Location = New System.Drawing.Point(259, 73)
        Me.lbl_Ptkp_id.Name = "lbl_Ptkp_id"
        Me.lbl_Ptkp_id.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Ptkp_id.TabIndex = 0
        Me.lbl_Ptkp_id.Text = "Status Ptkp"
        Me.lbl_Ptkp_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Office_id
        '
        Me.obj_Office_id.Location = New System.Drawing.Point(535, 29)
        Me.obj_Office_id.Name = "obj_Office_id"
        Me.obj_Office_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_Office_id.TabIndex = 9
        '
        'lbl_Office_id
        '
        Me.lbl_Office_id.Location = New System.Drawing.Point(472, 29)
        Me.lbl_Office_id.Name = "lbl_Office_id"
        Me.lbl_Office_id.Size = New System.Drawing.Size(51, 19)
        Me.lbl_Office_id.TabIndex = 0
        Me.lbl_Office_id.Text = "Office"
        Me.lbl_Office_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_id
        '
        Me.obj_Company_id.Location = New System.Drawing.Point(535, 4)
        Me.obj_Company_id.Name = "obj_Company_id"
        Me.obj_Company_id.Size = New System.Drawing.Size(177, 21)
        Me.obj_Company_id.TabIndex = 8
        '
        'lbl_Company_id
        '
        Me.lbl_Company_id.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Company_id.Location = New System.Drawing.Point(469, 6)
        Me.lbl_Company_id.Name = "lbl_Company_id"
        Me.lbl_Company_id.Size = New System.Drawing.Size(54, 23)
        Me.lbl_Company_id.TabIndex = 21
        Me.lbl_Company_id.Text = "Company"
        Me.lbl_Company_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Employee_jamsostekflag
        '
        Me.obj_Employee_jamsostekflag.Location = New System.Drawing.Point(333, 184)
        Me.obj_Employee_jamsostekflag.Name = "obj_Employee_jamsostekflag"
        Me.obj_Employee_jamsostekflag.Size = New System.Drawing.Size(20, 20)
        Me.obj_Employee_jamsostekflag.TabIndex = 8
        '
        'PnlDataFooter
        '
        Me.PnlDataFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDataFooter.Location = New System.Drawing.Point(3, 456)
        Me.PnlDataFooter.Name = "PnlDataFooter"
        Me.PnlDataFooter.Size = New System.Drawing.Size(733, 29)
        Me.PnlDataFooter.TabIndex = 2
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.MistyRose
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TextBox1)
        Me.TabPage1.Controls.Add(Me.TextBox2)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.ComboBox2)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.ComboBox3)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.TextBox3)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.DateTimePicker1)
        Me.TabPage1.Controls.Add(Me.TextBox4)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.TextBox5)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.ComboBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(719, 205)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Personal"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(539, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 20)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "KG"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(539, 126)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Meter"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox1.Location = New System.Drawing.Point(144, 76)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(119, 20)
        Me.TextBox1.TabIndex = 29
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox2.Location = New System.Drawing.Point(145, 155)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(118, 20)
        Me.TextBox2.TabIndex = 28
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(266, 154)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(26, 23)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(266, 75)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 23)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.MistyRose
        Me.Label7.ForeColor = System.Drawing.Color.MistyRose
        Me.Label7.Location = New System.Drawing.Point(297, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 20)
        Me.Label7.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(395, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 21)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Blood type"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(340, 73)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Marital Status"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"Single", "Married", "Widow"})
        Me.ComboBox1.Location = New System.Drawing.Point(477, 73)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox1.TabIndex = 22
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(340, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Religion"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"Islam", "Kristen Protestan", "Kristen Katholik", "Budha", "Hindu"})
        Me.ComboBox2.Location = New System.Drawing.Point(477, 47)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(138, 21)
        Me.ComboBox2.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(67, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Gender"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"Male", "Female"})
        Me.ComboBox3.Location = New System.Drawing.Point(144, 102)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(119, 21)
        Me.ComboBox3.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(64, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Date of birth"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(145, 128)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(145, 20)
        Me.TextBox3.TabIndex = 19
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(43, 128)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Citizenship"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(144, 49)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(83, 20)
        Me.DateTimePicker1.TabIndex = 16
        Me.DateTimePicker1.Value = New Date(2011, 7, 11, 0, 0, 0, 0)
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(478, 127)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(55, 20)
        Me.TextBox4.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(43, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Place of birth"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(419, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 20)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Height"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(419, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Weight"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(478, 154)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(55, 20)
        Me.TextBox5.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.MistyRose
        Me.Label17.ForeColor = System.Drawing.Color.MistyRose
        Me.Label17.Location = New System.Drawing.Point(297, 155)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 20)
        Me.Label17.TabIndex = 20
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(90, 155)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 20)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Race"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"A", "B", "AB", "O"})
        Me.ComboBox4.Location = New System.Drawing.Point(477, 99)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox4.TabIndex = 23
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Khaki
        Me.TabPage2.Controls.Add(Me.TextBox6)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.TextBox7)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TextBox9)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(192, 71)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Address"
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox6.Location = New System.Drawing.Point(114, 59)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Size = New System.Drawing.Size(219, 44)
        Me.TextBox6.TabIndex = 6
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(26, 109)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 20)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Phone"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(114, 109)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(166, 20)
        Me.TextBox7.TabIndex = 8
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(369, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 35)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Current Address"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(447, 110)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(165, 20)
        Me.TextBox8.TabIndex = 9
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(372, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 20)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Phone"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox9.Location = New System.Drawing.Point(447, 59)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox9.Size = New System.Drawing.Size(209, 44)
        Me.TextBox9.TabIndex = 7
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(0, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(102, 20)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Identity Address"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.MintCream
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(192, 71)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Education"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(186, 65)
        Me.DataGridView1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Violet
        Me.TabPage4.Controls.Add(Me.DataGridView2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(192, 71)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Family"
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(186, 65)
        Me.DataGridView2.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.AllowDrop = True
        Me.TabPage5.BackColor = System.Drawing.Color.Lavender
        Me.TabPage5.Controls.Add(Me.DataGridView3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(192, 71)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Training Exp"
        '
        'DataGridView3
        '
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(186, 65)
        Me.DataGridView3.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.YellowGreen
        Me.TabPage6.Controls.Add(Me.DataGridView4)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(192, 71)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Work Exp"
        '
        'DataGridView4
        '
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(186, 65)
        Me.DataGridView4.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.LavenderBlush
        Me.TabPage7.Controls.Add(Me.DataGridView5)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(192, 71)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Family Ref"
        '
        'DataGridView5
        '
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(186, 65)
        Me.DataGridView5.TabIndex = 0
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.Aqua
        Me.TabPage8.Controls.Add(Me.DataGridView6)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(192, 71)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "Contract"
        '
        'DataGridView6
        '
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView6.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.Size = New System.Drawing.Size(186, 65)
        Me.DataGridView6.TabIndex = 0
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.White
        Me.TabPage9.Controls.Add(Me.DataGridView7)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(192, 71)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Mutation"
        '
        'DataGridView7
        '
        Me.DataGridView7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView7.Location = New System.Drawing.Point(6, 6)
        Me.DataGridView7.Name = "DataGridView7"
        Me.DataGridView7.Size = New System.Drawing.Size(707, 141)
        Me.DataGridView7.TabIndex = 0
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.Gainsboro
        Me.TabPage10.Controls.Add(Me.TextBox10)
        Me.TabPage10.Controls.Add(Me.Label23)
        Me.TabPage10.Controls.Add(Me.TextBox11)
        Me.TabPage10.Controls.Add(Me.Label24)
        Me.TabPage10.Controls.Add(Me.TextBox12)
        Me.TabPage10.Controls.Add(Me.Label25)
        Me.TabPage10.Controls.Add(Me.TextBox13)
        Me.TabPage10.Controls.Add(Me.Label26)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(192, 71)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "Record"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox10.Location = New System.Drawing.Point(222, 51)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(123, 20)
        Me.TextBox10.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(366, 77)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(125, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Create by"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox11.Location = New System.Drawing.Point(503, 77)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(123, 20)
        Me.TextBox11.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(366, 51)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(125, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Modify date"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox12.Location = New System.Drawing.Point(503, 51)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(123, 20)
        Me.TextBox12.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(85, 77)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Modify by"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.Gainsboro
        Me.TextBox13.Location = New System.Drawing.Point(222, 77)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(123, 20)
        Me.TextBox13.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(85, 51)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(125, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Create date"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uiMstEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.ftabMain)
        Me.Name = "uiMstEmployee"
        Me.Controls.SetChildIndex(Me.ftabMain, 0)
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabMain.ResumeLayout(False)
        Me.ftabMain_List.ResumeLayout(False)
        Me.PnlDfMain.ResumeLayout(False)
        CType(Me.DgvMstEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDfFooter.ResumeLayout(False)
        Me.PnlDfFooter.PerformLayout()
        CType(Me.bnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnList.ResumeLayout(False)
        Me.bnList.PerformLayout()
        Me.PnlDfSearch.ResumeLayout(False)
        Me.PnlDfSearch.PerformLayout()
        Me.ftabMain_Data.ResumeLayout(False)
        Me.ftabDataDetil.ResumeLayout(False)
        Me.ftabDataDetil_Personal.ResumeLayout(False)
        Me.ftabDataDetil_Personal.PerformLayout()
        Me.ftabDataDetil_Address.ResumeLayout(False)
        Me.ftabDataDetil_Address.PerformLayout()
        Me.ftabDataDetil_Detil.ResumeLayout(False)
        CType(Me.DgvMstEmployeeeducation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_Family.ResumeLayout(False)
        CType(Me.DgvMstEmployeefamily, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_TrainingExp.ResumeLayout(False)
        CType(Me.DgvMstEmployeetrainingexp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_WorkExp.ResumeLayout(False)
        CType(Me.DgvMstEmployeeworkexp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_Relation.ResumeLayout(False)
        CType(Me.DgvMstEmployeerelation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_Contract.ResumeLayout(False)
        CType(Me.DgvMstEmployeecontract, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_Mutation.ResumeLayout(False)
        CType(Me.DgvMstEmployeemutation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_rekening.ResumeLayout(False)
        CType(Me.DgvMstEmployeeRekening, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabDataDetil_Record.ResumeLayout(False)
        Me.ftabDataDetil_Record.PerformLayout()
        Me.PnlDataMaster.ResumeLayout(False)
        Me.PnlDataMaster.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.DataGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
