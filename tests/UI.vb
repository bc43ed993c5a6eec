Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs tests on a UI thread of their own and answers the dialogs that a job opens.</summary>
Friend Module UI

    ''' <summary>
    ''' The one thread that runs every test's window: Mono hands the background loading of a
    ''' PictureBox back to the first thread that made a window, so all tests share that thread.
    ''' </summary>
    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each a In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs a test on the UI thread with a new Form1 (My.Forms makes a new one once the last is
    ''' disposed) and the settings at their defaults, or as settings sets them.
    ''' </summary>
    Sub Run(test As Action(Of 線の描画.Form1), Optional settings As Action(Of 線の描画.My.MySettings) = Nothing)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         線の描画.My.MySettings.Default.Reset()
                         settings?.Invoke(線の描画.My.MySettings.Default)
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
                         線の描画.My.MySettings.Default.Reset()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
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

    ''' <summary>Raises a mouse event (OnMouseDown, OnMouseMove, ...) on a control as the mouse would.</summary>
    Sub Mouse(c As Control, handler As String, button As MouseButtons, x As Integer, y As Integer)
        Raise(c, handler, New MouseEventArgs(button, 1, x, y, 0))
    End Sub

    ''' <summary>Raises an event (OnClick, OnDragDrop, ...) on a control through its On... method.</summary>
    Sub Raise(c As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>Types a path into a file dialog of Mono's and presses its button (Open, Save).</summary>
    Sub ChooseFile(dialog As Form, path As String, button As String)
        Find(Of ComboBox)(dialog).Where(Function(c) c.GetType Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First.Text = path
        Press(dialog, button)
    End Sub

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
