<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCell
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RadioGrid = New System.Windows.Forms.DataGridView()
        Me.CellBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UpdateButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncidentIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioCacheColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioNbrColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RadioTypeIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CellSatNbrColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SerialNbrColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EquipNbrColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.RadioGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CellBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioGrid
        '
        Me.RadioGrid.AutoGenerateColumns = False
        Me.RadioGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RadioGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdColumn, Me.IncidentIdColumn, Me.RadioCacheColumn, Me.RadioNbrColumn, Me.RadioTypeIdColumn, Me.CellSatNbrColumn, Me.SerialNbrColumn, Me.EquipNbrColumn})
        Me.RadioGrid.DataSource = Me.CellBindingSource
        Me.RadioGrid.Location = New System.Drawing.Point(12, 12)
        Me.RadioGrid.Name = "DgRadio"
        Me.RadioGrid.RowTemplate.Height = 24
        Me.RadioGrid.Size = New System.Drawing.Size(519, 463)
        Me.RadioGrid.TabIndex = 0
        '
        'UpdateButton
        '
        Me.UpdateButton.Location = New System.Drawing.Point(236, 503)
        Me.UpdateButton.Name = "btnUpdate"
        Me.UpdateButton.Size = New System.Drawing.Size(99, 32)
        Me.UpdateButton.TabIndex = 1
        Me.UpdateButton.Text = "Actualizar"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(354, 503)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(107, 32)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Cerrar"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'IdColumn
        '
        Me.IdColumn.DataPropertyName = "id"
        Me.IdColumn.HeaderText = "id"
        Me.IdColumn.Name = "id"
        Me.IdColumn.ReadOnly = True
        Me.IdColumn.Visible = False
        '
        'IncidentIdColumn
        '
        Me.IncidentIdColumn.DataPropertyName = "incidentId"
        Me.IncidentIdColumn.HeaderText = "incidentId"
        Me.IncidentIdColumn.Name = "incidentId"
        Me.IncidentIdColumn.ReadOnly = True
        Me.IncidentIdColumn.Visible = False
        '
        'RadioCacheColumn
        '
        Me.RadioCacheColumn.DataPropertyName = "radioCache"
        Me.RadioCacheColumn.HeaderText = "radioCache"
        Me.RadioCacheColumn.Name = "radioCache"
        Me.RadioCacheColumn.ReadOnly = True
        '
        'RadioNbrColumn
        '
        Me.RadioNbrColumn.DataPropertyName = "radioNbr"
        Me.RadioNbrColumn.HeaderText = "No. Radio"
        Me.RadioNbrColumn.Name = "radioNbr"
        Me.RadioNbrColumn.ReadOnly = True
        Me.RadioNbrColumn.Width = 75
        '
        'RadioTypeIdColumn
        '
        Me.RadioTypeIdColumn.DataPropertyName = "RadiotypeId"
        Me.RadioTypeIdColumn.HeaderText = "Tipo"
        Me.RadioTypeIdColumn.Name = "RadiotypeId"
        Me.RadioTypeIdColumn.ReadOnly = True
        Me.RadioTypeIdColumn.Visible = False
        '
        'CellSatNbrColumn
        '
        Me.CellSatNbrColumn.DataPropertyName = "cellSatNbr"
        Me.CellSatNbrColumn.HeaderText = "No. Celular/Satelital"
        Me.CellSatNbrColumn.Name = "cellSatNbr"
        '
        'SerialNbrColumn
        '
        Me.SerialNbrColumn.DataPropertyName = "serialNbr"
        Me.SerialNbrColumn.HeaderText = "No. Serial"
        Me.SerialNbrColumn.Name = "serialNbr"
        '
        'EquipNbrColumn
        '
        Me.EquipNbrColumn.DataPropertyName = "equipNbr"
        Me.EquipNbrColumn.HeaderText = "No. Equipo"
        Me.EquipNbrColumn.Name = "equipNbr"
        '
        'frmCell
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(551, 568)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.RadioGrid)
        Me.Name = "frmCell"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editar Radio"
        CType(Me.RadioGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CellBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioGrid As System.Windows.Forms.DataGridView
    Friend WithEvents CellBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncidentIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioCacheColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioNbrColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioTypeIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellSatNbrColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SerialNbrColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EquipNbrColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
