<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiBase
    Inherits System.Windows.Forms.UserControl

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
        Me.tbMain = New System.Windows.Forms.ToolStrip
        Me.tbtnNew = New System.Windows.Forms.ToolStripButton
        Me.tbtnSave = New System.Windows.Forms.ToolStripButton
        Me.tbtnDel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnLoad = New System.Windows.Forms.ToolStripButton
        Me.tbtnQuery = New System.Windows.Forms.ToolStripButton
        Me.tbtnRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnPrint = New System.Windows.Forms.ToolStripButton
        Me.tbtnPrintPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnRowAdd = New System.Windows.Forms.ToolStripButton
        Me.tbtnRowDel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnFirst = New System.Windows.Forms.ToolStripButton
        Me.tbtnPrev = New System.Windows.Forms.ToolStripButton
        Me.tbtnNext = New System.Windows.Forms.ToolStripButton
        Me.tbtnLast = New System.Windows.Forms.ToolStripButton
        Me.tbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbMain
        '
        Me.tbMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtnNew, Me.tbtnSave, Me.tbtnDel, Me.ToolStripSeparator1, Me.tbtnLoad, Me.tbtnQuery, Me.tbtnRefresh, Me.ToolStripSeparator2, Me.tbtnPrint, Me.tbtnPrintPreview, Me.ToolStripSeparator4, Me.tbtnRowAdd, Me.tbtnRowDel, Me.ToolStripSeparator3, Me.tbtnFirst, Me.tbtnPrev, Me.tbtnNext, Me.tbtnLast})
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.Size = New System.Drawing.Size(800, 25)
        Me.tbMain.TabIndex = 0
        '
        'tbtnNew
        '
        Me.tbtnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnNew.Name = "tbtnNew"
        Me.tbtnNew.Text = "New Data"
        '
        'tbtnSave
        '
        Me.tbtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnSave.Name = "tbtnSave"
        Me.tbtnSave.Text = "Save"
        '
        'tbtnDel
        '
        Me.tbtnDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnDel.Name = "tbtnDel"
        Me.tbtnDel.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'tbtnLoad
        '
        Me.tbtnLoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnLoad.Name = "tbtnLoad"
        Me.tbtnLoad.Text = "Load Data"
        '
        'tbtnQuery
        '
        Me.tbtnQuery.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnQuery.Name = "tbtnQuery"
        Me.tbtnQuery.Text = "Query"
        '
        'tbtnRefresh
        '
        Me.tbtnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnRefresh.Name = "tbtnRefresh"
        Me.tbtnRefresh.Text = "Refresh"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'tbtnPrint
        '
        Me.tbtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnPrint.Name = "tbtnPrint"
        Me.tbtnPrint.Text = "Print"
        '
        'tbtnPrintPreview
        '
        Me.tbtnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnPrintPreview.Name = "tbtnPrintPreview"
        Me.tbtnPrintPreview.Text = "Preview"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'tbtnRowAdd
        '
        Me.tbtnRowAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnRowAdd.Name = "tbtnRowAdd"
        Me.tbtnRowAdd.Text = "Add Row"
        '
        'tbtnRowDel
        '
        Me.tbtnRowDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnRowDel.Name = "tbtnRowDel"
        Me.tbtnRowDel.Text = "Del Row"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'tbtnFirst
        '
        Me.tbtnFirst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnFirst.Name = "tbtnFirst"
        Me.tbtnFirst.Text = "First"
        '
        'tbtnPrev
        '
        Me.tbtnPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnPrev.Name = "tbtnPrev"
        Me.tbtnPrev.Text = "Previous"
        '
        'tbtnNext
        '
        Me.tbtnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnNext.Name = "tbtnNext"
        Me.tbtnNext.Text = "Next"
        '
        'tbtnLast
        '
        Me.tbtnLast.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbtnLast.Name = "tbtnLast"
        Me.tbtnLast.Text = "Last"
        '
        'uiBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbMain)
        Me.Name = "uiBase"
        Me.Size = New System.Drawing.Size(800, 500)
        Me.tbMain.ResumeLayout(False)
        Me.tbMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tbtnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnQuery As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnRowAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnRowDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnFirst As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnLast As System.Windows.Forms.ToolStripButton
End Class
