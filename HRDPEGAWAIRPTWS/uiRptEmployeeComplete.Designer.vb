<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiRptEmployeeComplete
    Inherits HRDPEGAWAIRPTWS.uiRptBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.obj_unit = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.obj_department = New System.Windows.Forms.ComboBox
        Me.txt_category = New System.Windows.Forms.TextBox
        Me.obj_category = New System.Windows.Forms.ComboBox
        Me.obj_bulan = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.obj_tahun = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chk_category = New System.Windows.Forms.CheckBox
        Me.obj_group = New System.Windows.Forms.ComboBox
        Me.obj_Division = New System.Windows.Forms.ComboBox
        Me.obj_office = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.obj_groupcompany = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'obj_unit
        '
        Me.obj_unit.FormattingEnabled = True
        Me.obj_unit.Location = New System.Drawing.Point(606, 94)
        Me.obj_unit.Name = "obj_unit"
        Me.obj_unit.Size = New System.Drawing.Size(129, 21)
        Me.obj_unit.TabIndex = 46
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(525, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Unit"
        '
        'obj_department
        '
        Me.obj_department.FormattingEnabled = True
        Me.obj_department.Location = New System.Drawing.Point(606, 63)
        Me.obj_department.Name = "obj_department"
        Me.obj_department.Size = New System.Drawing.Size(129, 21)
        Me.obj_department.TabIndex = 44
        '
        'txt_category
        '
        Me.txt_category.Location = New System.Drawing.Point(161, 105)
        Me.txt_category.Name = "txt_category"
        Me.txt_category.Size = New System.Drawing.Size(103, 20)
        Me.txt_category.TabIndex = 41
        '
        'obj_category
        '
        Me.obj_category.FormattingEnabled = True
        Me.obj_category.Items.AddRange(New Object() {"Nama", "NIK", "Posisi", "Umur", ""})
        Me.obj_category.Location = New System.Drawing.Point(80, 105)
        Me.obj_category.Name = "obj_category"
        Me.obj_category.Size = New System.Drawing.Size(75, 21)
        Me.obj_category.TabIndex = 40
        '
        'obj_bulan
        '
        Me.obj_bulan.FormattingEnabled = True
        Me.obj_bulan.Location = New System.Drawing.Point(80, 72)
        Me.obj_bulan.Name = "obj_bulan"
        Me.obj_bulan.Size = New System.Drawing.Size(75, 21)
        Me.obj_bulan.TabIndex = 42
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Periode"
        '
        'obj_tahun
        '
        Me.obj_tahun.FormattingEnabled = True
        Me.obj_tahun.Location = New System.Drawing.Point(161, 72)
        Me.obj_tahun.Name = "obj_tahun"
        Me.obj_tahun.Size = New System.Drawing.Size(66, 21)
        Me.obj_tahun.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(525, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Departemen"
        '
        'chk_category
        '
        Me.chk_category.AutoSize = True
        Me.chk_category.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chk_category.Location = New System.Drawing.Point(5, 107)
        Me.chk_category.Name = "chk_category"
        Me.chk_category.Size = New System.Drawing.Size(68, 17)
        Me.chk_category.TabIndex = 47
        Me.chk_category.Text = "Category"
        Me.chk_category.UseVisualStyleBackColor = True
        '
        'obj_group
        '
        Me.obj_group.BackColor = System.Drawing.SystemColors.Window
        Me.obj_group.FormattingEnabled = True
        Me.obj_group.Location = New System.Drawing.Point(379, 63)
        Me.obj_group.Name = "obj_group"
        Me.obj_group.Size = New System.Drawing.Size(129, 21)
        Me.obj_group.TabIndex = 82
        '
        'obj_Division
        '
        Me.obj_Division.BackColor = System.Drawing.SystemColors.Window
        Me.obj_Division.FormattingEnabled = True
        Me.obj_Division.Location = New System.Drawing.Point(606, 33)
        Me.obj_Division.Name = "obj_Division"
        Me.obj_Division.Size = New System.Drawing.Size(129, 21)
        Me.obj_Division.TabIndex = 81
        '
        'obj_office
        '
        Me.obj_office.BackColor = System.Drawing.SystemColors.Window
        Me.obj_office.FormattingEnabled = True
        Me.obj_office.Location = New System.Drawing.Point(378, 35)
        Me.obj_office.Name = "obj_office"
        Me.obj_office.Size = New System.Drawing.Size(129, 21)
        Me.obj_office.TabIndex = 80
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(291, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "Office"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(291, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Group"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(525, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "Division"
        '
        'obj_groupcompany
        '
        Me.obj_groupcompany.BackColor = System.Drawing.SystemColors.Window
        Me.obj_groupcompany.FormattingEnabled = True
        Me.obj_groupcompany.Location = New System.Drawing.Point(378, 94)
        Me.obj_groupcompany.Name = "obj_groupcompany"
        Me.obj_groupcompany.Size = New System.Drawing.Size(129, 21)
        Me.obj_groupcompany.TabIndex = 87
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(291, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "Group Company"
        '
        'uiRptEmployeeComplete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.obj_groupcompany)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.obj_group)
        Me.Controls.Add(Me.obj_Division)
        Me.Controls.Add(Me.obj_office)
        Me.Controls.Add(Me.chk_category)
        Me.Controls.Add(Me.obj_unit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.obj_department)
        Me.Controls.Add(Me.txt_category)
        Me.Controls.Add(Me.obj_category)
        Me.Controls.Add(Me.obj_bulan)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.obj_tahun)
        Me.Controls.Add(Me.Label2)
        Me.Name = "uiRptEmployeeComplete"
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.obj_tahun, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.obj_bulan, 0)
        Me.Controls.SetChildIndex(Me.obj_category, 0)
        Me.Controls.SetChildIndex(Me.txt_category, 0)
        Me.Controls.SetChildIndex(Me.obj_department, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.obj_unit, 0)
        Me.Controls.SetChildIndex(Me.chk_category, 0)
        Me.Controls.SetChildIndex(Me.obj_office, 0)
        Me.Controls.SetChildIndex(Me.obj_Division, 0)
        Me.Controls.SetChildIndex(Me.obj_group, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.obj_groupcompany, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents obj_unit As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents obj_department As System.Windows.Forms.ComboBox
    Friend WithEvents txt_category As System.Windows.Forms.TextBox
    Friend WithEvents obj_category As System.Windows.Forms.ComboBox
    Friend WithEvents obj_bulan As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents obj_tahun As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chk_category As System.Windows.Forms.CheckBox
    Friend WithEvents obj_group As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Division As System.Windows.Forms.ComboBox
    Friend WithEvents obj_office As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents obj_groupcompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
