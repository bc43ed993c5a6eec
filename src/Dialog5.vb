''' <summary>
''' Accepts a file dropped onto the dialog and makes it Form1's background image, giving the line
''' layer the same size; Cancel closes without changing anything.
''' </summary>
Public Class Dialog5

    Private Sub Dialog5_DragEnter(sender As Object, e As DragEventArgs) Handles MyBase.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>The dropped image file becomes the background, as with 画像を開く.</summary>
    Private Sub Dialog5_DragDrop(sender As Object, e As DragEventArgs) Handles MyBase.DragDrop
        ' Only the first dropped path is used. PictureBox2 loads from ImageLocation in the
        ' background, which is why the tests wait for LoadCompleted before checking it.
        Dim files As String() = e.Data.GetData(DataFormats.FileDrop)
        Form1.PictureBox2.ImageLocation = files(0)
        Form1.ExPictureBox1.Size = Form1.PictureBox2.Size
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
