''' <summary>
''' Presses Form1's line-styling buttons through the shared UI helpers and reads back the line
''' layer's image, checking colour, width, dash pattern, alpha, end caps and picking a colour from
''' the background. Most checks read pixel (80,25), which lies on the first segment from (10,10) to
''' (150,40), since y = 10 + 30 × 70/140 = 25 at x = 80.
''' </summary>
Public Class LineTests

    Private Shared Function Line(f As 線の描画.Form1) As Bitmap
        ' Copies the layer's image into a new Bitmap, so GetPixel can be used on it.
        Return New Bitmap(f.ExPictureBox1.Image)
    End Function

    <Fact>
    Sub LineColour_TheChosenColourPaintsTheLineAndTheChooser()
        Run(Sub(f)
                Answer("DialogForm", Sub(d)
                                         ' Clicks the topmost swatch in the colour dialog; the
                                         ' assertions need only that this swatch is not black.
                                         Dim swatch = Find(Of Control)(d).Where(Function(c) c.GetType.Name = "SmallColorControl").OrderBy(Function(c) c.Top).First
                                         Raise(swatch, "OnClick", EventArgs.Empty)
                                         Press(d, "OK")
                                     End Sub)
                f.RibbonColorChooser1.PerformClick()
                Assert.NotEqual(Color.Black.ToArgb, f.RibbonColorChooser1.Color.ToArgb)
                Assert.Equal(f.RibbonColorChooser1.Color.ToArgb, Line(f).GetPixel(80, 25).ToArgb)
            End Sub)
    End Sub

    <Fact>
    Sub LineWidth_Dialog2sValueWidensTheLine()
        Run(Sub(f)
                ' Counts the pixels painted at the starting width, to compare against the widened
                ' line.
                Dim before = Painted(f.ExPictureBox1.Image)
                Answer("Dialog2", Sub(d)
                                      ' The dialog opens at 3; at 9, three times as wide, the line
                                      ' should paint more than twice as many pixels.
                                      Assert.Equal(3D, 線の描画.My.MyProject.Forms.Dialog2.NumericUpDown1.Value)
                                      線の描画.My.MyProject.Forms.Dialog2.NumericUpDown1.Value = 9
                                      Press(d, "OK")
                                  End Sub)
                f.RibbonButton8.PerformClick()
                Assert.True(Painted(f.ExPictureBox1.Image) > 2 * before)
            End Sub)
    End Sub

    <Fact>
    Sub LineStyle_EachKindDrawsItsOwnPattern_AndLineDrawsItSolidAgain()
        Run(Sub(f)
                f.RibbonButton15.PerformClick()
                ' The solid line is the baseline. Each dash kind must paint at least one pixel but
                ' fewer than the baseline, each a different count, and pressing RibbonButton15
                ' again must give the baseline back exactly.
                Dim solid = Painted(f.ExPictureBox1.Image)
                Dim kinds = {f.RibbonButton16, f.RibbonButton17, f.RibbonButton19, f.RibbonButton18}.Select(
                    Function(b)
                        b.PerformClick()
                        Return Painted(f.ExPictureBox1.Image)
                    End Function).ToArray
                Assert.All(kinds, Sub(n) Assert.InRange(n, 1, solid - 1))
                Assert.Equal(4, kinds.Distinct.Count)
                f.RibbonButton15.PerformClick()
                Assert.Equal(solid, Painted(f.ExPictureBox1.Image))
            End Sub)
    End Sub

    <Fact>
    Sub Transparency_Dialog6sValueBecomesTheLinesAlpha()
        Run(Sub(f)
                Answer("Dialog6", Sub(d)
                                      ' The track bar starts fully opaque at 255; the value 128
                                      ' must reach the pixel's alpha unchanged.
                                      Assert.Equal(255, 線の描画.My.MyProject.Forms.Dialog6.TrackBar1.Value)
                                      線の描画.My.MyProject.Forms.Dialog6.TrackBar1.Value = 128
                                      Press(d, "OK")
                                  End Sub)
                f.RibbonButton22.PerformClick()
                Assert.Equal(128, Line(f).GetPixel(80, 25).A)
            End Sub)
    End Sub

    ''' <summary>
    ''' libgdiplus, which draws for Mono, ignores line caps, so what can be seen is that each end
    ''' sets the pen's cap and draws the line anew.
    ''' </summary>
    <Fact>
    Sub LineEnd_EachEndSetsThePensCapAndRedrawsTheLine()
        Run(Sub(f)
                ' Pen2 is private, so it is read through reflection, and the same Pen object is
                ' checked after each click.
                Dim pen = CType(GetType(線の描画.Form1).GetField("Pen2", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Pen)
                For Each e In {(f.RibbonButton29, Drawing2D.LineCap.SquareAnchor), (f.RibbonButton28, Drawing2D.LineCap.RoundAnchor),
                               (f.RibbonButton27, Drawing2D.LineCap.ArrowAnchor), (f.RibbonButton25, Drawing2D.LineCap.Flat)}
                    Dim before = f.ExPictureBox1.Image
                    e.Item1.PerformClick()
                    Assert.Equal(e.Item2, pen.EndCap)
                    ' A new Image object shows that the line was drawn anew.
                    Assert.NotSame(before, f.ExPictureBox1.Image)
                Next
            End Sub)
    End Sub

    <Fact>
    Sub PickAColour_TheClickedBackgroundPixelBecomesTheLineColour()
        Run(Sub(f)
                Dim bg As New Bitmap(200, 200)
                Using g = Graphics.FromImage(bg)
                    ' With a uniform background, any clicked point yields SeaGreen.
                    g.Clear(Color.SeaGreen)
                End Using
                f.PictureBox2.Image = bg
                f.RibbonButton20.PerformClick()
                ' While a colour is being picked, the layer is hidden so the click reaches
                ' PictureBox2. Afterwards the layer returns and the button is enabled again.
                Assert.False(f.ExPictureBox1.Visible)
                Mouse(f.PictureBox2, "OnMouseClick", MouseButtons.Left, 50, 50)
                Assert.True(f.ExPictureBox1.Visible)
                Assert.True(f.RibbonButton20.Enabled)
                Assert.Equal(Color.SeaGreen.ToArgb, f.RibbonColorChooser1.Color.ToArgb)
                Assert.Equal(Color.SeaGreen.ToArgb, Line(f).GetPixel(80, 25).ToArgb)
            End Sub)
    End Sub

    <Fact>
    Sub PickAColour_WithNoBackground_SaysSoAndBringsTheLayerBack()
        Run(Sub(f)
                f.RibbonButton20.PerformClick()
                ' With no background image there is nothing to pick, so a message appears, the
                ' layer comes back and the line stays black.
                Dim message = Answer("MessageBoxForm", Sub(m) m.Close())
                Mouse(f.PictureBox2, "OnMouseClick", MouseButtons.Left, 50, 50)
                Assert.Equal("透明な色は指定できません", message.Single)
                Assert.True(f.ExPictureBox1.Visible)
                Assert.True(f.RibbonButton20.Enabled)
                Assert.Equal(Color.Black.ToArgb, Line(f).GetPixel(80, 25).ToArgb)
            End Sub)
    End Sub
End Class
