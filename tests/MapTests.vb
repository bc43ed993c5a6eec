''' <summary>
''' Checks what Form1 places on PictureBox2, namely the station mark and station-name labels, both
''' dragged with mouse events. Also checks panning, where dragging on the line layer scrolls Panel1.
''' </summary>
Public Class MapTests

    <Fact>
    Sub StationMark_PutsADraggableMarkAt10_10()
        Run(Sub(f)
                f.RibbonButton9.PerformClick()
                Dim mark = f.PictureBox2.Controls.OfType(Of PictureBox).Single(Function(p) p.Name = "Station")
                Assert.Equal(New Point(10, 10), mark.Location)
                Assert.NotNull(mark.Image)
                ' A drag keeps the grab offset: pressed at (3,4) and moved to (8,14), the mark
                ' shifts by (5,10), from (10,10) to (15,20).
                Mouse(mark, "OnMouseDown", MouseButtons.Left, 3, 4)
                Mouse(mark, "OnMouseMove", MouseButtons.Left, 8, 14)
                Assert.Equal(New Point(15, 20), mark.Location)
            End Sub)
    End Sub

    <Fact>
    Sub StationName_Dialog1sTextAt18PointBold_DraggableAndItsMenuTellsHowToDelete()
        Run(Sub(f)
                f.RibbonButton10.PerformClick()
                Dim d = 線の描画.My.MyProject.Forms.Dialog1
                Assert.True(d.Visible)
                d.TextBox1.Text = "東京"
                ' Any installed font will do, since only the size and boldness are checked.
                d.ComboBox1.Text = d.ComboBox1.Items(0)
                Press(d, "OK")
                Dim name = f.PictureBox2.Controls.OfType(Of Label).Single
                Assert.Equal("東京", name.Text)
                Assert.Equal(New Point(10, 10), name.Location)
                Assert.Equal(18, name.Font.Size)
                Assert.True(name.Font.Bold)
                Mouse(name, "OnMouseDown", MouseButtons.Left, 3, 4)
                Mouse(name, "OnMouseMove", MouseButtons.Left, 8, 14)
                Assert.Equal(New Point(15, 20), name.Location)
                Assert.Same(f.ContextMenuStrip3, name.ContextMenuStrip)
                Dim message = Answer("MessageBoxForm", Sub(m) m.Close())
                ' The delete item in the label's context menu is expected to show this message.
                f.駅名の削除ToolStripMenuItem.PerformClick()
                Assert.Equal("画面外に放り出してください", message.Single)
            End Sub)
    End Sub

    <Fact>
    Sub StationName_WithNoText_AsksForTextAndAddsNothing()
        Run(Sub(f)
                f.RibbonButton10.PerformClick()
                Dim message = Answer("MessageBoxForm", Sub(m) m.Close())
                ' Pressing OK with TextBox1 empty must warn and add no label.
                Press(線の描画.My.MyProject.Forms.Dialog1, "OK")
                Assert.Equal("文字を入力してください", message.Single)
                Assert.Empty(f.PictureBox2.Controls.OfType(Of Label))
            End Sub)
    End Sub

    <Fact>
    Sub Pan_DraggingOnTheLayerScrollsThePanel()
        Run(Sub(f)
                ' A 3000×2000 image makes Panel1 scrollable, and Pump lets it lay out before the
                ' drag.
                f.PictureBox2.Image = New Bitmap(3000, 2000)
                Pump()
                Mouse(f.ExPictureBox1, "OnMouseDown", MouseButtons.Left, 400, 300)
                ' Moving the pointer 50 left and 40 up scrolls the content by that much, and
                ' AutoScrollPosition reports the scroll as negatives, giving (-50,-40).
                Mouse(f.ExPictureBox1, "OnMouseMove", MouseButtons.Left, 350, 260)
                Mouse(f.ExPictureBox1, "OnMouseUp", MouseButtons.Left, 350, 260)
                Assert.Equal(New Point(-50, -40), f.Panel1.AutoScrollPosition)
                ' A second drag adds to the current scroll: a further (30,20) gives (-80,-60), and
                ' no MouseUp is needed for it to apply.
                Mouse(f.ExPictureBox1, "OnMouseDown", MouseButtons.Left, 400, 300)
                Mouse(f.ExPictureBox1, "OnMouseMove", MouseButtons.Left, 370, 280)
                Assert.Equal(New Point(-80, -60), f.Panel1.AutoScrollPosition)
            End Sub)
    End Sub
End Class
