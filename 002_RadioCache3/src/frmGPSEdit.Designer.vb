<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGPSEdit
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
        Me.NameLabel = New System.Windows.Forms.Label
        Me.LatDegLabel = New System.Windows.Forms.Label
        Me.LongDegLabel = New System.Windows.Forms.Label
        Me.RadioKitLabel = New System.Windows.Forms.Label
        Me.IdLabel = New System.Windows.Forms.Label
        Me.CommentsLabel = New System.Windows.Forms.Label
        Me.IdTextBox = New System.Windows.Forms.TextBox
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.LatDegTextBox = New System.Windows.Forms.TextBox
        Me.LongDegTextBox = New System.Windows.Forms.TextBox
        Me.RadioKitTextBox = New System.Windows.Forms.TextBox
        Me.CommentsTextBox = New System.Windows.Forms.TextBox
        Me.NotesTextBox = New System.Windows.Forms.TextBox
        Me.NotesLabel = New System.Windows.Forms.Label
        Me.NotesDetailLabel = New System.Windows.Forms.Label
        Me.CreateButton = New System.Windows.Forms.Button
        Me.SaveButton = New System.Windows.Forms.Button
        Me.DeleteButton = New System.Windows.Forms.Button
        Me.CloseButton = New System.Windows.Forms.Button
        Me.BatteryChangeDateTextBox = New System.Windows.Forms.TextBox
        Me.BatteryChangeDateLabel = New System.Windows.Forms.Label
        Me.DaysTextBox = New System.Windows.Forms.TextBox
        Me.DaysLabel = New System.Windows.Forms.Label
        Me.LatMinLabel = New System.Windows.Forms.Label
        Me.LatMinTextBox = New System.Windows.Forms.TextBox
        Me.LongMinTextBox = New System.Windows.Forms.TextBox
        Me.LongMinLabel = New System.Windows.Forms.Label
        Me.DetailsTextBox = New System.Windows.Forms.TextBox
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'NameLabel
        '
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(12, 49)
        Me.NameLabel.Name = "Label1"
        Me.NameLabel.Size = New System.Drawing.Size(49, 17)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "Name:"
        '
        'LatDegLabel
        '
        Me.LatDegLabel.AutoSize = True
        Me.LatDegLabel.Location = New System.Drawing.Point(12, 77)
        Me.LatDegLabel.Name = "Label2"
        Me.LatDegLabel.Size = New System.Drawing.Size(63, 17)
        Me.LatDegLabel.TabIndex = 1
        Me.LatDegLabel.Text = "Latitude:"
        '
        'LongDegLabel
        '
        Me.LongDegLabel.AutoSize = True
        Me.LongDegLabel.Location = New System.Drawing.Point(12, 133)
        Me.LongDegLabel.Name = "Label3"
        Me.LongDegLabel.Size = New System.Drawing.Size(75, 17)
        Me.LongDegLabel.TabIndex = 2
        Me.LongDegLabel.Text = "Longitude:"
        '
        'RadioKitLabel
        '
        Me.RadioKitLabel.AutoSize = True
        Me.RadioKitLabel.Location = New System.Drawing.Point(12, 195)
        Me.RadioKitLabel.Name = "Label4"
        Me.RadioKitLabel.Size = New System.Drawing.Size(55, 17)
        Me.RadioKitLabel.TabIndex = 3
        Me.RadioKitLabel.Text = "GPSKit:"
        '
        'IdLabel
        '
        Me.IdLabel.AutoSize = True
        Me.IdLabel.Location = New System.Drawing.Point(12, 290)
        Me.IdLabel.Name = "Label5"
        Me.IdLabel.Size = New System.Drawing.Size(78, 17)
        Me.IdLabel.TabIndex = 4
        Me.IdLabel.Text = "Comments:"
        '
        'CommentsLabel
        '
        Me.CommentsLabel.AutoSize = True
        Me.CommentsLabel.Location = New System.Drawing.Point(12, 21)
        Me.CommentsLabel.Name = "Label6"
        Me.CommentsLabel.Size = New System.Drawing.Size(25, 17)
        Me.CommentsLabel.TabIndex = 5
        Me.CommentsLabel.Text = "ID:"
        '
        'IdTextBox
        '
        Me.IdTextBox.Location = New System.Drawing.Point(93, 18)
        Me.IdTextBox.Name = "txtID"
        Me.IdTextBox.ReadOnly = True
        Me.IdTextBox.Size = New System.Drawing.Size(51, 22)
        Me.IdTextBox.TabIndex = 13
        '
        'NameTextBox
        '
        Me.NameTextBox.Location = New System.Drawing.Point(93, 46)
        Me.NameTextBox.Name = "txtName"
        Me.NameTextBox.Size = New System.Drawing.Size(422, 22)
        Me.NameTextBox.TabIndex = 0
        '
        'LatDegTextBox
        '
        Me.LatDegTextBox.Location = New System.Drawing.Point(93, 74)
        Me.LatDegTextBox.Name = "txtLatDeg"
        Me.LatDegTextBox.Size = New System.Drawing.Size(100, 22)
        Me.LatDegTextBox.TabIndex = 1
        '
        'LongDegTextBox
        '
        Me.LongDegTextBox.Location = New System.Drawing.Point(93, 130)
        Me.LongDegTextBox.Name = "txtLongDeg"
        Me.LongDegTextBox.Size = New System.Drawing.Size(100, 22)
        Me.LongDegTextBox.TabIndex = 3
        '
        'RadioKitTextBox
        '
        Me.RadioKitTextBox.Location = New System.Drawing.Point(93, 192)
        Me.RadioKitTextBox.Name = "txtRadioKit"
        Me.RadioKitTextBox.Size = New System.Drawing.Size(100, 22)
        Me.RadioKitTextBox.TabIndex = 5
        '
        'CommentsTextBox
        '
        Me.CommentsTextBox.Location = New System.Drawing.Point(93, 290)
        Me.CommentsTextBox.Multiline = True
        Me.CommentsTextBox.Name = "txtComments"
        Me.CommentsTextBox.Size = New System.Drawing.Size(406, 42)
        Me.CommentsTextBox.TabIndex = 8
        '
        'NotesTextBox
        '
        Me.NotesTextBox.BackColor = System.Drawing.Color.Blue
        Me.NotesTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesTextBox.ForeColor = System.Drawing.Color.Yellow
        Me.NotesTextBox.Location = New System.Drawing.Point(244, 77)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "TextBox7"
        Me.NotesTextBox.Size = New System.Drawing.Size(431, 57)
        Me.NotesTextBox.TabIndex = 13
        Me.NotesTextBox.Text = "Longitude is negative. So spot on equator is 90 degrees west with latitude of 0. " & _
            "You might have accidently entered -90 for the latitude by mistake instead of lo" & _
            "ngitude."
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSize = True
        Me.NotesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesLabel.Location = New System.Drawing.Point(199, 74)
        Me.NotesLabel.Name = "Label7"
        Me.NotesLabel.Size = New System.Drawing.Size(21, 20)
        Me.NotesLabel.TabIndex = 14
        Me.NotesLabel.Text = "N"
        '
        'NotesDetailLabel
        '
        Me.NotesDetailLabel.AutoSize = True
        Me.NotesDetailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NotesDetailLabel.Location = New System.Drawing.Point(199, 130)
        Me.NotesDetailLabel.Name = "Label8"
        Me.NotesDetailLabel.Size = New System.Drawing.Size(25, 20)
        Me.NotesDetailLabel.TabIndex = 15
        Me.NotesDetailLabel.Text = "W"
        '
        'CreateButton
        '
        Me.CreateButton.Location = New System.Drawing.Point(93, 375)
        Me.CreateButton.Name = "btnCreate"
        Me.CreateButton.Size = New System.Drawing.Size(75, 26)
        Me.CreateButton.TabIndex = 9
        Me.CreateButton.Text = "Create"
        Me.CreateButton.UseVisualStyleBackColor = True
        Me.CreateButton.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(174, 375)
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(75, 26)
        Me.SaveButton.TabIndex = 10
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        Me.SaveButton.Visible = False
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(255, 375)
        Me.DeleteButton.Name = "btnDelete"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 26)
        Me.DeleteButton.TabIndex = 11
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.UseVisualStyleBackColor = True
        Me.DeleteButton.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(336, 375)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(107, 26)
        Me.CloseButton.TabIndex = 12
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'BatteryChangeDateTextBox
        '
        Me.BatteryChangeDateTextBox.Location = New System.Drawing.Point(191, 218)
        Me.BatteryChangeDateTextBox.Name = "txtDateBattChg"
        Me.BatteryChangeDateTextBox.Size = New System.Drawing.Size(74, 22)
        Me.BatteryChangeDateTextBox.TabIndex = 6
        '
        'BatteryChangeDateLabel
        '
        Me.BatteryChangeDateLabel.AutoSize = True
        Me.BatteryChangeDateLabel.Location = New System.Drawing.Point(12, 223)
        Me.BatteryChangeDateLabel.Name = "Label9"
        Me.BatteryChangeDateLabel.Size = New System.Drawing.Size(151, 17)
        Me.BatteryChangeDateLabel.TabIndex = 16
        Me.BatteryChangeDateLabel.Text = "Date last battery change:"
        '
        'DaysTextBox
        '
        Me.DaysTextBox.Location = New System.Drawing.Point(191, 248)
        Me.DaysTextBox.Name = "txtNbrDays"
        Me.DaysTextBox.Size = New System.Drawing.Size(40, 22)
        Me.DaysTextBox.TabIndex = 7
        '
        'DaysLabel
        '
        Me.DaysLabel.AutoSize = True
        Me.DaysLabel.Location = New System.Drawing.Point(12, 251)
        Me.DaysLabel.Name = "Label10"
        Me.DaysLabel.Size = New System.Drawing.Size(177, 17)
        Me.DaysLabel.TabIndex = 18
        Me.DaysLabel.Text = "Estimated # days remaining"
        '
        'LatMinLabel
        '
        Me.LatMinLabel.AutoSize = True
        Me.LatMinLabel.Location = New System.Drawing.Point(12, 105)
        Me.LatMinLabel.Name = "Label12"
        Me.LatMinLabel.Size = New System.Drawing.Size(59, 17)
        Me.LatMinLabel.TabIndex = 20
        Me.LatMinLabel.Text = "Latitude:"
        '
        'LatMinTextBox
        '
        Me.LatMinTextBox.Location = New System.Drawing.Point(93, 102)
        Me.LatMinTextBox.Name = "txtLatMin"
        Me.LatMinTextBox.Size = New System.Drawing.Size(100, 22)
        Me.LatMinTextBox.TabIndex = 2
        '
        'LongMinTextBox
        '
        Me.LongMinTextBox.Location = New System.Drawing.Point(93, 158)
        Me.LongMinTextBox.Name = "txtLongMin"
        Me.LongMinTextBox.Size = New System.Drawing.Size(100, 22)
        Me.LongMinTextBox.TabIndex = 4
        '
        'LongMinLabel
        '
        Me.LongMinLabel.AutoSize = True
        Me.LongMinLabel.Location = New System.Drawing.Point(12, 161)
        Me.LongMinLabel.Name = "Label11"
        Me.LongMinLabel.Size = New System.Drawing.Size(71, 17)
        Me.LongMinLabel.TabIndex = 22
        Me.LongMinLabel.Text = "Longitude:"
        '
        'DetailsTextBox
        '
        Me.DetailsTextBox.BackColor = System.Drawing.Color.Blue
        Me.DetailsTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailsTextBox.ForeColor = System.Drawing.Color.Yellow
        Me.DetailsTextBox.Location = New System.Drawing.Point(244, 140)
        Me.DetailsTextBox.Multiline = True
        Me.DetailsTextBox.Name = "TextBox3"
        Me.DetailsTextBox.Size = New System.Drawing.Size(431, 57)
        Me.DetailsTextBox.TabIndex = 24
        Me.DetailsTextBox.Text = "Minutes is combination of whole minutes and fractional minutes represented in deci" & _
            "mal form."
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.Location = New System.Drawing.Point(271, 218)
        Me.StatusLabel.Name = "Label13"
        Me.StatusLabel.Size = New System.Drawing.Size(104, 17)
        Me.StatusLabel.TabIndex = 25
        Me.StatusLabel.Tag = ""
        Me.StatusLabel.Text = "(MM/DD/YYYY)"
        '
        'frmGPSEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 437)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.DetailsTextBox)
        Me.Controls.Add(Me.LatMinLabel)
        Me.Controls.Add(Me.LongMinLabel)
        Me.Controls.Add(Me.DaysLabel)
        Me.Controls.Add(Me.LongMinTextBox)
        Me.Controls.Add(Me.BatteryChangeDateLabel)
        Me.Controls.Add(Me.LatMinTextBox)
        Me.Controls.Add(Me.NotesDetailLabel)
        Me.Controls.Add(Me.DaysTextBox)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.BatteryChangeDateTextBox)
        Me.Controls.Add(Me.NotesTextBox)
        Me.Controls.Add(Me.NotesLabel)
        Me.Controls.Add(Me.CommentsTextBox)
        Me.Controls.Add(Me.RadioKitTextBox)
        Me.Controls.Add(Me.LongDegTextBox)
        Me.Controls.Add(Me.LatDegTextBox)
        Me.Controls.Add(Me.NameTextBox)
        Me.Controls.Add(Me.IdTextBox)
        Me.Controls.Add(Me.CommentsLabel)
        Me.Controls.Add(Me.IdLabel)
        Me.Controls.Add(Me.RadioKitLabel)
        Me.Controls.Add(Me.LongDegLabel)
        Me.Controls.Add(Me.LatDegLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Name = "frmGPSEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit GPS Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents LatDegLabel As System.Windows.Forms.Label
    Friend WithEvents LongDegLabel As System.Windows.Forms.Label
    Friend WithEvents RadioKitLabel As System.Windows.Forms.Label
    Friend WithEvents IdLabel As System.Windows.Forms.Label
    Friend WithEvents CommentsLabel As System.Windows.Forms.Label
    Friend WithEvents IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LatDegTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LongDegTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RadioKitTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CommentsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents NotesDetailLabel As System.Windows.Forms.Label
    Friend WithEvents CreateButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents BatteryChangeDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BatteryChangeDateLabel As System.Windows.Forms.Label
    Friend WithEvents DaysTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DaysLabel As System.Windows.Forms.Label
    Friend WithEvents LatMinLabel As System.Windows.Forms.Label
    Friend WithEvents LatMinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LongMinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LongMinLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
End Class
