''' <summary>
''' Checks Form1's state right after start: the four starting points, an opaque line on a
''' transparent layer, and how DM and Test choose the ribbon's theme and whether its toolbar shows.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Start_DrawsTheFourPointLineWithALightRibbonAndNoToolbar()
        Run(Sub(f)
                Assert.Equal({New Point(10, 10), New Point(150, 40), New Point(80, 100), New Point(100, 150)}, f.ExPictureBox1.PointN)
                Dim bmp As New Bitmap(f.ExPictureBox1.Image)
                Assert.Equal(255, bmp.GetPixel(80, 25).A)
                ' (150,150) lies off all three segments, so it stays fully transparent.
                Assert.Equal(0, bmp.GetPixel(150, 150).A)
                Assert.Equal(RibbonTheme.Blue_Light, f.Ribbon1.ThemeColor)
                Assert.False(f.Ribbon1.QuickAccessToolbar.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub Start_WithDMAndTestSetToT_ShowsADarkRibbonAndTheToolbar()
        Run(Sub(f)
                Assert.Equal(RibbonTheme.Blue_Dark, f.Ribbon1.ThemeColor)
                Assert.True(f.Ribbon1.QuickAccessToolbar.Visible)
            End Sub,
            Sub(s)
                s.DM = "T"
                s.Test = "T"
            End Sub)
    End Sub
End Class
