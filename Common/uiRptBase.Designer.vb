<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiRptBase
    Inherits uiBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.pnlFilter = New System.Windows.Forms.Panel
        Me.objReportViewer = New Microsoft.Reporting.WinForms.ReportViewer
        Me.SuspendLayout()
        '
        'pnlFilter
        '
        'The area under the toolbar where the screens place their filters.
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilter.Location = New System.Drawing.Point(0, 25)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(800, 135)
        Me.pnlFilter.TabIndex = 1
        '
        'objReportViewer
        '
        Me.objReportViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.objReportViewer.Location = New System.Drawing.Point(0, 160)
        Me.objReportViewer.Name = "objReportViewer"
        Me.objReportViewer.Size = New System.Drawing.Size(800, 340)
        Me.objReportViewer.TabIndex = 2
        '
        'uiRptBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.objReportViewer)
        Me.Name = "uiRptBase"
        Me.Size = New System.Drawing.Size(800, 500)
        'The viewer fills what the toolbar and the filter area leave.
        Me.Controls.SetChildIndex(Me.objReportViewer, 0)
        Me.Controls.SetChildIndex(Me.pnlFilter, 1)
        Me.ResumeLayout(False)

    End Sub
    Private pnlFilter As System.Windows.Forms.Panel
    Public objReportViewer As Microsoft.Reporting.WinForms.ReportViewer
End Class
