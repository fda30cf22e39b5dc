<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddRadio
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRadioNbr = New System.Windows.Forms.Label
        Me.lblRadioType = New System.Windows.Forms.Label
        Me.txtRadioCache = New System.Windows.Forms.TextBox
        Me.txtRadioNbr = New System.Windows.Forms.TextBox
        Me.cmbRadioType = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Radio Cache#"
        '
        'lblRadioNbr
        '
        Me.lblRadioNbr.AutoSize = True
        Me.lblRadioNbr.Location = New System.Drawing.Point(12, 38)
        Me.lblRadioNbr.Name = "lblRadioNbr"
        Me.lblRadioNbr.Size = New System.Drawing.Size(103, 17)
        Me.lblRadioNbr.TabIndex = 1
        Me.lblRadioNbr.Text = "Motorola Radio#"
        '
        'lblRadioType
        '
        Me.lblRadioType.AutoSize = True
        Me.lblRadioType.Location = New System.Drawing.Point(12, 72)
        Me.lblRadioType.Name = "lblRadioType"
        Me.lblRadioType.Size = New System.Drawing.Size(85, 17)
        Me.lblRadioType.TabIndex = 2
        Me.lblRadioType.Text = "Radio model"
        '
        'txtRadioCache
        '
        Me.txtRadioCache.Location = New System.Drawing.Point(121, 6)
        Me.txtRadioCache.MaxLength = 6
        Me.txtRadioCache.Name = "txtRadioCache"
        Me.txtRadioCache.Size = New System.Drawing.Size(56, 22)
        Me.txtRadioCache.TabIndex = 3
        '
        'txtRadioNbr
        '
        Me.txtRadioNbr.Location = New System.Drawing.Point(121, 38)
        Me.txtRadioNbr.MaxLength = 3
        Me.txtRadioNbr.Name = "txtRadioNbr"
        Me.txtRadioNbr.Size = New System.Drawing.Size(56, 22)
        Me.txtRadioNbr.TabIndex = 4
        '
        'cmbRadioType
        '
        Me.cmbRadioType.FormattingEnabled = True
        Me.cmbRadioType.Location = New System.Drawing.Point(121, 72)
        Me.cmbRadioType.Name = "cmbRadioType"
        Me.cmbRadioType.Size = New System.Drawing.Size(188, 24)
        Me.cmbRadioType.TabIndex = 5
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(183, 9)
        Me.label4.Name = "Label4"
        Me.label4.Size = New System.Drawing.Size(201, 17)
        Me.label4.TabIndex = 6
        Me.label4.Text = "Radio Cache# MUST be unique"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(66, 113)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(111, 28)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "ADD"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(198, 113)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 28)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'txtDesc
        '
        Me.txtDesc.BackColor = System.Drawing.Color.Blue
        Me.txtDesc.ForeColor = System.Drawing.Color.Yellow
        Me.txtDesc.Location = New System.Drawing.Point(15, 172)
        Me.txtDesc.Multiline = True
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(350, 44)
        Me.txtDesc.TabIndex = 9
        Me.txtDesc.Text = "Radio cache# is first 6 characters of Prinelin Radio #"
        '
        'frmAddRadio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 244)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.cmbRadioType)
        Me.Controls.Add(Me.txtRadioNbr)
        Me.Controls.Add(Me.txtRadioCache)
        Me.Controls.Add(Me.lblRadioType)
        Me.Controls.Add(Me.lblRadioNbr)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddRadio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Edit/View Radio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRadioNbr As System.Windows.Forms.Label
    Friend WithEvents lblRadioType As System.Windows.Forms.Label
    Friend WithEvents txtRadioCache As System.Windows.Forms.TextBox
    Friend WithEvents txtRadioNbr As System.Windows.Forms.TextBox
    Friend WithEvents cmbRadioType As System.Windows.Forms.ComboBox
    Friend WithEvents label4 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
End Class
