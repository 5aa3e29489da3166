<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgcompany
    Inherits ZALDAREL.dlgBase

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgcompany))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DgvMstcompanydetil = New System.Windows.Forms.DataGridView
        Me.btnclose = New System.Windows.Forms.Button
        Me.btncancel = New System.Windows.Forms.Button
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tbtnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnPrintPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnEdit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnRowAdd = New System.Windows.Forms.ToolStripButton
        Me.tbtnRowDel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.obj_show = New System.Windows.Forms.Button
        Me.cmd_min = New System.Windows.Forms.Button
        Me.cmd_add = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DgvMstDivision = New System.Windows.Forms.DataGridView
        CType(Me.DgvMstcompanydetil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DgvMstDivision, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DgvMstcompanydetil
        '
        Me.DgvMstcompanydetil.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvMstcompanydetil.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgvMstcompanydetil.Location = New System.Drawing.Point(3, 28)
        Me.DgvMstcompanydetil.Name = "DgvMstcompanydetil"
        Me.DgvMstcompanydetil.Size = New System.Drawing.Size(709, 171)
        Me.DgvMstcompanydetil.TabIndex = 1
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(552, 453)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(77, 23)
        Me.btnclose.TabIndex = 45
        Me.btnclose.Text = "Ok"
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(635, 453)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(77, 23)
        Me.btncancel.TabIndex = 46
        Me.btncancel.Text = "CLOSE"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtnSave, Me.ToolStripSeparator1, Me.tbtnPrintPreview, Me.ToolStripSeparator5, Me.tbtnEdit, Me.ToolStripSeparator2, Me.tbtnRowAdd, Me.tbtnRowDel, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(715, 25)
        Me.ToolStrip1.TabIndex = 47
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbtnSave
        '
        Me.tbtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnSave.Image = CType(resources.GetObject("tbtnSave.Image"), System.Drawing.Image)
        Me.tbtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnSave.Name = "tbtnSave"
        Me.tbtnSave.Size = New System.Drawing.Size(23, 22)
        Me.tbtnSave.Text = "Simpan"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnPrintPreview
        '
        Me.tbtnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnPrintPreview.Image = CType(resources.GetObject("tbtnPrintPreview.Image"), System.Drawing.Image)
        Me.tbtnPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnPrintPreview.Name = "tbtnPrintPreview"
        Me.tbtnPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.tbtnPrintPreview.Text = "Preview"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnEdit
        '
        Me.tbtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnEdit.Image = CType(resources.GetObject("tbtnEdit.Image"), System.Drawing.Image)
        Me.tbtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnEdit.Name = "tbtnEdit"
        Me.tbtnEdit.Size = New System.Drawing.Size(23, 22)
        Me.tbtnEdit.Text = "Edit"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnRowAdd
        '
        Me.tbtnRowAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnRowAdd.Image = CType(resources.GetObject("tbtnRowAdd.Image"), System.Drawing.Image)
        Me.tbtnRowAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnRowAdd.Name = "tbtnRowAdd"
        Me.tbtnRowAdd.Size = New System.Drawing.Size(23, 22)
        Me.tbtnRowAdd.Text = "Add Row"
        '
        'tbtnRowDel
        '
        Me.tbtnRowDel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnRowDel.Image = CType(resources.GetObject("tbtnRowDel.Image"), System.Drawing.Image)
        Me.tbtnRowDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnRowDel.Name = "tbtnRowDel"
        Me.tbtnRowDel.Size = New System.Drawing.Size(23, 22)
        Me.tbtnRowDel.Text = "Delete Row"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'obj_show
        '
        Me.obj_show.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.obj_show.Location = New System.Drawing.Point(471, 205)
        Me.obj_show.Name = "obj_show"
        Me.obj_show.Size = New System.Drawing.Size(73, 21)
        Me.obj_show.TabIndex = 57
        Me.obj_show.Text = "Show"
        Me.obj_show.UseVisualStyleBackColor = True
        Me.obj_show.Visible = False
        '
        'cmd_min
        '
        Me.cmd_min.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_min.Location = New System.Drawing.Point(639, 205)
        Me.cmd_min.Name = "cmd_min"
        Me.cmd_min.Size = New System.Drawing.Size(53, 20)
        Me.cmd_min.TabIndex = 56
        Me.cmd_min.Text = "Min"
        Me.cmd_min.UseVisualStyleBackColor = True
        '
        'cmd_add
        '
        Me.cmd_add.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_add.Location = New System.Drawing.Point(568, 205)
        Me.cmd_add.Name = "cmd_add"
        Me.cmd_add.Size = New System.Drawing.Size(65, 21)
        Me.cmd_add.TabIndex = 55
        Me.cmd_add.Text = "Add"
        Me.cmd_add.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 208)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Master Division"
        '
        'DgvMstDivision
        '
        Me.DgvMstDivision.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvMstDivision.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvMstDivision.Location = New System.Drawing.Point(3, 232)
        Me.DgvMstDivision.Name = "DgvMstDivision"
        Me.DgvMstDivision.Size = New System.Drawing.Size(709, 210)
        Me.DgvMstDivision.TabIndex = 53
        '
        'dlgcompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(715, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.obj_show)
        Me.Controls.Add(Me.cmd_min)
        Me.Controls.Add(Me.cmd_add)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DgvMstDivision)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btncancel)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.DgvMstcompanydetil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "dlgcompany"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Master Company Group"
        CType(Me.DgvMstcompanydetil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DgvMstDivision, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvMstcompanydetil As System.Windows.Forms.DataGridView
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbtnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnPrintPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnRowAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnRowDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents obj_show As System.Windows.Forms.Button
    Friend WithEvents cmd_min As System.Windows.Forms.Button
    Friend WithEvents cmd_add As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DgvMstDivision As System.Windows.Forms.DataGridView
End Class
