<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiMstCompany
    Inherits ZALDAREL.uiBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiMstCompany))
        Me.ftabMain = New FlatTabControl.FlatTabControl
        Me.ftabMain_List = New System.Windows.Forms.TabPage
        Me.PnlDfMain = New System.Windows.Forms.Panel
        Me.DgvMstcompany = New System.Windows.Forms.DataGridView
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
        Me.cboCategories = New System.Windows.Forms.ComboBox
        Me.chkCategories = New System.Windows.Forms.CheckBox
        Me.lnkQueryBuilder = New System.Windows.Forms.LinkLabel
        Me.txtSearchAdv = New System.Windows.Forms.TextBox
        Me.lnkClear = New System.Windows.Forms.LinkLabel
        Me.chkSearchAdv = New System.Windows.Forms.CheckBox
        Me.txtSearchID = New System.Windows.Forms.TextBox
        Me.chkSearchID = New System.Windows.Forms.CheckBox
        Me.cboSearchcompany = New System.Windows.Forms.ComboBox
        Me.chkSearchcompany = New System.Windows.Forms.CheckBox
        Me.ftabMain_Data = New System.Windows.Forms.TabPage
        Me.ftabDataDetil = New FlatTabControl.FlatTabControl
        Me.ftabDataDetil_Record = New System.Windows.Forms.TabPage
        Me.lbl_Grade_createby = New System.Windows.Forms.Label
        Me.obj_Position_createby = New System.Windows.Forms.TextBox
        Me.obj_Position_createdate = New System.Windows.Forms.TextBox
        Me.lbl_Grade_modifydate = New System.Windows.Forms.Label
        Me.obj_Position_modifydate = New System.Windows.Forms.TextBox
        Me.lbl_Grade_modifyby = New System.Windows.Forms.Label
        Me.obj_Position_modifyby = New System.Windows.Forms.TextBox
        Me.lbl_Grade_createdate = New System.Windows.Forms.Label
        Me.PnlDataMaster = New System.Windows.Forms.Panel
        Me.obj_Company_isdisabled = New System.Windows.Forms.CheckBox
        Me.obj_Company_fax = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.obj_Company_telp3 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.obj_Company_telp2 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.obj_Company_telp1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.obj_Company_city = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.obj_Company_number = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.obj_Company_id = New System.Windows.Forms.TextBox
        Me.lbl_Grade_id = New System.Windows.Forms.Label
        Me.obj_Company_name = New System.Windows.Forms.TextBox
        Me.lbl_Grade_name = New System.Windows.Forms.Label
        Me.obj_Company_description = New System.Windows.Forms.TextBox
        Me.lbl_Grade_description = New System.Windows.Forms.Label
        Me.PnlDataFooter = New System.Windows.Forms.Panel
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ftabMain.SuspendLayout()
        Me.ftabMain_List.SuspendLayout()
        Me.PnlDfMain.SuspendLayout()
        CType(Me.DgvMstcompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDfFooter.SuspendLayout()
        CType(Me.bnList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnList.SuspendLayout()
        Me.PnlDfSearch.SuspendLayout()
        Me.ftabMain_Data.SuspendLayout()
        Me.ftabDataDetil.SuspendLayout()
        Me.ftabDataDetil_Record.SuspendLayout()
        Me.PnlDataMaster.SuspendLayout()
        Me.SuspendLayout()
        '
        'ftabMain
        '
        Me.ftabMain.Controls.Add(Me.ftabMain_List)
        Me.ftabMain.Controls.Add(Me.ftabMain_Data)
        Me.ftabMain.Location = New System.Drawing.Point(3, 28)
        Me.ftabMain.myBackColor = System.Drawing.Color.White
        Me.ftabMain.Name = "ftabMain"
        Me.ftabMain.SelectedIndex = 0
        Me.ftabMain.Size = New System.Drawing.Size(747, 517)
        Me.ftabMain.TabIndex = 1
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
        Me.PnlDfMain.Controls.Add(Me.DgvMstcompany)
        Me.PnlDfMain.Location = New System.Drawing.Point(20, 131)
        Me.PnlDfMain.Name = "PnlDfMain"
        Me.PnlDfMain.Size = New System.Drawing.Size(704, 296)
        Me.PnlDfMain.TabIndex = 1
        '
        'DgvMstcompany
        '
        Me.DgvMstcompany.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMstcompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvMstcompany.Location = New System.Drawing.Point(0, 0)
        Me.DgvMstcompany.Name = "DgvMstcompany"
        Me.DgvMstcompany.Size = New System.Drawing.Size(704, 296)
        Me.DgvMstcompany.TabIndex = 0
        '
        'PnlDfFooter
        '
        Me.PnlDfFooter.Controls.Add(Me.bnList)
        Me.PnlDfFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDfFooter.Location = New System.Drawing.Point(3, 446)
        Me.PnlDfFooter.Name = "PnlDfFooter"
        Me.PnlDfFooter.Size = New System.Drawing.Size(733, 39)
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
        Me.bnList.Location = New System.Drawing.Point(0, 14)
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
        Me.PnlDfSearch.Controls.Add(Me.cboCategories)
        Me.PnlDfSearch.Controls.Add(Me.chkCategories)
        Me.PnlDfSearch.Controls.Add(Me.lnkQueryBuilder)
        Me.PnlDfSearch.Controls.Add(Me.txtSearchAdv)
        Me.PnlDfSearch.Controls.Add(Me.lnkClear)
        Me.PnlDfSearch.Controls.Add(Me.chkSearchAdv)
        Me.PnlDfSearch.Controls.Add(Me.txtSearchID)
        Me.PnlDfSearch.Controls.Add(Me.chkSearchID)
        Me.PnlDfSearch.Controls.Add(Me.cboSearchcompany)
        Me.PnlDfSearch.Controls.Add(Me.chkSearchcompany)
        Me.PnlDfSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDfSearch.Location = New System.Drawing.Point(3, 3)
        Me.PnlDfSearch.Name = "PnlDfSearch"
        Me.PnlDfSearch.Size = New System.Drawing.Size(733, 111)
        Me.PnlDfSearch.TabIndex = 0
        '
        'cboCategories
        '
        Me.cboCategories.BackColor = System.Drawing.Color.White
        Me.cboCategories.FormattingEnabled = True
        Me.cboCategories.Items.AddRange(New Object() {"ID", "NAME", "DESCRIPTION"})
        Me.cboCategories.Location = New System.Drawing.Point(90, 10)
        Me.cboCategories.Name = "cboCategories"
        Me.cboCategories.Size = New System.Drawing.Size(177, 21)
        Me.cboCategories.TabIndex = 135
        '
        'chkCategories
        '
        Me.chkCategories.AutoSize = True
        Me.chkCategories.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chkCategories.Location = New System.Drawing.Point(14, 12)
        Me.chkCategories.Name = "chkCategories"
        Me.chkCategories.Size = New System.Drawing.Size(76, 17)
        Me.chkCategories.TabIndex = 134
        Me.chkCategories.Text = "Categories"
        Me.chkCategories.UseVisualStyleBackColor = True
        '
        'lnkQueryBuilder
        '
        Me.lnkQueryBuilder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkQueryBuilder.AutoSize = True
        Me.lnkQueryBuilder.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkQueryBuilder.Location = New System.Drawing.Point(501, 42)
        Me.lnkQueryBuilder.Name = "lnkQueryBuilder"
        Me.lnkQueryBuilder.Size = New System.Drawing.Size(70, 13)
        Me.lnkQueryBuilder.TabIndex = 117
        Me.lnkQueryBuilder.TabStop = True
        Me.lnkQueryBuilder.Text = "Query Builder"
        Me.lnkQueryBuilder.Visible = False
        '
        'txtSearchAdv
        '
        Me.txtSearchAdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchAdv.Location = New System.Drawing.Point(457, 14)
        Me.txtSearchAdv.Name = "txtSearchAdv"
        Me.txtSearchAdv.Size = New System.Drawing.Size(261, 20)
        Me.txtSearchAdv.TabIndex = 115
        Me.txtSearchAdv.Visible = False
        '
        'lnkClear
        '
        Me.lnkClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkClear.AutoSize = True
        Me.lnkClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkClear.Location = New System.Drawing.Point(461, 42)
        Me.lnkClear.Name = "lnkClear"
        Me.lnkClear.Size = New System.Drawing.Size(31, 13)
        Me.lnkClear.TabIndex = 116
        Me.lnkClear.TabStop = True
        Me.lnkClear.Text = "Clear"
        Me.lnkClear.Visible = False
        '
        'chkSearchAdv
        '
        Me.chkSearchAdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSearchAdv.AutoSize = True
        Me.chkSearchAdv.Location = New System.Drawing.Point(372, 14)
        Me.chkSearchAdv.Name = "chkSearchAdv"
        Me.chkSearchAdv.Size = New System.Drawing.Size(79, 17)
        Me.chkSearchAdv.TabIndex = 114
        Me.chkSearchAdv.Text = "Adv.Seach"
        Me.chkSearchAdv.UseVisualStyleBackColor = True
        Me.chkSearchAdv.Visible = False
        '
        'txtSearchID
        '
        Me.txtSearchID.Location = New System.Drawing.Point(90, 39)
        Me.txtSearchID.Multiline = True
        Me.txtSearchID.Name = "txtSearchID"
        Me.txtSearchID.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSearchID.Size = New System.Drawing.Size(261, 57)
        Me.txtSearchID.TabIndex = 113
        '
        'chkSearchID
        '
        Me.chkSearchID.AutoSize = True
        Me.chkSearchID.Location = New System.Drawing.Point(14, 38)
        Me.chkSearchID.Name = "chkSearchID"
        Me.chkSearchID.Size = New System.Drawing.Size(48, 17)
        Me.chkSearchID.TabIndex = 112
        Me.chkSearchID.Text = "ID(s)"
        Me.chkSearchID.UseVisualStyleBackColor = True
        Me.chkSearchID.Visible = False
        '
        'cboSearchcompany
        '
        Me.cboSearchcompany.FormattingEnabled = True
        Me.cboSearchcompany.Location = New System.Drawing.Point(457, 58)
        Me.cboSearchcompany.Name = "cboSearchcompany"
        Me.cboSearchcompany.Size = New System.Drawing.Size(121, 21)
        Me.cboSearchcompany.TabIndex = 1
        Me.cboSearchcompany.Visible = False
        '
        'chkSearchcompany
        '
        Me.chkSearchcompany.AutoSize = True
        Me.chkSearchcompany.Location = New System.Drawing.Point(370, 60)
        Me.chkSearchcompany.Name = "chkSearchcompany"
        Me.chkSearchcompany.Size = New System.Drawing.Size(69, 17)
        Me.chkSearchcompany.TabIndex = 0
        Me.chkSearchcompany.Text = "company"
        Me.chkSearchcompany.UseVisualStyleBackColor = True
        Me.chkSearchcompany.Visible = False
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
        Me.ftabDataDetil.Controls.Add(Me.ftabDataDetil_Record)
        Me.ftabDataDetil.Location = New System.Drawing.Point(6, 242)
        Me.ftabDataDetil.myBackColor = System.Drawing.Color.WhiteSmoke
        Me.ftabDataDetil.Name = "ftabDataDetil"
        Me.ftabDataDetil.SelectedIndex = 0
        Me.ftabDataDetil.Size = New System.Drawing.Size(727, 223)
        Me.ftabDataDetil.TabIndex = 3
        '
        'ftabDataDetil_Record
        '
        Me.ftabDataDetil_Record.BackColor = System.Drawing.Color.Gainsboro
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_Grade_createby)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_Position_createby)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_Position_createdate)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_Grade_modifydate)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_Position_modifydate)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_Grade_modifyby)
        Me.ftabDataDetil_Record.Controls.Add(Me.obj_Position_modifyby)
        Me.ftabDataDetil_Record.Controls.Add(Me.lbl_Grade_createdate)
        Me.ftabDataDetil_Record.Location = New System.Drawing.Point(4, 25)
        Me.ftabDataDetil_Record.Name = "ftabDataDetil_Record"
        Me.ftabDataDetil_Record.Padding = New System.Windows.Forms.Padding(3)
        Me.ftabDataDetil_Record.Size = New System.Drawing.Size(719, 194)
        Me.ftabDataDetil_Record.TabIndex = 0
        Me.ftabDataDetil_Record.Text = "Record"
        '
        'lbl_Grade_createby
        '
        Me.lbl_Grade_createby.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Grade_createby.Location = New System.Drawing.Point(69, 31)
        Me.lbl_Grade_createby.Name = "lbl_Grade_createby"
        Me.lbl_Grade_createby.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_createby.TabIndex = 2
        Me.lbl_Grade_createby.Text = "Create by"
        Me.lbl_Grade_createby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Position_createby
        '
        Me.obj_Position_createby.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Position_createby.Location = New System.Drawing.Point(206, 31)
        Me.obj_Position_createby.Name = "obj_Position_createby"
        Me.obj_Position_createby.ReadOnly = True
        Me.obj_Position_createby.Size = New System.Drawing.Size(130, 20)
        Me.obj_Position_createby.TabIndex = 4
        '
        'obj_Position_createdate
        '
        Me.obj_Position_createdate.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Position_createdate.Location = New System.Drawing.Point(206, 57)
        Me.obj_Position_createdate.Name = "obj_Position_createdate"
        Me.obj_Position_createdate.ReadOnly = True
        Me.obj_Position_createdate.Size = New System.Drawing.Size(130, 20)
        Me.obj_Position_createdate.TabIndex = 5
        '
        'lbl_Grade_modifydate
        '
        Me.lbl_Grade_modifydate.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Grade_modifydate.Location = New System.Drawing.Point(69, 109)
        Me.lbl_Grade_modifydate.Name = "lbl_Grade_modifydate"
        Me.lbl_Grade_modifydate.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_modifydate.TabIndex = 0
        Me.lbl_Grade_modifydate.Text = "Modify date"
        Me.lbl_Grade_modifydate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Position_modifydate
        '
        Me.obj_Position_modifydate.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Position_modifydate.Location = New System.Drawing.Point(206, 109)
        Me.obj_Position_modifydate.Name = "obj_Position_modifydate"
        Me.obj_Position_modifydate.ReadOnly = True
        Me.obj_Position_modifydate.Size = New System.Drawing.Size(130, 20)
        Me.obj_Position_modifydate.TabIndex = 7
        '
        'lbl_Grade_modifyby
        '
        Me.lbl_Grade_modifyby.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Grade_modifyby.Location = New System.Drawing.Point(69, 83)
        Me.lbl_Grade_modifyby.Name = "lbl_Grade_modifyby"
        Me.lbl_Grade_modifyby.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_modifyby.TabIndex = 0
        Me.lbl_Grade_modifyby.Text = "Modify by"
        Me.lbl_Grade_modifyby.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Position_modifyby
        '
        Me.obj_Position_modifyby.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Position_modifyby.Location = New System.Drawing.Point(206, 83)
        Me.obj_Position_modifyby.Name = "obj_Position_modifyby"
        Me.obj_Position_modifyby.ReadOnly = True
        Me.obj_Position_modifyby.Size = New System.Drawing.Size(130, 20)
        Me.obj_Position_modifyby.TabIndex = 6
        '
        'lbl_Grade_createdate
        '
        Me.lbl_Grade_createdate.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_Grade_createdate.Location = New System.Drawing.Point(69, 57)
        Me.lbl_Grade_createdate.Name = "lbl_Grade_createdate"
        Me.lbl_Grade_createdate.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_createdate.TabIndex = 0
        Me.lbl_Grade_createdate.Text = "Create date"
        Me.lbl_Grade_createdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlDataMaster
        '
        Me.PnlDataMaster.AutoScroll = True
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_isdisabled)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_fax)
        Me.PnlDataMaster.Controls.Add(Me.Label6)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_telp3)
        Me.PnlDataMaster.Controls.Add(Me.Label5)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_telp2)
        Me.PnlDataMaster.Controls.Add(Me.Label4)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_telp1)
        Me.PnlDataMaster.Controls.Add(Me.Label3)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_city)
        Me.PnlDataMaster.Controls.Add(Me.Label2)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_number)
        Me.PnlDataMaster.Controls.Add(Me.Label1)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_id)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Grade_id)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_name)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Grade_name)
        Me.PnlDataMaster.Controls.Add(Me.obj_Company_description)
        Me.PnlDataMaster.Controls.Add(Me.lbl_Grade_description)
        Me.PnlDataMaster.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlDataMaster.Location = New System.Drawing.Point(3, 3)
        Me.PnlDataMaster.Name = "PnlDataMaster"
        Me.PnlDataMaster.Size = New System.Drawing.Size(733, 216)
        Me.PnlDataMaster.TabIndex = 0
        '
        'obj_Company_isdisabled
        '
        Me.obj_Company_isdisabled.AutoSize = True
        Me.obj_Company_isdisabled.Location = New System.Drawing.Point(490, 100)
        Me.obj_Company_isdisabled.Name = "obj_Company_isdisabled"
        Me.obj_Company_isdisabled.Size = New System.Drawing.Size(73, 17)
        Me.obj_Company_isdisabled.TabIndex = 15
        Me.obj_Company_isdisabled.Text = "Isdisabled"
        Me.obj_Company_isdisabled.UseVisualStyleBackColor = True
        Me.obj_Company_isdisabled.Visible = False
        '
        'obj_Company_fax
        '
        Me.obj_Company_fax.Location = New System.Drawing.Point(490, 43)
        Me.obj_Company_fax.Name = "obj_Company_fax"
        Me.obj_Company_fax.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_fax.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(353, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Fax"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_telp3
        '
        Me.obj_Company_telp3.Location = New System.Drawing.Point(151, 132)
        Me.obj_Company_telp3.Name = "obj_Company_telp3"
        Me.obj_Company_telp3.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_telp3.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(14, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Telp 3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_telp2
        '
        Me.obj_Company_telp2.Location = New System.Drawing.Point(151, 110)
        Me.obj_Company_telp2.Name = "obj_Company_telp2"
        Me.obj_Company_telp2.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_telp2.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Telp 2"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_telp1
        '
        Me.obj_Company_telp1.Location = New System.Drawing.Point(151, 88)
        Me.obj_Company_telp1.Name = "obj_Company_telp1"
        Me.obj_Company_telp1.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_telp1.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(14, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Telp 1"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_city
        '
        Me.obj_Company_city.Location = New System.Drawing.Point(151, 66)
        Me.obj_Company_city.Name = "obj_Company_city"
        Me.obj_Company_city.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_city.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(14, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "City"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_number
        '
        Me.obj_Company_number.Location = New System.Drawing.Point(490, 148)
        Me.obj_Company_number.Name = "obj_Company_number"
        Me.obj_Company_number.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_number.TabIndex = 4
        Me.obj_Company_number.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(353, 148)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Company Number"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Visible = False
        '
        'obj_Company_id
        '
        Me.obj_Company_id.BackColor = System.Drawing.Color.Gainsboro
        Me.obj_Company_id.Location = New System.Drawing.Point(151, 17)
        Me.obj_Company_id.Name = "obj_Company_id"
        Me.obj_Company_id.ReadOnly = True
        Me.obj_Company_id.Size = New System.Drawing.Size(100, 20)
        Me.obj_Company_id.TabIndex = 0
        '
        'lbl_Grade_id
        '
        Me.lbl_Grade_id.Location = New System.Drawing.Point(14, 17)
        Me.lbl_Grade_id.Name = "lbl_Grade_id"
        Me.lbl_Grade_id.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_id.TabIndex = 0
        Me.lbl_Grade_id.Text = "ID"
        Me.lbl_Grade_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_name
        '
        Me.obj_Company_name.Location = New System.Drawing.Point(151, 43)
        Me.obj_Company_name.Name = "obj_Company_name"
        Me.obj_Company_name.Size = New System.Drawing.Size(180, 20)
        Me.obj_Company_name.TabIndex = 1
        '
        'lbl_Grade_name
        '
        Me.lbl_Grade_name.Location = New System.Drawing.Point(14, 43)
        Me.lbl_Grade_name.Name = "lbl_Grade_name"
        Me.lbl_Grade_name.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_name.TabIndex = 0
        Me.lbl_Grade_name.Text = "Name"
        Me.lbl_Grade_name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_description
        '
        Me.obj_Company_description.BackColor = System.Drawing.SystemColors.Info
        Me.obj_Company_description.Location = New System.Drawing.Point(151, 155)
        Me.obj_Company_description.Multiline = True
        Me.obj_Company_description.Name = "obj_Company_description"
        Me.obj_Company_description.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.obj_Company_description.Size = New System.Drawing.Size(206, 47)
        Me.obj_Company_description.TabIndex = 2
        '
        'lbl_Grade_description
        '
        Me.lbl_Grade_description.Location = New System.Drawing.Point(14, 155)
        Me.lbl_Grade_description.Name = "lbl_Grade_description"
        Me.lbl_Grade_description.Size = New System.Drawing.Size(125, 13)
        Me.lbl_Grade_description.TabIndex = 0
        Me.lbl_Grade_description.Text = "Description"
        Me.lbl_Grade_description.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlDataFooter
        '
        Me.PnlDataFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlDataFooter.Location = New System.Drawing.Point(3, 460)
        Me.PnlDataFooter.Name = "PnlDataFooter"
        Me.PnlDataFooter.Size = New System.Drawing.Size(733, 25)
        Me.PnlDataFooter.TabIndex = 2
        '
        'uiMstCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.ftabMain)
        Me.Name = "uiMstCompany"
        Me.Controls.SetChildIndex(Me.ftabMain, 0)
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ftabMain.ResumeLayout(False)
        Me.ftabMain_List.ResumeLayout(False)
        Me.PnlDfMain.ResumeLayout(False)
        CType(Me.DgvMstcompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDfFooter.ResumeLayout(False)
        Me.PnlDfFooter.PerformLayout()
        CType(Me.bnList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnList.ResumeLayout(False)
        Me.bnList.PerformLayout()
        Me.PnlDfSearch.ResumeLayout(False)
        Me.PnlDfSearch.PerformLayout()
        Me.ftabMain_Data.ResumeLayout(False)
        Me.ftabDataDetil.ResumeLayout(False)
        Me.ftabDataDetil_Record.ResumeLayout(False)
        Me.ftabDataDetil_Record.PerformLayout()
        Me.PnlDataMaster.ResumeLayout(False)
        Me.PnlDataMaster.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ftabMain As FlatTabControl.FlatTabControl
    Friend WithEvents ftabMain_List As System.Windows.Forms.TabPage
    Friend WithEvents ftabMain_Data As System.Windows.Forms.TabPage
    Friend WithEvents PnlDfSearch As System.Windows.Forms.Panel
    Friend WithEvents PnlDfMain As System.Windows.Forms.Panel
    Friend WithEvents PnlDfFooter As System.Windows.Forms.Panel
    Friend WithEvents PnlDataMaster As System.Windows.Forms.Panel
    Friend WithEvents PnlDataFooter As System.Windows.Forms.Panel
    Friend WithEvents ftabDataDetil As FlatTabControl.FlatTabControl
    Friend WithEvents ftabDataDetil_Record As System.Windows.Forms.TabPage
    Friend WithEvents DgvMstcompany As System.Windows.Forms.DataGridView
    Friend WithEvents chkSearchcompany As System.Windows.Forms.CheckBox
    Friend WithEvents cboSearchcompany As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Grade_id As System.Windows.Forms.Label
    Friend WithEvents obj_Company_id As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Grade_name As System.Windows.Forms.Label
    Friend WithEvents obj_Company_name As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Grade_description As System.Windows.Forms.Label
    Friend WithEvents obj_Company_description As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Grade_createdate As System.Windows.Forms.Label
    Friend WithEvents obj_Position_createdate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Grade_modifyby As System.Windows.Forms.Label
    Friend WithEvents obj_Position_modifyby As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Grade_modifydate As System.Windows.Forms.Label
    Friend WithEvents obj_Position_modifydate As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Grade_createby As System.Windows.Forms.Label
    Friend WithEvents obj_Position_createby As System.Windows.Forms.TextBox
    Friend WithEvents bnList As System.Windows.Forms.BindingNavigator
    Friend WithEvents bntotalPages As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnpage As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lbof As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents bnSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbrow As System.Windows.Forms.ToolStripLabel
    Friend WithEvents bnSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnrow As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lnkQueryBuilder As System.Windows.Forms.LinkLabel
    Friend WithEvents txtSearchAdv As System.Windows.Forms.TextBox
    Friend WithEvents lnkClear As System.Windows.Forms.LinkLabel
    Friend WithEvents chkSearchAdv As System.Windows.Forms.CheckBox
    Friend WithEvents txtSearchID As System.Windows.Forms.TextBox
    Friend WithEvents chkSearchID As System.Windows.Forms.CheckBox
    Friend WithEvents cboCategories As System.Windows.Forms.ComboBox
    Friend WithEvents chkCategories As System.Windows.Forms.CheckBox
    Friend WithEvents obj_Company_number As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_city As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_telp3 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_telp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_telp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_fax As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_isdisabled As System.Windows.Forms.CheckBox
End Class
