<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintRadioTypeSelection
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
        Me.DgRadioType = New System.Windows.Forms.DataGridView
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        CType(Me.DgRadioType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgRadioType
        '
        Me.DgRadioType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgRadioType.Location = New System.Drawing.Point(22, 12)
        Me.DgRadioType.Name = "dgRadioType"
        Me.DgRadioType.RowTemplate.Height = 24
        Me.DgRadioType.Size = New System.Drawing.Size(458, 357)
        Me.DgRadioType.TabIndex = 0
        '
        'btnPrint
        '
        Me.BtnPrint.Location = New System.Drawing.Point(137, 397)
        Me.BtnPrint.Name = "btnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(101, 29)
        Me.BtnPrint.TabIndex = 1
        Me.BtnPrint.Text = "Print Report"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(265, 397)
        Me.BtnCancel.Name = "btnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(101, 29)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'frmPrintRadioTypeSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 449)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.DgRadioType)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintRadioTypeSelection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Radio Type Selection"
        CType(Me.DgRadioType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgRadioType As System.Windows.Forms.DataGridView
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
