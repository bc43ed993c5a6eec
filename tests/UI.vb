Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs tests on a UI thread of their own and answers the dialogs that a job opens.</summary>
Friend Module UI

    ''' <summary>
    ''' Runs a test on a new STA thread, with the settings at their defaults: My.Forms gives each
    ''' thread its own Form1, so every test starts from a fresh window.
    ''' </summary>
    Sub Run(test As Action(Of 線の描画.Form1))
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    線の描画.My.MySettings.Default.Reset()
                                    Dim f = 線の描画.My.MyProject.Forms.Form1
                                    f.Show()
                                    Application.DoEvents()
                                    test(f)
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        open.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString, failure)
    End Sub

    ''' <summary>
    ''' When a form of the given class (Dialog2, MessageBoxForm, or DialogForm for Mono's file and
    ''' colour dialogs) opens, hands it to reply. Returns the list of the texts it was shown with.
    ''' </summary>
    Function Answer(formClass As String, reply As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.GetType.Name = formClass AndAlso o.Visible)
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   seen.Add(If(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f), f.Text))
                                   reply(f)
                               End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>Presses the button with the given text anywhere in the form.</summary>
    Sub Press(f As Control, text As String)
        Find(Of Button)(f).First(Function(b) b.Text = text).PerformClick()
    End Sub

    Function Find(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, {}).Concat(Find(Of T)(c)))
    End Function

    ''' <summary>Lets the window handle what is queued, for the given time.</summary>
    Sub Pump(Optional milliseconds As Integer = 200)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Counts the pixels of the layer's image that the line has painted.</summary>
    Function Painted(img As Image) As Integer
        Dim bmp As New Bitmap(img)
        Dim n = 0
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If bmp.GetPixel(x, y).A > 0 Then n += 1
            Next
        Next
        Return n
    End Function
End Module
