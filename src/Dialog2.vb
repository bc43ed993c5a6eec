''' <summary>
''' On OK, sets the OK result and calls Form1.太さの変更 before closing, and LineTests shows that
''' NumericUpDown1 supplies the width; Cancel only closes.
''' </summary>
Public Class Dialog2

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Form1.太さの変更()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
