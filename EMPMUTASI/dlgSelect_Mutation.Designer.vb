<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSelect_Mutation
    Inherits EMPMUTASI.dlgBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lbl_Division_id = New System.Windows.Forms.Label
        Me.lbl_Department_id = New System.Windows.Forms.Label
        Me.lbl_Unit_id = New System.Windows.Forms.Label
        Me.lbl_Grade_id = New System.Windows.Forms.Label
        Me.lbl_Office_id = New System.Windows.Forms.Label
        Me.lbl_Company_id = New System.Windows.Forms.Label
        Me.lbl_Position_id = New System.Windows.Forms.Label
        Me.obj_Position_id = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.obj_Division_id = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.obj_Department_id = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.obj_Unit_id = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.obj_Grade_id = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.obj_Office_id = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.obj_Company_id = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.obj_Company = New System.Windows.Forms.TextBox
        Me.obj_Office = New System.Windows.Forms.TextBox
        Me.obj_Division = New System.Windows.Forms.TextBox
        Me.obj_Department = New System.Windows.Forms.TextBox
        Me.obj_Unit = New System.Windows.Forms.TextBox
        Me.obj_Grade = New System.Windows.Forms.TextBox
        Me.obj_Position = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.obj_mutation = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.obj_Mutation_date = New System.Windows.Forms.DateTimePicker
        Me.lbl_Employee_entrydate = New System.Windows.Forms.Label
        Me.obj_description = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.obj_sk_no = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.obj_sk = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.obj_struktur_date = New System.Windows.Forms.DateTimePicker
        Me.Label22 = New System.Windows.Forms.Label
        Me.obj_status = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.obj_status_detail = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.obj_status_id = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.obj_statusdetail_id = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.obj_group = New System.Windows.Forms.TextBox
        Me.obj_group_id = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.obj_groupcompany = New System.Windows.Forms.TextBox
        Me.obj_groupcompany_id = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(556, 439)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Save"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(485, 439)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'lbl_Division_id
        '
        Me.lbl_Division_id.Location = New System.Drawing.Point(40, 145)
        Me.lbl_Division_id.Name = "lbl_Division_id"
        Me.lbl_Division_id.Size = New System.Drawing.Size(57, 19)
        Me.lbl_Division_id.TabIndex = 43
        Me.lbl_Division_id.Text = "Division"
        Me.lbl_Division_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Department_id
        '
        Me.lbl_Department_id.Location = New System.Drawing.Point(25, 168)
        Me.lbl_Department_id.Name = "lbl_Department_id"
        Me.lbl_Department_id.Size = New System.Drawing.Size(72, 19)
        Me.lbl_Department_id.TabIndex = 46
        Me.lbl_Department_id.Text = "Department"
        Me.lbl_Department_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Unit_id
        '
        Me.lbl_Unit_id.Location = New System.Drawing.Point(43, 192)
        Me.lbl_Unit_id.Name = "lbl_Unit_id"
        Me.lbl_Unit_id.Size = New System.Drawing.Size(54, 19)
        Me.lbl_Unit_id.TabIndex = 45
        Me.lbl_Unit_id.Text = "Unit"
        Me.lbl_Unit_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Grade_id
        '
        Me.lbl_Grade_id.Location = New System.Drawing.Point(43, 213)
        Me.lbl_Grade_id.Name = "lbl_Grade_id"
        Me.lbl_Grade_id.Size = New System.Drawing.Size(54, 17)
        Me.lbl_Grade_id.TabIndex = 44
        Me.lbl_Grade_id.Text = "Grade"
        Me.lbl_Grade_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Office_id
        '
        Me.lbl_Office_id.Location = New System.Drawing.Point(47, 75)
        Me.lbl_Office_id.Name = "lbl_Office_id"
        Me.lbl_Office_id.Size = New System.Drawing.Size(51, 19)
        Me.lbl_Office_id.TabIndex = 47
        Me.lbl_Office_id.Text = "Office"
        Me.lbl_Office_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Company_id
        '
        Me.lbl_Company_id.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_Company_id.Location = New System.Drawing.Point(43, 49)
        Me.lbl_Company_id.Name = "lbl_Company_id"
        Me.lbl_Company_id.Size = New System.Drawing.Size(54, 23)
        Me.lbl_Company_id.TabIndex = 54
        Me.lbl_Company_id.Text = "Company"
        Me.lbl_Company_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Position_id
        '
        Me.lbl_Position_id.Location = New System.Drawing.Point(43, 235)
        Me.lbl_Position_id.Name = "lbl_Position_id"
        Me.lbl_Position_id.Size = New System.Drawing.Size(54, 18)
        Me.lbl_Position_id.TabIndex = 59
        Me.lbl_Position_id.Text = "Position"
        Me.lbl_Position_id.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Position_id
        '
        Me.obj_Position_id.BackColor = System.Drawing.Color.White
        Me.obj_Position_id.Location = New System.Drawing.Point(419, 232)
        Me.obj_Position_id.Name = "obj_Position_id"
        Me.obj_Position_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Position_id.TabIndex = 78
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(359, 230)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 18)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Position"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Division_id
        '
        Me.obj_Division_id.BackColor = System.Drawing.Color.White
        Me.obj_Division_id.Location = New System.Drawing.Point(419, 140)
        Me.obj_Division_id.Name = "obj_Division_id"
        Me.obj_Division_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Division_id.TabIndex = 68
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(356, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 19)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Division"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Department_id
        '
        Me.obj_Department_id.BackColor = System.Drawing.Color.White
        Me.obj_Department_id.Location = New System.Drawing.Point(419, 163)
        Me.obj_Department_id.Name = "obj_Department_id"
        Me.obj_Department_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Department_id.TabIndex = 69
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(341, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 19)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "Department"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Unit_id
        '
        Me.obj_Unit_id.BackColor = System.Drawing.Color.White
        Me.obj_Unit_id.Location = New System.Drawing.Point(419, 185)
        Me.obj_Unit_id.Name = "obj_Unit_id"
        Me.obj_Unit_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Unit_id.TabIndex = 70
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(359, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 19)
        Me.Label7.TabIndex = 63
        Me.Label7.Text = "Unit"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Grade_id
        '
        Me.obj_Grade_id.BackColor = System.Drawing.Color.White
        Me.obj_Grade_id.Location = New System.Drawing.Point(419, 209)
        Me.obj_Grade_id.Name = "obj_Grade_id"
        Me.obj_Grade_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Grade_id.TabIndex = 71
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(359, 209)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 17)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Grade"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Office_id
        '
        Me.obj_Office_id.BackColor = System.Drawing.Color.White
        Me.obj_Office_id.Location = New System.Drawing.Point(420, 70)
        Me.obj_Office_id.Name = "obj_Office_id"
        Me.obj_Office_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Office_id.TabIndex = 67
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(363, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 19)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "Office"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company_id
        '
        Me.obj_Company_id.BackColor = System.Drawing.Color.White
        Me.obj_Company_id.Location = New System.Drawing.Point(419, 43)
        Me.obj_Company_id.Name = "obj_Company_id"
        Me.obj_Company_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_Company_id.TabIndex = 66
        '
        'Label11
        '
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(359, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 23)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "Company"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Company
        '
        Me.obj_Company.BackColor = System.Drawing.Color.White
        Me.obj_Company.Location = New System.Drawing.Point(104, 48)
        Me.obj_Company.Name = "obj_Company"
        Me.obj_Company.ReadOnly = True
        Me.obj_Company.Size = New System.Drawing.Size(213, 20)
        Me.obj_Company.TabIndex = 79
        '
        'obj_Office
        '
        Me.obj_Office.BackColor = System.Drawing.Color.White
        Me.obj_Office.Location = New System.Drawing.Point(105, 74)
        Me.obj_Office.Name = "obj_Office"
        Me.obj_Office.ReadOnly = True
        Me.obj_Office.Size = New System.Drawing.Size(213, 20)
        Me.obj_Office.TabIndex = 81
        '
        'obj_Division
        '
        Me.obj_Division.BackColor = System.Drawing.Color.White
        Me.obj_Division.Location = New System.Drawing.Point(105, 144)
        Me.obj_Division.Name = "obj_Division"
        Me.obj_Division.ReadOnly = True
        Me.obj_Division.Size = New System.Drawing.Size(213, 20)
        Me.obj_Division.TabIndex = 82
        '
        'obj_Department
        '
        Me.obj_Department.BackColor = System.Drawing.Color.White
        Me.obj_Department.Location = New System.Drawing.Point(104, 166)
        Me.obj_Department.Name = "obj_Department"
        Me.obj_Department.ReadOnly = True
        Me.obj_Department.Size = New System.Drawing.Size(213, 20)
        Me.obj_Department.TabIndex = 83
        '
        'obj_Unit
        '
        Me.obj_Unit.BackColor = System.Drawing.Color.White
        Me.obj_Unit.Location = New System.Drawing.Point(104, 188)
        Me.obj_Unit.Name = "obj_Unit"
        Me.obj_Unit.ReadOnly = True
        Me.obj_Unit.Size = New System.Drawing.Size(213, 20)
        Me.obj_Unit.TabIndex = 84
        '
        'obj_Grade
        '
        Me.obj_Grade.BackColor = System.Drawing.Color.White
        Me.obj_Grade.Location = New System.Drawing.Point(105, 211)
        Me.obj_Grade.Name = "obj_Grade"
        Me.obj_Grade.ReadOnly = True
        Me.obj_Grade.Size = New System.Drawing.Size(213, 20)
        Me.obj_Grade.TabIndex = 86
        '
        'obj_Position
        '
        Me.obj_Position.BackColor = System.Drawing.Color.White
        Me.obj_Position.Location = New System.Drawing.Point(104, 234)
        Me.obj_Position.Name = "obj_Position"
        Me.obj_Position.ReadOnly = True
        Me.obj_Position.Size = New System.Drawing.Size(213, 20)
        Me.obj_Position.TabIndex = 87
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(88, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 13)
        Me.Label12.TabIndex = 88
        Me.Label12.Text = "Existing Structure"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(416, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 18)
        Me.Label13.TabIndex = 89
        Me.Label13.Text = "Movement  Structure"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'obj_mutation
        '
        Me.obj_mutation.BackColor = System.Drawing.Color.White
        Me.obj_mutation.Location = New System.Drawing.Point(419, 20)
        Me.obj_mutation.Name = "obj_mutation"
        Me.obj_mutation.Size = New System.Drawing.Size(214, 21)
        Me.obj_mutation.TabIndex = 90
        '
        'Label14
        '
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(337, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 23)
        Me.Label14.TabIndex = 91
        Me.Label14.Text = "Movement"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_Mutation_date
        '
        Me.obj_Mutation_date.CustomFormat = "dd/MM/yyyy"
        Me.obj_Mutation_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.obj_Mutation_date.Location = New System.Drawing.Point(419, 323)
        Me.obj_Mutation_date.Name = "obj_Mutation_date"
        Me.obj_Mutation_date.Size = New System.Drawing.Size(105, 20)
        Me.obj_Mutation_date.TabIndex = 93
        Me.obj_Mutation_date.Value = New Date(2017, 3, 2, 0, 0, 0, 0)
        '
        'lbl_Employee_entrydate
        '
        Me.lbl_Employee_entrydate.Location = New System.Drawing.Point(345, 323)
        Me.lbl_Employee_entrydate.Name = "lbl_Employee_entrydate"
        Me.lbl_Employee_entrydate.Size = New System.Drawing.Size(68, 20)
        Me.lbl_Employee_entrydate.TabIndex = 92
        Me.lbl_Employee_entrydate.Text = "Start date"
        Me.lbl_Employee_entrydate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_description
        '
        Me.obj_description.BackColor = System.Drawing.Color.White
        Me.obj_description.Location = New System.Drawing.Point(43, 373)
        Me.obj_description.Multiline = True
        Me.obj_description.Name = "obj_description"
        Me.obj_description.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.obj_description.Size = New System.Drawing.Size(590, 52)
        Me.obj_description.TabIndex = 95
        '
        'Label15
        '
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(29, 356)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 23)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "Description"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'obj_sk_no
        '
        Me.obj_sk_no.BackColor = System.Drawing.Color.White
        Me.obj_sk_no.Location = New System.Drawing.Point(420, 301)
        Me.obj_sk_no.Name = "obj_sk_no"
        Me.obj_sk_no.Size = New System.Drawing.Size(213, 20)
        Me.obj_sk_no.TabIndex = 105
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(359, 302)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 18)
        Me.Label20.TabIndex = 104
        Me.Label20.Text = "No Sk"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_sk
        '
        Me.obj_sk.BackColor = System.Drawing.Color.White
        Me.obj_sk.Location = New System.Drawing.Point(104, 303)
        Me.obj_sk.Name = "obj_sk"
        Me.obj_sk.ReadOnly = True
        Me.obj_sk.Size = New System.Drawing.Size(213, 20)
        Me.obj_sk.TabIndex = 107
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(43, 304)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 18)
        Me.Label21.TabIndex = 106
        Me.Label21.Text = "No Sk"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_struktur_date
        '
        Me.obj_struktur_date.CustomFormat = "dd/MM/yyyy"
        Me.obj_struktur_date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.obj_struktur_date.Location = New System.Drawing.Point(105, 327)
        Me.obj_struktur_date.Name = "obj_struktur_date"
        Me.obj_struktur_date.Size = New System.Drawing.Size(105, 20)
        Me.obj_struktur_date.TabIndex = 109
        Me.obj_struktur_date.Value = New Date(2011, 7, 11, 0, 0, 0, 0)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(31, 327)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 20)
        Me.Label22.TabIndex = 108
        Me.Label22.Text = "Start date"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_status
        '
        Me.obj_status.BackColor = System.Drawing.Color.White
        Me.obj_status.Location = New System.Drawing.Point(105, 257)
        Me.obj_status.Name = "obj_status"
        Me.obj_status.ReadOnly = True
        Me.obj_status.Size = New System.Drawing.Size(213, 20)
        Me.obj_status.TabIndex = 111
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(44, 258)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 18)
        Me.Label23.TabIndex = 110
        Me.Label23.Text = "Status"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_status_detail
        '
        Me.obj_status_detail.BackColor = System.Drawing.Color.White
        Me.obj_status_detail.Location = New System.Drawing.Point(105, 280)
        Me.obj_status_detail.Name = "obj_status_detail"
        Me.obj_status_detail.ReadOnly = True
        Me.obj_status_detail.Size = New System.Drawing.Size(213, 20)
        Me.obj_status_detail.TabIndex = 113
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(28, 281)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 18)
        Me.Label24.TabIndex = 112
        Me.Label24.Text = "Status Detail"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_status_id
        '
        Me.obj_status_id.BackColor = System.Drawing.Color.White
        Me.obj_status_id.Location = New System.Drawing.Point(419, 255)
        Me.obj_status_id.Name = "obj_status_id"
        Me.obj_status_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_status_id.TabIndex = 115
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(358, 255)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 18)
        Me.Label25.TabIndex = 114
        Me.Label25.Text = "Status"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_statusdetail_id
        '
        Me.obj_statusdetail_id.BackColor = System.Drawing.Color.White
        Me.obj_statusdetail_id.Location = New System.Drawing.Point(419, 278)
        Me.obj_statusdetail_id.Name = "obj_statusdetail_id"
        Me.obj_statusdetail_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_statusdetail_id.TabIndex = 117
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(327, 278)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(85, 18)
        Me.Label26.TabIndex = 116
        Me.Label26.Text = "Status Detail"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_group
        '
        Me.obj_group.BackColor = System.Drawing.Color.White
        Me.obj_group.Location = New System.Drawing.Point(105, 99)
        Me.obj_group.Name = "obj_group"
        Me.obj_group.ReadOnly = True
        Me.obj_group.Size = New System.Drawing.Size(213, 20)
        Me.obj_group.TabIndex = 121
        '
        'obj_group_id
        '
        Me.obj_group_id.BackColor = System.Drawing.Color.White
        Me.obj_group_id.Location = New System.Drawing.Point(420, 95)
        Me.obj_group_id.Name = "obj_group_id"
        Me.obj_group_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_group_id.TabIndex = 120
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(363, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 19)
        Me.Label2.TabIndex = 119
        Me.Label2.Text = "Group"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(47, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 19)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Group"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'obj_groupcompany
        '
        Me.obj_groupcompany.BackColor = System.Drawing.Color.White
        Me.obj_groupcompany.Location = New System.Drawing.Point(105, 122)
        Me.obj_groupcompany.Name = "obj_groupcompany"
        Me.obj_groupcompany.ReadOnly = True
        Me.obj_groupcompany.Size = New System.Drawing.Size(213, 20)
        Me.obj_groupcompany.TabIndex = 125
        '
        'obj_groupcompany_id
        '
        Me.obj_groupcompany_id.BackColor = System.Drawing.Color.White
        Me.obj_groupcompany_id.Location = New System.Drawing.Point(420, 114)
        Me.obj_groupcompany_id.Name = "obj_groupcompany_id"
        Me.obj_groupcompany_id.Size = New System.Drawing.Size(214, 21)
        Me.obj_groupcompany_id.TabIndex = 124
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(330, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 19)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Group Company"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(2, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 19)
        Me.Label8.TabIndex = 122
        Me.Label8.Text = "Group Company"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dlgSelect_Mutation
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(663, 503)
        Me.Controls.Add(Me.obj_groupcompany)
        Me.Controls.Add(Me.obj_groupcompany_id)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.obj_group)
        Me.Controls.Add(Me.obj_group_id)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.obj_statusdetail_id)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.obj_status_id)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.obj_status_detail)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.obj_status)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.obj_struktur_date)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.obj_sk)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.obj_sk_no)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.obj_description)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.obj_Mutation_date)
        Me.Controls.Add(Me.lbl_Employee_entrydate)
        Me.Controls.Add(Me.obj_mutation)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.obj_Position)
        Me.Controls.Add(Me.obj_Grade)
        Me.Controls.Add(Me.obj_Unit)
        Me.Controls.Add(Me.obj_Department)
        Me.Controls.Add(Me.obj_Division)
        Me.Controls.Add(Me.obj_Office)
        Me.Controls.Add(Me.obj_Company)
        Me.Controls.Add(Me.obj_Position_id)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.obj_Division_id)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.obj_Department_id)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.obj_Unit_id)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.obj_Grade_id)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.obj_Office_id)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.obj_Company_id)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbl_Position_id)
        Me.Controls.Add(Me.lbl_Division_id)
        Me.Controls.Add(Me.lbl_Department_id)
        Me.Controls.Add(Me.lbl_Unit_id)
        Me.Controls.Add(Me.lbl_Grade_id)
        Me.Controls.Add(Me.lbl_Office_id)
        Me.Controls.Add(Me.lbl_Company_id)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSelect_Mutation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Employee Movement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lbl_Division_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Department_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Unit_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Grade_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Office_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Company_id As System.Windows.Forms.Label
    Friend WithEvents lbl_Position_id As System.Windows.Forms.Label
    Friend WithEvents obj_Position_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents obj_Division_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents obj_Department_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents obj_Unit_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents obj_Grade_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents obj_Office_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents obj_Company_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents obj_Company As System.Windows.Forms.TextBox
    Friend WithEvents obj_Office As System.Windows.Forms.TextBox
    Friend WithEvents obj_Division As System.Windows.Forms.TextBox
    Friend WithEvents obj_Department As System.Windows.Forms.TextBox
    Friend WithEvents obj_Unit As System.Windows.Forms.TextBox
    Friend WithEvents obj_Grade As System.Windows.Forms.TextBox
    Friend WithEvents obj_Position As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents obj_mutation As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents obj_Mutation_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_Employee_entrydate As System.Windows.Forms.Label
    Friend WithEvents obj_description As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents obj_sk_no As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents obj_sk As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents obj_struktur_date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents obj_status As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents obj_status_detail As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents obj_status_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents obj_statusdetail_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents obj_group As System.Windows.Forms.TextBox
    Friend WithEvents obj_group_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents obj_groupcompany As System.Windows.Forms.TextBox
    Friend WithEvents obj_groupcompany_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
