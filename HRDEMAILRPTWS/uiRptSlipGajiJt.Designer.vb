<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiRptSlipGajiJt
    Inherits HRDEMAILRPTWS.uiRptBase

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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.obj_Month = New System.Windows.Forms.ComboBox
        Me.obj_Year = New System.Windows.Forms.ComboBox
        Me.lblNIK = New System.Windows.Forms.Label
        Me.txt_NIK = New System.Windows.Forms.TextBox
        Me.obj_Unit_id = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.obj_department = New System.Windows.Forms.ComboBox
        Me.obj_division_id = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.obj_pdf = New System.Windows.Forms.Button
        Me.obj_mail = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.obj_groupcompany_id = New System.Windows.Forms.ComboBox
        Me.obj_group_id = New System.Windows.Forms.ComboBox
        Me.obj_office_id = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(426, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Department"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Bulan"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Tahun"
        '
        'obj_Month
        '
        Me.obj_Month.FormattingEnabled = True
        Me.obj_Month.Location = New System.Drawing.Point(72, 60)
        Me.obj_Month.Name = "obj_Month"
        Me.obj_Month.Size = New System.Drawing.Size(122, 21)
        Me.obj_Month.TabIndex = 35
        '
        'obj_Year
        '
        Me.obj_Year.FormattingEnabled = True
        Me.obj_Year.Location = New System.Drawing.Point(72, 88)
        Me.obj_Year.Name = "obj_Year"
        Me.obj_Year.Size = New System.Drawing.Size(122, 21)
        Me.obj_Year.TabIndex = 36
        '
        'lblNIK
        '
        Me.lblNIK.AutoSize = True
        Me.lblNIK.Location = New System.Drawing.Point(16, 119)
        Me.lblNIK.Name = "lblNIK"
        Me.lblNIK.Size = New System.Drawing.Size(25, 13)
        Me.lblNIK.TabIndex = 37
        Me.lblNIK.Text = "NIK"
        '
        'txt_NIK
        '
        Me.txt_NIK.Location = New System.Drawing.Point(72, 115)
        Me.txt_NIK.Name = "txt_NIK"
        Me.txt_NIK.Size = New System.Drawing.Size(122, 20)
        Me.txt_NIK.TabIndex = 38
        '
        'obj_Unit_id
        '
        Me.obj_Unit_id.Location = New System.Drawing.Point(507, 112)
        Me.obj_Unit_id.Name = "obj_Unit_id"
        Me.obj_Unit_id.Size = New System.Drawing.Size(128, 21)
        Me.obj_Unit_id.TabIndex = 41
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(428, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Unit"
        '
        'obj_department
        '
        Me.obj_department.FormattingEnabled = True
        Me.obj_department.Location = New System.Drawing.Point(507, 82)
        Me.obj_department.Name = "obj_department"
        Me.obj_department.Size = New System.Drawing.Size(128, 21)
        Me.obj_department.TabIndex = 27
        '
        'obj_division_id
        '
        Me.obj_division_id.FormattingEnabled = True
        Me.obj_division_id.Location = New System.Drawing.Point(507, 55)
        Me.obj_division_id.Name = "obj_division_id"
        Me.obj_division_id.Size = New System.Drawing.Size(128, 21)
        Me.obj_division_id.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(426, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Division"
        '
        'obj_pdf
        '
        Me.obj_pdf.Location = New System.Drawing.Point(646, 55)
        Me.obj_pdf.Name = "obj_pdf"
        Me.obj_pdf.Size = New System.Drawing.Size(88, 26)
        Me.obj_pdf.TabIndex = 47
        Me.obj_pdf.Text = "Create Pdf"
        Me.obj_pdf.UseVisualStyleBackColor = True
        '
        'obj_mail
        '
        Me.obj_mail.Location = New System.Drawing.Point(646, 90)
        Me.obj_mail.Name = "obj_mail"
        Me.obj_mail.Size = New System.Drawing.Size(88, 26)
        Me.obj_mail.TabIndex = 48
        Me.obj_mail.Text = "Send Mail"
        Me.obj_mail.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'obj_groupcompany_id
        '
        Me.obj_groupcompany_id.BackColor = System.Drawing.SystemColors.Window
        Me.obj_groupcompany_id.FormattingEnabled = True
        Me.obj_groupcompany_id.Location = New System.Drawing.Point(291, 115)
        Me.obj_groupcompany_id.Name = "obj_groupcompany_id"
        Me.obj_groupcompany_id.Size = New System.Drawing.Size(129, 21)
        Me.obj_groupcompany_id.TabIndex = 85
        '
        'obj_group_id
        '
        Me.obj_group_id.BackColor = System.Drawing.SystemColors.Window
        Me.obj_group_id.FormattingEnabled = True
        Me.obj_group_id.Location = New System.Drawing.Point(291, 85)
        Me.obj_group_id.Name = "obj_group_id"
        Me.obj_group_id.Size = New System.Drawing.Size(129, 21)
        Me.obj_group_id.TabIndex = 84
        '
        'obj_office_id
        '
        Me.obj_office_id.BackColor = System.Drawing.SystemColors.Window
        Me.obj_office_id.FormattingEnabled = True
        Me.obj_office_id.Location = New System.Drawing.Point(291, 56)
        Me.obj_office_id.Name = "obj_office_id"
        Me.obj_office_id.Size = New System.Drawing.Size(129, 21)
        Me.obj_office_id.TabIndex = 80
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Office"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(208, 122)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Group Company"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(220, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Group"
        '
        'uiRptSlipGajiJt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.obj_groupcompany_id)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.obj_group_id)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.obj_office_id)
        Me.Controls.Add(Me.obj_mail)
        Me.Controls.Add(Me.obj_pdf)
        Me.Controls.Add(Me.obj_division_id)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.obj_Unit_id)
        Me.Controls.Add(Me.txt_NIK)
        Me.Controls.Add(Me.lblNIK)
        Me.Controls.Add(Me.obj_Year)
        Me.Controls.Add(Me.obj_Month)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.obj_department)
        Me.Controls.Add(Me.Label1)
        Me.Name = "uiRptSlipGajiJt"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.obj_department, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.obj_Month, 0)
        Me.Controls.SetChildIndex(Me.obj_Year, 0)
        Me.Controls.SetChildIndex(Me.lblNIK, 0)
        Me.Controls.SetChildIndex(Me.txt_NIK, 0)
        Me.Controls.SetChildIndex(Me.obj_Unit_id, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.obj_division_id, 0)
        Me.Controls.SetChildIndex(Me.obj_pdf, 0)
        Me.Controls.SetChildIndex(Me.obj_mail, 0)
        Me.Controls.SetChildIndex(Me.obj_office_id, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.obj_group_id, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.obj_groupcompany_id, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        CType(Me.tbl_MstSetting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbl_MstSettingProgram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents obj_Month As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Year As System.Windows.Forms.ComboBox
    Friend WithEvents lblNIK As System.Windows.Forms.Label
    Friend WithEvents txt_NIK As System.Windows.Forms.TextBox
    Friend WithEvents obj_Unit_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents obj_department As System.Windows.Forms.ComboBox
    Friend WithEvents obj_division_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents obj_pdf As System.Windows.Forms.Button
    Friend WithEvents obj_mail As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents obj_groupcompany_id As System.Windows.Forms.ComboBox
    Friend WithEvents obj_group_id As System.Windows.Forms.ComboBox
    Friend WithEvents obj_office_id As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
