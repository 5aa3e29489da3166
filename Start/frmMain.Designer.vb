<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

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
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOffice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRekapGaji = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInsentif = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLembur = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeComplete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSlipGaji = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDialogs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMutation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuMaster, Me.mnuReports, Me.mnuDialogs})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(800, 24)
        Me.mnuMain.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Text = "E&xit"
        '
        'mnuMaster
        '
        Me.mnuMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployee, Me.mnuCompany, Me.mnuOffice})
        Me.mnuMaster.Name = "mnuMaster"
        Me.mnuMaster.Text = "&Master"
        '
        'mnuEmployee
        '
        Me.mnuEmployee.Name = "mnuEmployee"
        Me.mnuEmployee.Text = "Master Employee"
        '
        'mnuCompany
        '
        Me.mnuCompany.Name = "mnuCompany"
        Me.mnuCompany.Text = "Master Company"
        '
        'mnuOffice
        '
        Me.mnuOffice.Name = "mnuOffice"
        Me.mnuOffice.Text = "Master Office"
        '
        'mnuReports
        '
        Me.mnuReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRekapGaji, Me.mnuInsentif, Me.mnuLembur, Me.mnuEmployeeComplete, Me.mnuSlipGaji})
        Me.mnuReports.Name = "mnuReports"
        Me.mnuReports.Text = "&Reports"
        '
        'mnuRekapGaji
        '
        Me.mnuRekapGaji.Name = "mnuRekapGaji"
        Me.mnuRekapGaji.Text = "Payroll Summary"
        '
        'mnuInsentif
        '
        Me.mnuInsentif.Name = "mnuInsentif"
        Me.mnuInsentif.Text = "Incentive Report"
        '
        'mnuLembur
        '
        Me.mnuLembur.Name = "mnuLembur"
        Me.mnuLembur.Text = "Overtime Recap"
        '
        'mnuEmployeeComplete
        '
        Me.mnuEmployeeComplete.Name = "mnuEmployeeComplete"
        Me.mnuEmployeeComplete.Text = "Employee Report"
        '
        'mnuSlipGaji
        '
        Me.mnuSlipGaji.Name = "mnuSlipGaji"
        Me.mnuSlipGaji.Text = "Payslip"
        '
        'mnuDialogs
        '
        Me.mnuDialogs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMutation, Me.mnuEmployeeList})
        Me.mnuDialogs.Name = "mnuDialogs"
        Me.mnuDialogs.Text = "&Dialogs"
        '
        'mnuMutation
        '
        Me.mnuMutation.Name = "mnuMutation"
        Me.mnuMutation.Text = "Employee Movement"
        '
        'mnuEmployeeList
        '
        Me.mnuEmployeeList.Name = "mnuEmployeeList"
        Me.mnuEmployeeList.Text = "Employee List"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.mnuMain)
        Me.IsMdiContainer = False
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "HRMS"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCompany As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOffice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRekapGaji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInsentif As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLembur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeComplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSlipGaji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDialogs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMutation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeList As System.Windows.Forms.ToolStripMenuItem
End Class
