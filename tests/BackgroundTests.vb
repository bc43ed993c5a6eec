Imports System.IO

Public Class BackgroundTests

    ''' <summary>
    ''' Writes a white PNG of the given size to the temp folder and returns its path. The size is
    ''' part of the name, so different sizes never share a file, but a rerun replaces it.
    ''' </summary>
    Private Shared Function ImageFile(width As Integer, height As Integer) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath, $"bg{width}x{height}.png")
        Using bmp As New Bitmap(width, height), g = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            bmp.Save(path)
        End Using
        Return path
    End Function

    ''' <summary>Waits for PictureBox2 to finish loading its ImageLocation, which it does in the background.</summary>
    Private Shared Sub WaitForBackground(f As 線の描画.Form1, open As Action)
        Dim loaded = False
        ' The handler is attached before open runs, so a load that finishes quickly is still seen.
        AddHandler f.PictureBox2.LoadCompleted, Sub() loaded = True
        open()
        ' Polls up to 50 times at 100 ms each, about five seconds in all, then pumps once more so
        ' messages queued by the load are handled before the caller asserts.
        For i = 1 To 50
            If loaded Then Exit For
            Pump(100)
        Next
        Pump()
    End Sub

    <Fact>
    Sub OpenAnImage_BecomesTheBackgroundAndTheLayerTakesItsSize()
        Run(Sub(f)
                Dim path = ImageFile(400, 300)
                ' The reply is set up before the click, because the click opens a modal file
                ' dialog and returns only once that dialog is answered.
                Answer("DialogForm", Sub(d) ChooseFile(d, path, "Open"))
                WaitForBackground(f, AddressOf f.RibbonButton2.PerformClick)
                Assert.Equal(New Size(400, 300), f.PictureBox2.Image.Size)
                Assert.Equal(f.PictureBox2.Size, f.ExPictureBox1.Size)
            End Sub)
    End Sub

    <Fact>
    Sub DropAnImageOnDialog5_BecomesTheBackground()
        Run(Sub(f)
                Dim path = ImageFile(300, 200)
                Answer("Dialog5", Sub(d)
                                      Dim data As New DataObject(DataFormats.FileDrop, {path})
                                      ' Calls OnDragDrop directly, as if a file had been dropped
                                      ' on the dialog.
                                      Raise(d, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                  End Sub)
                WaitForBackground(f, AddressOf f.RibbonButton23.PerformClick)
                Assert.Equal(New Size(300, 200), f.PictureBox2.Image.Size)
                Assert.Equal(f.PictureBox2.Size, f.ExPictureBox1.Size)
            End Sub)
    End Sub

    <Fact>
    Sub Paste_WithNoImageOnTheClipboard_LeavesTheBackgroundAlone()
        Run(Sub(f)
                ' Putting text on the clipboard leaves no image there, so the paste has nothing to
                ' take.
                Clipboard.SetText("駅")
                f.RibbonButton12.PerformClick()
                Assert.Null(f.PictureBox2.Image)
            End Sub)
    End Sub

    <Fact>
    Sub Copy_PutsTheLineLayerOnTheClipboard()
        Run(Sub(f)
                Clipboard.SetText("駅")
                ' The clipboard holds only text beforehand, so an image found afterwards can come
                ' only from the copy.
                f.RibbonButton13.PerformClick()
                Assert.True(Clipboard.ContainsImage)
            End Sub)
    End Sub

    <Fact>
    Sub Save_WarnsThenWritesTheBackgroundWithTheLineAsPng()
        Run(Sub(f)
                Dim path = IO.Path.Combine(IO.Path.GetTempPath, "路線図.png")
                File.Delete(path)
                ' Setting Image loads the file at once, unlike ImageLocation, so no wait is needed
                ' here.
                f.PictureBox2.Image = Image.FromFile(ImageFile(300, 200))
                ' Redraws the line solid, so the pixel checked below lies on an unbroken stroke.
                f.RibbonButton15.PerformClick()
                Dim warning = Answer("MessageBoxForm", Sub(m) m.Close())
                ' Both answers are queued before RibbonButton3 is clicked. The warning box appears
                ' first and the save dialog after it, and each timer picks out its own form by
                ' class.
                Answer("DialogForm", Sub(d) ChooseFile(d, path, "Save"))
                f.RibbonButton3.PerformClick()
                Assert.StartsWith("駅印と駅名は画像上に保存されません", warning.Single)
                Using saved As New Bitmap(path)
                    Assert.Equal(New Size(300, 200), saved.Size)
                    ' (80,25) lies on the first segment, from (10,10) to (150,40), because y = 10
                    ' + 30 × 70/140 = 25 at x = 80. (250,150) is beyond every point, so it stays
                    ' white.
                    Assert.True(saved.GetPixel(80, 25).GetBrightness < 0.5)
                    Assert.Equal(Color.White.ToArgb, saved.GetPixel(250, 150).ToArgb)
                End Using
            End Sub)
    End Sub

    <Fact>
    Sub Capture_AfterItsMessage_StartsTheCaptureTool_OrSaysWhyNot()
        Run(Sub(f)
                ' The log is removed first, so its presence afterwards can only come from this
                ' click.
                File.Delete("SnippingTool.log")
                Dim message = Answer("MessageBoxForm", Sub(m) m.Close())
                f.RibbonButton4.PerformClick()
                ' Waits up to about five seconds for the started program to write its log.
                For i = 1 To 50
                    If File.Exists("SnippingTool.log") Then Exit For
                    Pump(100)
                Next
                Assert.Equal("外部アプリに移行します", message.Single)
                Assert.True(File.Exists("SnippingTool.log"))
                Dim tool = "/Windows/sysnative/SnippingTool.exe"
                ' With the program moved away, starting it fails after the first message.
                File.Move(tool, tool & ".away")
                Try
                    Dim why As List(Of String) = Nothing
                    ' The second Answer is registered only inside the reply to the first box, so
                    ' it catches the box that follows, not the first one again.
                    Answer("MessageBoxForm", Sub(m)
                                                 why = Answer("MessageBoxForm", Sub(m2) m2.Close())
                                                 m.Close()
                                             End Sub)
                    f.RibbonButton4.PerformClick()
                    Assert.Single(why)
                Finally
                    ' Restored in Finally so that later runs find the program in place.
                    File.Move(tool & ".away", tool)
                End Try
            End Sub)
    End Sub
End Class
