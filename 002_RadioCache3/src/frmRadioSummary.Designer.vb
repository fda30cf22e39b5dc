<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadioSummary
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
        Me.SetDataGrid = New System.Windows.Forms.DataGridView()
        Me.SetCloseButton = New System.Windows.Forms.Button()
        CType(Me.SetDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SetDataGrid
        '
        Me.SetDataGrid.AllowUserToAddRows = False
        Me.SetDataGrid.AllowUserToDeleteRows = False
        Me.SetDataGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SetDataGrid.Location = New System.Drawing.Point(12, 12)
        Me.SetDataGrid.Name = "dg1"
        Me.SetDataGrid.ReadOnly = True
        Me.SetDataGrid.RowTemplate.Height = 24
        Me.SetDataGrid.Size = New System.Drawing.Size(636, 403)
        Me.SetDataGrid.TabIndex = 0
        '
        'SetCloseButton
        '
        Me.SetCloseButton.Location = New System.Drawing.Point(208, 439)
        Me.SetCloseButton.Name = "btnClose"
        Me.SetCloseButton.Size = New System.Drawing.Size(75, 29)
        Me.SetCloseButton.TabIndex = 1
        Me.SetCloseButton.Text = "Close"
        Me.SetCloseButton.UseVisualStyleBackColor = True
        '
        'frmRadioSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 494)
        Me.Controls.Add(Me.SetCloseButton)
        Me.Controls.Add(Me.SetDataGrid)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRadioSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio summary"
        CType(Me.SetDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SetDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents SetCloseButton As System.Windows.Forms.Button
End Class
