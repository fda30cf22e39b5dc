''' <summary>
''' Lays out the library's plain forms: one labelled control a row, the buttons below them.
''' </summary>
Friend Module FormLayout
    ''' <summary>
    ''' Controls.Count \ 2 counts the rows already placed, since each row is one label and its
    ''' control. With four controls already added, this row's top is 12 + 28*2 = 68.
    ''' </summary>
    Friend Sub AddRow(ByVal aForm As Form, ByVal aLabel As String, ByVal aControl As Control)
        Dim wTop As Integer = 12 + 28 * (aForm.Controls.Count \ 2)
        aForm.Controls.Add(New Label With {.Text = aLabel, .Left = 12, .Top = wTop + 3, .Width = 130})
        aControl.SetBounds(145, wTop, 220, 20)
        aForm.Controls.Add(aControl)
    End Sub

    ''' <summary>
    ''' Call this after the last AddRow, because it counts controls in the same way. Five rows give
    ''' ten controls, so the buttons sit at 20 + 28*5 = 160 and the client area is 200 high.
    ''' </summary>
    Friend Sub AddButtons(ByVal aForm As Form, ByVal aOk As Button, ByVal aCancel As Button)
        Dim wTop As Integer = 20 + 28 * (aForm.Controls.Count \ 2)
        aOk.SetBounds(145, wTop, 100, 25)
        aCancel.SetBounds(265, wTop, 100, 25)
        aForm.Controls.AddRange(New Control() {aOk, aCancel})
        aForm.AcceptButton = aOk
        aForm.CancelButton = aCancel
        aForm.ClientSize = New Size(380, wTop + 40)
        aForm.FormBorderStyle = FormBorderStyle.FixedDialog
        aForm.StartPosition = FormStartPosition.CenterScreen
    End Sub
End Module
