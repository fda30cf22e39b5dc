<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchaseReminder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CountdownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WarningLabel = New System.Windows.Forms.Label
        Me.txtMsg1 = New System.Windows.Forms.TextBox
        Me.txtMsg2 = New System.Windows.Forms.TextBox
        Me.OkButton = New System.Windows.Forms.Button
        Me.CounterBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'CountdownTimer
        '
        Me.CountdownTimer.Interval = 1000
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(57, 36)
        Me.WarningLabel.Name = "Label3"
        Me.WarningLabel.Size = New System.Drawing.Size(14, 20)
        Me.WarningLabel.TabIndex = 2
        Me.WarningLabel.Text = "0"
        '
        'txtMsg1
        '
        Me.txtMsg1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg1.Location = New System.Drawing.Point(61, 83)
        Me.txtMsg1.Multiline = True
        Me.txtMsg1.Name = "txtMsg1"
        Me.txtMsg1.ReadOnly = True
        Me.txtMsg1.Size = New System.Drawing.Size(818, 113)
        Me.txtMsg1.TabIndex = 3
        Me.txtMsg1.Text = "1"
        '
        'txtMsg2
        '
        Me.txtMsg2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg2.Location = New System.Drawing.Point(61, 202)
        Me.txtMsg2.Multiline = True
        Me.txtMsg2.Name = "txtMsg2"
        Me.txtMsg2.ReadOnly = True
        Me.txtMsg2.Size = New System.Drawing.Size(818, 113)
        Me.txtMsg2.TabIndex = 4
        Me.txtMsg2.Text = "1"
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(393, 337)
        Me.OkButton.Name = "btnOK"
        Me.OkButton.Size = New System.Drawing.Size(75, 29)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "OK"
        Me.OkButton.UseVisualStyleBackColor = True
        Me.OkButton.Visible = False
        '
        'CounterBox
        '
        Me.CounterBox.Location = New System.Drawing.Point(912, 369)
        Me.CounterBox.Name = "TextBox1"
        Me.CounterBox.ReadOnly = True
        Me.CounterBox.Size = New System.Drawing.Size(10, 20)
        Me.CounterBox.TabIndex = 1
        '
        'frmPurchaseReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 401)
        Me.ControlBox = False
        Me.Controls.Add(Me.CounterBox)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.txtMsg2)
        Me.Controls.Add(Me.txtMsg1)
        Me.Controls.Add(Me.WarningLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPurchaseReminder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents txtMsg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMsg2 As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CounterBox As System.Windows.Forms.TextBox
End Class
