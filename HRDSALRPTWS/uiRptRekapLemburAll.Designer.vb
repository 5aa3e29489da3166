<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiRptRekapLemburAll
    Inherits HRDSALRPTWS.uiRptBase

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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.obj_Month = New System.Windows.Forms.ComboBox()
        Me.obj_Year = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboOffice = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.cboSearchDivision = New System.Windows.Forms.ComboBox()
        Me.obj_department = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbounit = New System.Windows.Forms.ComboBox()
        CType(Me.tbl_MstSetting,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.tbl_MstSettingProgram,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(15, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Bulan"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(15, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Tahun"
        '
        'obj_Month
        '
        Me.obj_Month.FormattingEnabled = true
        Me.obj_Month.Location = New System.Drawing.Point(96, 58)
        Me.obj_Month.Name = "obj_Month"
        Me.obj_Month.Size = New System.Drawing.Size(147, 21)
        Me.obj_Month.TabIndex = 35
        '
        'obj_Year
        '
        Me.obj_Year.FormattingEnabled = true
        Me.obj_Year.Location = New System.Drawing.Point(96, 86)
        Me.obj_Year.Name = "obj_Year"
        Me.obj_Year.Size = New System.Drawing.Size(147, 21)
        Me.obj_Year.TabIndex = 36
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(653, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 43)
        Me.Button1.TabIndex = 38
        Me.Button1.Text = "Export to *.CSV"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(280, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "Office"
        '
        'cboOffice
        '
        Me.cboOffice.BackColor = System.Drawing.SystemColors.Window
        Me.cboOffice.FormattingEnabled = true
        Me.cboOffice.Location = New System.Drawing.Point(349, 63)
        Me.cboOffice.Name = "cboOffice"
        Me.cboOffice.Size = New System.Drawing.Size(172, 21)
        Me.cboOffice.TabIndex = 115
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(277, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 108
        Me.Label5.Text = "Division"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(278, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Company"
        '
        'cboCompany
        '
        Me.cboCompany.BackColor = System.Drawing.SystemColors.Window
        Me.cboCompany.FormattingEnabled = true
        Me.cboCompany.Location = New System.Drawing.Point(349, 40)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(172, 21)
        Me.cboCompany.TabIndex = 112
        '
        'cboSearchDivision
        '
        Me.cboSearchDivision.BackColor = System.Drawing.SystemColors.Window
        Me.cboSearchDivision.FormattingEnabled = true
        Me.cboSearchDivision.Location = New System.Drawing.Point(349, 85)
        Me.cboSearchDivision.Name = "cboSearchDivision"
        Me.cboSearchDivision.Size = New System.Drawing.Size(171, 21)
        Me.cboSearchDivision.TabIndex = 113
        '
        'obj_department
        '
        Me.obj_department.FormattingEnabled = true
        Me.obj_department.Location = New System.Drawing.Point(349, 107)
        Me.obj_department.Name = "obj_department"
        Me.obj_department.Size = New System.Drawing.Size(170, 21)
        Me.obj_department.TabIndex = 111
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(276, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "Departemen"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(278, 133)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Unit"
        '
        'cbounit
        '
        Me.cbounit.BackColor = System.Drawing.SystemColors.Window
        Me.cbounit.FormattingEnabled = true
        Me.cbounit.Location = New System.Drawing.Point(349, 130)
        Me.cbounit.Name = "cbounit"
        Me.cbounit.Size = New System.Drawing.Size(172, 21)
        Me.cbounit.TabIndex = 114
        '
        'uiRptRekapLemburAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboOffice)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboCompany)
        Me.Controls.Add(Me.cboSearchDivision)
        Me.Controls.Add(Me.obj_department)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbounit)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.obj_Year)
        Me.Controls.Add(Me.obj_Month)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Name = "uiRptRekapLemburAll"
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.obj_Month, 0)
        Me.Controls.SetChildIndex(Me.obj_Year, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.cbounit, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.obj_department, 0)
        Me.Controls.SetChildIndex(Me.cboSearchDivision, 0)
        Me.Controls.SetChildIndex(Me.cboCompany, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.cboOffice, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        CType(Me.tbl_MstSetting,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.tbl_MstSettingProgram,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents obj_Month As System.Windows.Forms.ComboBox
    Friend WithEvents obj_Year As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboOffice As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchDivision As System.Windows.Forms.ComboBox
    Friend WithEvents obj_department As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents cbounit As System.Windows.Forms.ComboBox

End Class
