<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipList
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
        Me.components = New System.ComponentModel.Container
        Me.dgEquip = New System.Windows.Forms.DataGridView
        Me.id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.incidentId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.equipNbr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kitNbr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nfesNbr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.equipDesc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateReceived = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dateDemobed = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.comments = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnClose = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnUpdate = New System.Windows.Forms.Button
        CType(Me.dgEquip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgEquip
        '
        Me.dgEquip.AutoGenerateColumns = False
        Me.dgEquip.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgEquip.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id, Me.incidentId, Me.equipNbr, Me.kitNbr, Me.nfesNbr, Me.equipDesc, Me.dateReceived, Me.dateDemobed, Me.comments})
        Me.dgEquip.ContextMenuStrip = Me.ContextMenuStrip1
        Me.dgEquip.DataSource = Me.BindingSource1
        Me.dgEquip.Location = New System.Drawing.Point(12, 12)
        Me.dgEquip.Name = "dgEquip"
        Me.dgEquip.RowTemplate.Height = 24
        Me.dgEquip.Size = New System.Drawing.Size(964, 557)
        Me.dgEquip.TabIndex = 0
        '
        'id
        '
        Me.id.DataPropertyName = "id"
        Me.id.HeaderText = "id"
        Me.id.Name = "id"
        Me.id.ReadOnly = True
        Me.id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.id.Visible = False
        '
        'incidentId
        '
        Me.incidentId.DataPropertyName = "incidentId"
        Me.incidentId.HeaderText = "incidentId"
        Me.incidentId.Name = "incidentId"
        Me.incidentId.ReadOnly = True
        Me.incidentId.Visible = False
        '
        'equipNbr
        '
        Me.equipNbr.DataPropertyName = "equipNbr"
        Me.equipNbr.HeaderText = "Equip No"
        Me.equipNbr.Name = "equipNbr"
        '
        'kitNbr
        '
        Me.kitNbr.DataPropertyName = "kitNbr"
        Me.kitNbr.HeaderText = "Kit No"
        Me.kitNbr.Name = "kitNbr"
        '
        'nfesNbr
        '
        Me.nfesNbr.DataPropertyName = "nfesNbr"
        Me.nfesNbr.HeaderText = "NFESS Nbr"
        Me.nfesNbr.Name = "nfesNbr"
        '
        'equipDesc
        '
        Me.equipDesc.DataPropertyName = "equipDesc"
        Me.equipDesc.HeaderText = "Desc"
        Me.equipDesc.Name = "equipDesc"
        Me.equipDesc.Width = 200
        '
        'dateReceived
        '
        Me.dateReceived.DataPropertyName = "dateReceived"
        Me.dateReceived.HeaderText = "Rec'd"
        Me.dateReceived.Name = "dateReceived"
        '
        'dateDemobed
        '
        Me.dateDemobed.DataPropertyName = "dateDemobed"
        Me.dateDemobed.HeaderText = "Demob'd"
        Me.dateDemobed.Name = "dateDemobed"
        '
        'comments
        '
        Me.comments.DataPropertyName = "comments"
        Me.comments.HeaderText = "Comments"
        Me.comments.Name = "comments"
        Me.comments.Width = 200
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(133, 26)
        '
        'mnuDelete
        '
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(132, 22)
        Me.mnuDelete.Text = "Delete Line"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(635, 590)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(107, 32)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Cancel"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Blue
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox1.Location = New System.Drawing.Point(23, 590)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(436, 50)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Text = "To delete a line from the file, find the row you wish to remove, right click on t" & _
            "he row then click the Delete Line option. Changes are not saved until you click " & _
            "Update"
        '
        'btnUpdate
        '
        Me.btnUpdate.Location = New System.Drawing.Point(517, 590)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(99, 32)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'frmEquipList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 652)
        Me.Controls.Add(Me.dgEquip)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmEquipList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Equipment List"
        CType(Me.dgEquip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgEquip As System.Windows.Forms.DataGridView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents incidentId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents equipNbr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kitNbr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nfesNbr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents equipDesc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateReceived As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateDemobed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents comments As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
