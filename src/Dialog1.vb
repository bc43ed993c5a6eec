''' <summary>
''' Lists every installed font family in the combo box and preselects the dialog's own font; OK
''' calls Form1.駅名追加 before closing, and Cancel only closes.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        For Each f As FontFamily In FontFamily.Families
            ComboBox1.Items.Add(f.Name)
        Next
        ComboBox1.Text = Font.Name
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Form1.駅名追加()
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub
End Class
