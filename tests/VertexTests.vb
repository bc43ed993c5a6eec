''' <summary>
''' Drives 線の描画.Form1 through ribbon buttons, context-menu items and mouse events to check that the
''' line's vertices are shown as Label handles and can be dragged, inserted, deleted, reset and
''' resized. Each test gets a form from Run that starts with the vertices (10,10), (150,40),
''' (80,100) and (100,150), and reads the handles back from the picture box's Label children.
''' </summary>
Public Class VertexTests

    ''' <summary>
    ''' Every Label child of the picture box counts as a handle, in Controls order, and tests index
    ''' the result by vertex number.
    ''' </summary>
    Private Shared Function VertexHandles(f As 線の描画.Form1) As Label()
        Return f.ExPictureBox1.Controls.OfType(Of Label).ToArray
    End Function

    ''' <summary>Right-clicks the layer at (x, y) and chooses 頂点の追加.</summary>
    Private Shared Sub AddVertexAt(f As 線の描画.Form1, x As Integer, y As Integer)
        ' The menu item acts on the point of the right-button press before it, so the press must
        ' come first.
        Mouse(f.ExPictureBox1, "OnMouseDown", MouseButtons.Right, x, y)
        f.ToolStripMenuItem頂点の追加.PerformClick()
    End Sub

    <Fact>
    Sub ShowAndHide_BuildAndRemoveAHandlePerVertex_AndEnableEachOther()
        Run(Sub(f)
                f.RibbonButton5.PerformClick()
                ' Each handle sits 5 pixels up and left of its vertex, which centres the 11-pixel
                ' label: (150,40) gives (145,35).
                Assert.Equal({New Point(5, 5), New Point(145, 35), New Point(75, 95), New Point(95, 145)}, VertexHandles(f).Select(Function(l) l.Location))
                Assert.Equal("頂点数:4", f.ToolStripStatusLabel1.Text)
                Assert.False(f.RibbonButton5.Enabled)
                Assert.True(f.RibbonButton6.Enabled)
                f.RibbonButton6.PerformClick()
                Assert.Empty(VertexHandles(f))
                Assert.True(f.RibbonButton5.Enabled)
                Assert.False(f.RibbonButton6.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub DragAHandle_MovesItsVertexAndRedrawsTheLine()
        Run(Sub(f)
                f.RibbonButton5.PerformClick()
                Dim handle = VertexHandles(f)(3)
                ' Pressing at (5,5) and moving to (205,5) shifts the handle 200 pixels right:
                ' (95,145) becomes (295,145), and the vertex becomes (300,150).
                Mouse(handle, "OnMouseDown", MouseButtons.Left, 5, 5)
                Mouse(handle, "OnMouseMove", MouseButtons.Left, 205, 5)
                Assert.Equal(New Point(295, 145), handle.Location)
                Assert.Equal(New Point(300, 150), f.ExPictureBox1.PointN(3))
                ' The segment from (80,100) to (300,150) passes y≈127.3 at x=200, so a drawn pixel
                ' there shows that the line was redrawn.
                Assert.True(New Bitmap(f.ExPictureBox1.Image).GetPixel(200, 127).A > 0)
                f.RibbonButton6.PerformClick()
                ' Hiding and showing rebuilds the handles from the stored vertices, which shows
                ' that the move was kept.
                f.RibbonButton5.PerformClick()
                Assert.Equal(New Point(295, 145), VertexHandles(f)(3).Location)
            End Sub)
    End Sub

    <Fact>
    Sub AddAVertex_InsertsItAfterTheSegmentWhoseBoxHoldsTheRightClick()
        Run(Sub(f)
                ' (60,25) lies in the box of segment (10,10)-(150,40), so it becomes vertex 1.
                AddVertexAt(f, 60, 25)
                Assert.Equal(New Point(60, 25), f.ExPictureBox1.PointN(1))
                Assert.Equal(5, VertexHandles(f).Length)
            End Sub)
    End Sub

    <Fact>
    Sub AddAVertex_TakesTheFirstBoxThatHoldsTheClick_AndNoneOutsideEveryBox()
        Run(Sub(f)
                ' (120,80) is outside the first box (y 10-40) but inside the second (x 80-150, y
                ' 40-100), so it lands at index 2.
                AddVertexAt(f, 120, 80)
                Assert.Equal(New Point(120, 80), f.ExPictureBox1.PointN(2))
                ' (100,40) lies on the first box's edge at y=40, and that still counts as inside.
                AddVertexAt(f, 100, 40)
                Assert.Equal(New Point(100, 40), f.ExPictureBox1.PointN(1))
                AddVertexAt(f, 300, 300)
                Assert.Equal(6, f.ExPictureBox1.PointN.Count)
            End Sub)
    End Sub

    <Fact>
    Sub DeleteAVertex_RemovesTheRightClickedOne_AndRefusesBelowThree()
        Run(Sub(f)
                f.RibbonButton5.PerformClick()
                Mouse(VertexHandles(f)(1), "OnMouseUp", MouseButtons.Right, 5, 5)
                f.ToolStripMenuItemPointDelete.PerformClick()
                Assert.Equal({New Point(10, 10), New Point(80, 100), New Point(100, 150)}, f.ExPictureBox1.PointN)
                ' (80,25) was the midpoint of the removed segment (10,10)-(150,40), so it must now
                ' be transparent.
                Assert.Equal(0, New Bitmap(f.ExPictureBox1.Image).GetPixel(80, 25).A)
                Mouse(VertexHandles(f)(0), "OnMouseUp", MouseButtons.Right, 5, 5)
                ' Answer is set up before the click that raises the dialog; it closes
                ' MessageBoxForm and collects its text, and Single checks that exactly one message
                ' appeared.
                Dim message = Answer("MessageBoxForm", Sub(m) m.Close())
                f.ToolStripMenuItemPointDelete.PerformClick()
                Assert.Equal("それ以上は削除できません", message.Single)
                Assert.Equal(3, f.ExPictureBox1.PointN.Count)
            End Sub)
    End Sub

    <Fact>
    Sub Reset_BringsBackTheFourStartingVertices()
        Run(Sub(f)
                AddVertexAt(f, 60, 25)
                f.RibbonButton32.PerformClick()
                Assert.Equal({New Point(10, 10), New Point(150, 40), New Point(80, 100), New Point(100, 150)}, f.ExPictureBox1.PointN)
                Assert.Equal(4, VertexHandles(f).Length)
            End Sub)
    End Sub

    <Fact>
    Sub TabletMode_TogglesTheSettingAndTheSizeOfHandlesBuiltAfterwards()
        Run(Sub(f)
                f.RibbonButton5.PerformClick()
                Assert.All(VertexHandles(f), Sub(l) Assert.Equal(New Size(11, 11), l.Size))
                f.RibbonButton7.PerformClick()
                Assert.Equal("T", 線の描画.My.MySettings.Default.Tablet)
                ' Handles that already exist keep their size; only handles built after the switch
                ' are 15 pixels.
                Assert.All(VertexHandles(f), Sub(l) Assert.Equal(New Size(11, 11), l.Size))
                f.RibbonButton6.PerformClick()
                f.RibbonButton5.PerformClick()
                Assert.All(VertexHandles(f), Sub(l) Assert.Equal(New Size(15, 15), l.Size))
                ' Tablet lives in the shared My.MySettings.Default, so the second click restores
                ' "F" for the tests that expect 11-pixel handles.
                f.RibbonButton7.PerformClick()
                Assert.Equal("F", 線の描画.My.MySettings.Default.Tablet)
            End Sub)
    End Sub
End Class
