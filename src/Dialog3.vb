''' <summary>
''' Mirrors the DM and Test settings, which are stored as the strings "T" and "F", in two check
''' boxes. Loading reads them, OK writes them back, and Cancel leaves them untouched.
''' </summary>
Public Class Dialog3

    Private Sub Dialog3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any value other than "T" leaves the box unchecked.
        CheckBox1.Checked = My.Settings.DM = "T"
        CheckBox2.Checked = My.Settings.Test = "T"
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        My.Settings.DM = If(CheckBox1.Checked, "T", "F")
        My.Settings.Test = If(CheckBox2.Checked, "T", "F")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
