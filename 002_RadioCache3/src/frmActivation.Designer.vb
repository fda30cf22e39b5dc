<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivation))
        Me.ActivationHintLabel = New System.Windows.Forms.Label()
        Me.ActivationCodeBox = New System.Windows.Forms.TextBox()
        Me.ComputerCodeLabel = New System.Windows.Forms.Label()
        Me.ComputerCodeBox = New System.Windows.Forms.TextBox()
        Me.InstallDateLabel = New System.Windows.Forms.Label()
        Me.InstallDateBox = New System.Windows.Forms.TextBox()
        Me.FreeTextBox = New System.Windows.Forms.TextBox()
        Me.ActivateButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.CopyButton = New System.Windows.Forms.Button()
        Me.ActivatedBox = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'ActivationHintLabel
        '
        Me.ActivationHintLabel.AutoSize = True
        Me.ActivationHintLabel.Location = New System.Drawing.Point(16, 284)
        Me.ActivationHintLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ActivationHintLabel.Name = "Label6"
        Me.ActivationHintLabel.Size = New System.Drawing.Size(82, 13)
        Me.ActivationHintLabel.TabIndex = 18
        Me.ActivationHintLabel.Text = "Activation Code"
        '
        'ActivationCodeBox
        '
        Me.ActivationCodeBox.Location = New System.Drawing.Point(18, 303)
        Me.ActivationCodeBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ActivationCodeBox.Name = "txtActivationCode"
        Me.ActivationCodeBox.Size = New System.Drawing.Size(281, 20)
        Me.ActivationCodeBox.TabIndex = 0
        '
        'ComputerCodeLabel
        '
        Me.ComputerCodeLabel.AutoSize = True
        Me.ComputerCodeLabel.Location = New System.Drawing.Point(16, 140)
        Me.ComputerCodeLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.ComputerCodeLabel.Name = "Label5"
        Me.ComputerCodeLabel.Size = New System.Drawing.Size(80, 13)
        Me.ComputerCodeLabel.TabIndex = 16
        Me.ComputerCodeLabel.Text = "Computer Code"
        '
        'ComputerCodeBox
        '
        Me.ComputerCodeBox.Location = New System.Drawing.Point(18, 158)
        Me.ComputerCodeBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ComputerCodeBox.Name = "txtComputerCode"
        Me.ComputerCodeBox.ReadOnly = True
        Me.ComputerCodeBox.Size = New System.Drawing.Size(162, 20)
        Me.ComputerCodeBox.TabIndex = 15
        '
        'InstallDateLabel
        '
        Me.InstallDateLabel.AutoSize = True
        Me.InstallDateLabel.Location = New System.Drawing.Point(16, 54)
        Me.InstallDateLabel.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.InstallDateLabel.Name = "Label4"
        Me.InstallDateLabel.Size = New System.Drawing.Size(72, 13)
        Me.InstallDateLabel.TabIndex = 14
        Me.InstallDateLabel.Text = "Install Date"
        '
        'InstallDateBox
        '
        Me.InstallDateBox.Location = New System.Drawing.Point(18, 72)
        Me.InstallDateBox.Margin = New System.Windows.Forms.Padding(2)
        Me.InstallDateBox.Name = "txtInstallDate"
        Me.InstallDateBox.ReadOnly = True
        Me.InstallDateBox.Size = New System.Drawing.Size(162, 20)
        Me.InstallDateBox.TabIndex = 13
        Me.InstallDateBox.Text = "Income"
        '
        'FreeTextBox
        '
        Me.FreeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FreeTextBox.Location = New System.Drawing.Point(212, 70)
        Me.FreeTextBox.Margin = New System.Windows.Forms.Padding(2)
        Me.FreeTextBox.Multiline = True
        Me.FreeTextBox.Name = "txtFreeTxt"
        Me.FreeTextBox.ReadOnly = True
        Me.FreeTextBox.Size = New System.Drawing.Size(406, 189)
        Me.FreeTextBox.TabIndex = 19
        Me.FreeTextBox.Text = resources.GetString("txtFreeTxt.Text")
        '
        'ActivateButton
        '
        Me.ActivateButton.Location = New System.Drawing.Point(18, 330)
        Me.ActivateButton.Margin = New System.Windows.Forms.Padding(2)
        Me.ActivateButton.Name = "btnActivate"
        Me.ActivateButton.Size = New System.Drawing.Size(56, 24)
        Me.ActivateButton.TabIndex = 1
        Me.ActivateButton.Text = "Submit"
        Me.ActivateButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(92, 330)
        Me.CloseButton.Margin = New System.Windows.Forms.Padding(2)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(56, 24)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Cancel"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'CopyButton
        '
        Me.CopyButton.Location = New System.Drawing.Point(18, 180)
        Me.CopyButton.Margin = New System.Windows.Forms.Padding(2)
        Me.CopyButton.Name = "btnCopy"
        Me.CopyButton.Size = New System.Drawing.Size(130, 24)
        Me.CopyButton.TabIndex = 3
        Me.CopyButton.Text = "Copy Computer Code"
        Me.CopyButton.UseVisualStyleBackColor = True
        '
        'ActivatedBox
        '
        Me.ActivatedBox.BackColor = System.Drawing.Color.Blue
        Me.ActivatedBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActivatedBox.ForeColor = System.Drawing.Color.Yellow
        Me.ActivatedBox.Location = New System.Drawing.Point(18, 10)
        Me.ActivatedBox.Margin = New System.Windows.Forms.Padding(2)
        Me.ActivatedBox.Name = "txtActivated"
        Me.ActivatedBox.ReadOnly = True
        Me.ActivatedBox.Size = New System.Drawing.Size(412, 29)
        Me.ActivatedBox.TabIndex = 24
        Me.ActivatedBox.Text = "Station Is Activated"
        Me.ActivatedBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ActivatedBox.Visible = False
        '
        'frmActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.ActivatedBox)
        Me.Controls.Add(Me.InstallDateLabel)
        Me.Controls.Add(Me.ComputerCodeLabel)
        Me.Controls.Add(Me.ActivationHintLabel)
        Me.Controls.Add(Me.FreeTextBox)
        Me.Controls.Add(Me.ActivateButton)
        Me.Controls.Add(Me.ActivationCodeBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ComputerCodeBox)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.InstallDateBox)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation Screen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ActivationHintLabel As System.Windows.Forms.Label
    Friend WithEvents ActivationCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents ComputerCodeLabel As System.Windows.Forms.Label
    Friend WithEvents ComputerCodeBox As System.Windows.Forms.TextBox
    Friend WithEvents InstallDateLabel As System.Windows.Forms.Label
    Friend WithEvents InstallDateBox As System.Windows.Forms.TextBox
    Friend WithEvents FreeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActivateButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents CopyButton As System.Windows.Forms.Button
    Friend WithEvents ActivatedBox As System.Windows.Forms.TextBox
End Class
