<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIncidentEdit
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
        Me.AddButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Comments = New System.Windows.Forms.TextBox()
        Me.IncidentDate = New System.Windows.Forms.TextBox()
        Me.IncidentName = New System.Windows.Forms.TextBox()
        Me.IncidentId = New System.Windows.Forms.TextBox()
        Me.IncidentLocation = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'AddButton
        '
        Me.AddButton.Location = New System.Drawing.Point(107, 319)
        Me.AddButton.Name = "btnAdd"
        Me.AddButton.Size = New System.Drawing.Size(75, 34)
        Me.AddButton.TabIndex = 3
        Me.AddButton.Text = "Add"
        Me.AddButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(231, 319)
        Me.SaveButton.Name = "btnSave"
        Me.SaveButton.Size = New System.Drawing.Size(75, 34)
        Me.SaveButton.TabIndex = 4
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'DeleteButton
        '
        Me.DeleteButton.Location = New System.Drawing.Point(312, 319)
        Me.DeleteButton.Name = "btnDelete"
        Me.DeleteButton.Size = New System.Drawing.Size(75, 34)
        Me.DeleteButton.TabIndex = 5
        Me.DeleteButton.Text = "Delete"
        Me.DeleteButton.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(445, 319)
        Me.CloseButton.Name = "btnClose"
        Me.CloseButton.Size = New System.Drawing.Size(102, 34)
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Close"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Incident Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Incident Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Comments"
        '
        'Comments
        '
        Me.Comments.Location = New System.Drawing.Point(107, 127)
        Me.Comments.MaxLength = 250
        Me.Comments.Multiline = True
        Me.Comments.Name = "txtComments"
        Me.Comments.Size = New System.Drawing.Size(440, 175)
        Me.Comments.TabIndex = 2
        '
        'IncidentDate
        '
        Me.IncidentDate.Location = New System.Drawing.Point(155, 51)
        Me.IncidentDate.Name = "txtIncidentDate"
        Me.IncidentDate.Size = New System.Drawing.Size(91, 22)
        Me.IncidentDate.TabIndex = 1
        '
        'IncidentName
        '
        Me.IncidentName.Location = New System.Drawing.Point(155, 12)
        Me.IncidentName.MaxLength = 50
        Me.IncidentName.Name = "txtIncidentName"
        Me.IncidentName.Size = New System.Drawing.Size(280, 22)
        Me.IncidentName.TabIndex = 0
        '
        'IncidentId
        '
        Me.IncidentId.Location = New System.Drawing.Point(513, 12)
        Me.IncidentId.Name = "txtIncidentId"
        Me.IncidentId.ReadOnly = True
        Me.IncidentId.Size = New System.Drawing.Size(53, 22)
        Me.IncidentId.TabIndex = 10
        '
        'IncidentLocation
        '
        Me.IncidentLocation.Location = New System.Drawing.Point(155, 89)
        Me.IncidentLocation.MaxLength = 50
        Me.IncidentLocation.Name = "txtIncidentLocation"
        Me.IncidentLocation.Size = New System.Drawing.Size(280, 22)
        Me.IncidentLocation.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Incident Location"
        '
        'frmIncidentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 452)
        Me.Controls.Add(Me.IncidentLocation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.IncidentId)
        Me.Controls.Add(Me.IncidentName)
        Me.Controls.Add(Me.IncidentDate)
        Me.Controls.Add(Me.Comments)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.AddButton)
        Me.Name = "frmIncidentEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Incident Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Comments As System.Windows.Forms.TextBox
    Friend WithEvents IncidentDate As System.Windows.Forms.TextBox
    Friend WithEvents IncidentName As System.Windows.Forms.TextBox
    Friend WithEvents IncidentId As System.Windows.Forms.TextBox
    Friend WithEvents IncidentLocation As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
