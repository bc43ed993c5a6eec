''' <summary>
''' Checks the settings and the settings-related buttons: Dialog3 opened from Button1, settings
''' saved on closing, the about box's texts, and the Test button's clearing of text boxes. Run
''' resets the settings before and after each test.
''' </summary>
Public Class SettingsTests

    <Fact>
    Sub Settings_Dialog3SetsDMAndTest()
        Run(Sub(f)
                Answer("Dialog3", Sub(d)
                                      ' Both boxes start unchecked because Run has reset DM and
                                      ' Test to their default of "F".
                                      Dim boxes = Find(Of CheckBox)(d).ToArray
                                      Assert.All(boxes, Sub(b) Assert.False(b.Checked))
                                      boxes(0).Checked = True
                                      boxes(1).Checked = True
                                      Press(d, "OK")
                                  End Sub)
                f.Button1.PerformClick()
                Assert.Equal("T", 線の描画.My.MySettings.Default.DM)
                Assert.Equal("T", 線の描画.My.MySettings.Default.Test)
            End Sub)
    End Sub

    <Fact>
    Sub SettingsKept_ClosingTheWindowSavesThemForTheNextStart()
        Run(Sub(f)
                線の描画.My.MySettings.Default.DM = "T"
                f.Close()
                ' A fresh MySettings instance reads what was saved, so DM is "T" only if closing
                ' the form saved it.
                Dim nextStart As New 線の描画.My.MySettings
                Assert.Equal("F", nextStart.Tablet)
                Assert.Equal("T", nextStart.DM)
                Assert.Equal("F", nextStart.Test)
            End Sub)
    End Sub

    <Fact>
    Sub Version_AboutBox1ShowsTheProgramsInformation()
        Run(Sub(f)
                Dim texts As String() = Nothing
                Answer("AboutBox1", Sub(d)
                                        texts = Find(Of Label)(d).Select(Function(l) l.Text).ToArray
                                        Press(d, "OK")
                                    End Sub)
                f.RibbonButton1.PerformClick()
                ' The order follows the order in which Find walks AboutBox1's labels, depth first.
                Assert.Equal({"FRMC", "バージョン 1.0.0.0", "Copyright © 2026", "FRMC", "路線図を描く路線図エディターです。"}, texts)
            End Sub)
    End Sub

    <Fact>
    Sub TestButton_EmptiesEveryTextBoxInTheForm()
        ' Test is set to "T", so the quick access toolbar holding RibbonButton33 is shown.
        Run(Sub(f)
                Dim inner As New Panel
                Dim box As New TextBox With {.Text = "駅"}
                inner.Controls.Add(box)
                f.Panel1.Controls.Add(inner)
                Dim toolbar = f.RibbonButton33.Owner
                Dim bounds = f.RibbonButton33.Bounds
                Assert.True(f.RibbonButton33.Visible AndAlso Not f.RibbonButton33.IsOnOverflow)
                ' The button must lie clear of Button1 on screen, so that real mouse input at that
                ' point reaches it.
                Assert.False(toolbar.RectangleToScreen(bounds).IntersectsWith(f.Button1.RectangleToScreen(f.Button1.ClientRectangle)))
                ' The button is clicked with real mouse events on its toolbar, at a point 5 pixels
                ' inside its bounds.
                Mouse(toolbar, "OnMouseMove", MouseButtons.None, bounds.X + 5, bounds.Y + 5)
                Mouse(toolbar, "OnMouseDown", MouseButtons.Left, bounds.X + 5, bounds.Y + 5)
                Mouse(toolbar, "OnMouseUp", MouseButtons.Left, bounds.X + 5, bounds.Y + 5)
                ' The TextBox nested inside another panel within Panel1 must be emptied too.
                Assert.Equal("", box.Text)
            End Sub, Sub(s) s.Test = "T")
    End Sub
End Class
