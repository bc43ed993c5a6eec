' Edits a route line drawn over a background image, then places station names and marks on top of
' it. The line's vertices live in ExPictureBox1.PointN, and every edit ends by drawing them onto a
' fresh bitmap with the shared Pen2. 頂点の初期化 builds one small handle label per vertex, with its Tag
' set to the vertex's list index. Dragging a handle moves that vertex. Context menus insert a
' vertex at the remembered right-click point or delete the one under the handle. ExPictureBox1
' sits inside PictureBox2, so the line shows over the loaded image, and a drag on it scrolls
' Panel1.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Public Class Form1
    ''' <summary>
    ''' Press position inside the vertex handle being dragged; the move handler subtracts it so the
    ''' handle keeps the same grip point under the pointer.
    ''' </summary>
    Dim startP As Point
    Dim Pen1 As New Pen(Brushes.Red, 2)
    ''' <summary>
    ''' The single pen for the route line: the style handlers below each change one property and
    ''' redraw, so width, color, alpha, dash and end cap accumulate.
    ''' </summary>
    Dim Pen2 As New Pen(Color.Black, 3)
    ''' <summary>
    ''' Press offset shared by every station name and mark, since only one is dragged at a time.
    ''' </summary>
    Dim startX As Integer
    Dim startY As Integer
    ''' <summary>
    ''' The handle last released with the right button, for the delete menu; 頂点の初期化 also reuses it
    ''' while building, so after a rebuild it holds the last created handle.
    ''' </summary>
    Dim iLabel As Label
    Dim Simage As PictureBox
    ''' <summary>
    ''' Right-click position on ExPictureBox1, read by vertex insertion.
    ''' </summary>
    Dim mousePoint As Point
    Dim focusPic As exPictureBox
    Dim StartRect As Rectangle
    Dim NewLabel As Label
    Dim Click_初期クリック位置 As Point
    Dim mp移動距離 As Point
    Dim list_Label As New List(Of Label)
    Dim lbl動かしているラベル As Label
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The same four sample points go into this bitmap, into PictureBox1.Tag as text and into
        ' PointN below; リセット restores these four.
        Dim iBmp As New Bitmap(PictureBox1.Width, PictureBox1.Height) '挿入する画像(いったん格納場所の設定)
        Dim Buf_G As Graphics = Graphics.FromImage(iBmp) '挿入する画像のGrapicsオブジェクトを作る
        Dim p As Point() = {New Point(10, 10),
                            New Point(150, 40),
                            New Point(80, 100),
                            New Point(100, 150)}

        Buf_G.SmoothingMode = SmoothingMode.AntiAlias  '滑らかな描画（これを設定しても遅くならない）
        Buf_G.DrawLines(Pen2, p)  '枠線を挿入画像に
        Buf_G.Dispose()  'Graphicsオブジェクトのリソースを解放。未解放の場合は、重い感じにきびきびしなくなる場合がある。
        PictureBox1.Image = iBmp  '挿入画像をPictureBox1に設定
        ' Both picture boxes receive the same Bitmap object here.
        ExPictureBox1.Image = iBmp
        ExPictureBox1.BackColor = Color.Transparent
        ' Flat x,y pairs, split two values at a time by 点表示.
        Dim buf As String = "10,10,150,40,80,100,100,150"
        PictureBox1.Tag = buf
        With ExPictureBox1.PointN
            .Add(New Point(10, 10))
            .Add(New Point(150, 40))
            .Add(New Point(80, 100))
            .Add(New Point(100, 150))
        End With
        ' Added on top of the Handles-bound ExPictureBox1_MouseDown, so one press both records the
        ' menu position and starts panning.
        AddHandler ExPictureBox1.MouseDown, New MouseEventHandler(AddressOf クリックした位置で右クリックメニューの有無)

        ' As a child of PictureBox2, the Transparent back color shows PictureBox2's image under
        ' the line, and matching sizes keep both in one coordinate space.
        PictureBox2.Controls.Add(ExPictureBox1)

        ExPictureBox1.Size = PictureBox2.Size
        If My.Settings.DM = "T" Then
            Ribbon1.ThemeColor = RibbonTheme.Blue_Dark
        Else
            Ribbon1.ThemeColor = RibbonTheme.Blue_Light
        End If
        If My.Settings.Test = "T" Then
            Ribbon1.QuickAccessToolbar.Visible = True
        Else
            Ribbon1.QuickAccessToolbar.Visible = False
        End If
    End Sub
    Private Sub クリックした位置で右クリックメニューの有無(ByVal sender As Object, ByVal e As MouseEventArgs)

        ' Set on each press, before the menu opens, so the insert item finds mousePoint and
        ' focusPic ready.
        ExPictureBox1.ContextMenuStrip = ContextMenuStrip2
        mousePoint = e.Location
        focusPic = ExPictureBox1

    End Sub
    Private Sub マウスアップ(ByVal sender As Object, ByVal e As MouseEventArgs)

        ' Only a right-button release records the handle, which is the one ContextMenuStrip1 then
        ' deletes.
        If e.Button = MouseButtons.Right Then

            iLabel = sender

        End If
    End Sub
    Private Sub マウスダウンドラッグ開始(ByVal sender As Object, ByVal e As MouseEventArgs)

        startP = e.Location

    End Sub
    ''' <summary>
    ''' Runs on every move with the left button held. With startP (3,4), the pointer at (7,4) and
    ''' the handle at (100,50), the handle moves to (104,50). The whole line is then redrawn from
    ''' PointN.
    ''' </summary>
    Private Sub マウスムーブドラッグ中(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        Dim l As Label = sender
        Dim p As New Point(e.X - startP.X + l.Location.X, e.Y - startP.Y + l.Location.Y)

        l.Location = p


        Dim iBmp As New Bitmap(ExPictureBox1.Width, ExPictureBox1.Height)               '挿入する画像(いったん格納場所の設定)
        Dim Buf_G As Graphics = Graphics.FromImage(iBmp)   '挿入する画像のGrapicsオブジェクトを作る
        Dim z As Object = l.Tag
        ' Each vertex label's Tag holds its index into PointN, set in 頂点の初期化, so the dragged label
        ' moves exactly that vertex and the labels must be rebuilt whenever PointN is reordered.
        ' The label stands 5 pixels up and left of its vertex, as 頂点の初期化 places it.
        ExPictureBox1.PointN(z) = p + New Point(5, 5)
        Dim SMapTable As Point() = ExPictureBox1.PointN.ToArray()
        Buf_G.SmoothingMode = SmoothingMode.AntiAlias  '滑らかな描画（これを設定しても遅くならない）
        Buf_G.DrawLines(Pen2, SMapTable)
        Buf_G.Dispose()
        ExPictureBox1.Image = iBmp
        GC.Collect(GC.MaxGeneration) 'ガベージコレクション
    End Sub
    ''' <summary>
    ''' Deletes the vertex whose index is in the right-clicked handle's Tag. The count covers all
    ''' children of ExPictureBox1, which are its handles, so a four-point line can drop to three but
    ''' a three-point line cannot.
    ''' </summary>
    Private Sub ToolStripMenuItemPointDelete_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemPointDelete.Click

        Dim s As Integer = CInt(iLabel.Tag)
        If ExPictureBox1.Controls.Count > 3 Then
            ' Later indices shift down by one here, so every handle Tag past s is stale until the
            ' rebuild just below.
            ExPictureBox1.PointN.RemoveAt(s) '頂点情報の削除
            ExPictureBox1.Controls.Remove(iLabel)
            頂点の初期化(ExPictureBox1) '画面の初期化(ExPictureBoxにコントロールしているLabelを削除)
            Call 線の描画(ExPictureBox1)
            Exit Sub
        Else
            MsgBox("それ以上は削除できません", vbCritical)
        End If

    End Sub
    ''' <summary>
    ''' Walks the segments in order and inserts the click point after the first segment whose
    ''' axis-aligned box contains it. For (10,10),(150,40) and a click at (80,25), segment 0 spans X
    ''' 10–150 and Y 10–40, so the point goes in at index 1. A click inside no box adds nothing, yet
    ''' handles and line are still rebuilt.
    ''' </summary>
    Private Sub ToolStripMenuItem頂点の追加_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem頂点の追加.Click

        Dim mp As Point = mousePoint '右クリックした位置データを取得
        Dim points As List(Of Point) = focusPic.PointN '読み込み
        For i As Long = 0 To points.Count - 2
            Dim minX, maxX, minY, maxY As Long

            minX = Math.Min(points(i).X, points(i + 1).X)
            maxX = Math.Max(points(i).X, points(i + 1).X)
            minY = Math.Min(points(i).Y, points(i + 1).Y)
            maxY = Math.Max(points(i).Y, points(i + 1).Y)
            '線をクリックしたらの場所の追加
            If minX <= mp.X AndAlso mp.X <= maxX Then
                If minY <= mp.Y AndAlso mp.Y <= maxY Then
                    ' Index i + 1 puts the new point between the segment's two ends, keeping the
                    ' drawing order.
                    focusPic.PointN.Insert(i + 1, mp)
                    Exit For
                End If
            End If
        Next
        Call Refresh()
        頂点の初期化(focusPic)
        Call 線の描画(focusPic)
    End Sub
    Private Sub 頂点すべてを削除(ByVal iPic As exPictureBox)

        For Each r As Control In iPic.Controls
            If TypeName(r) = "Label" Then
                iPic.Controls.Remove(r)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Removes and disposes every handle, then creates one per PointN entry, so handle Tags match
    ''' list indices again after any insert, delete or reset. ToArray snapshots the labels so
    ''' removing them does not disturb the loop. Tablet "F" gives 11-pixel handles, otherwise 15;
    ''' both are offset 5 pixels, which centers only the 11-pixel one on its point.
    ''' </summary>
    Private Sub 頂点の初期化(ByVal iPic As exPictureBox)
        For Each lbL As Label In iPic.Controls.OfType(Of Label).ToArray
            iPic.Controls.Remove(lbL)
            lbL.Dispose()
        Next
        Call Refresh()
        Dim SMapTable As Point() = iPic.PointN.ToArray()
        For i As Long = 0 To UBound(SMapTable)
            iLabel = New Label
            If My.Settings.Tablet = "F" Then

                With iLabel
                    .Width = 11
                    .Height = 11
                    .Cursor = Cursors.Cross
                    .BackColor = Color.White 'ラベル全体(縁を含む)の色指定現在の色を作用
                    .BorderStyle = 1 'または.BorderStyle = BorderStyle.FixedSingle 縁取り1ップ固定
                    ' The PointN index read back by the drag and delete handlers.
                    .Tag = i 'Peetに保存したい値
                    .Name = "exL" & i 'Peetの名前
                    .Location = SMapTable(i) - New Point(5, 5) 'Peetの座標
                    .ContextMenuStrip = ContextMenuStrip1
                End With
            Else
                With iLabel
                    .Width = 15
                    .Height = 15

                    .BackColor = Color.White 'ラベル全体(縁を含む)の色指定現在の色を作用
                    .BorderStyle = 1 'または.BorderStyle = BorderStyle.FixedSingle 縁取り1ップ固定
                    .Cursor = Cursors.Cross
                    .Tag = i 'Peetに保存したい値
                    .Name = "exL" & i 'Peetの名前
                    .Location = SMapTable(i) - New Point(5, 5) 'Peetの座標
                    .ContextMenuStrip = ContextMenuStrip1
                End With
            End If

            iPic.Controls.Add(iLabel)

            AddHandler iLabel.MouseDown, New MouseEventHandler(AddressOf マウスダウンドラッグ開始)
            AddHandler iLabel.MouseMove, New MouseEventHandler(AddressOf マウスムーブドラッグ中)
            AddHandler iLabel.MouseUp, New MouseEventHandler(AddressOf マウスアップ)
            GC.Collect(GC.MaxGeneration) 'ガベージコレクション
        Next
        ' Counts every child of ExPictureBox1, which is the vertex count while handles are its
        ' only children.
        ToolStripStatusLabel1.Text = "頂点数:" & ExPictureBox1.Controls.Count
    End Sub
    ''' <summary>
    ''' Draws PointN into a new bitmap the size of iPic with the current Pen2. GDI+ DrawLines throws
    ''' on fewer than two points, and deletion stops at three.
    ''' </summary>
    Private Sub 線の描画(ByVal iPic As exPictureBox)

        Dim SMapTable As Point() = iPic.PointN.ToArray()
        Dim iBmp As New Bitmap(iPic.Width, iPic.Height)               '挿入する画像(いったん格納場所の設定)
        Dim Buf_G As Graphics = Graphics.FromImage(iBmp)   '挿入する画像のGrapicsオブジェクトを作る
        Buf_G.SmoothingMode = SmoothingMode.AntiAlias  '滑らかな描画（これを設定しても遅くならない）
        Buf_G.DrawLines(Pen2, SMapTable)

        iPic.Image = iBmp
        Buf_G.Dispose()  'Graphicsオブジェクトのリソースを解放。未解放の場合は、重い感じにきびきびしなくなる場合がある。
    End Sub
    Private Sub Button2_MouseDown(sender As Object, e As MouseEventArgs)
        Dim p As New Point(e.Location)
        Dim p_ As New Point(MousePosition)
        Dim SP As New Point(MousePosition)
        Dim CP As New Point(PointToClient(p_))
    End Sub

    ''' <summary>
    ''' Hides the handles by removing and disposing every label child; PointN is untouched, so the
    ''' line stays and 点表示 can rebuild them.
    ''' </summary>
    Private Sub プレビューモード(ByVal iPic As exPictureBox)
        For Each r As Control In iPic.Controls.OfType(Of Label).ToArray
            iPic.Controls.Remove(r)
            r.Dispose()
        Next
    End Sub
    Private Sub ラベルのマウスダウン(ByVal sender As Object, ByVal e As MouseEventArgs)

        ' Only a left press records the offset, matching the left-only move and release handlers.
        If e.Button <> MouseButtons.Left Then Return

        startX = e.X
        startY = e.Y

    End Sub
    ''' <summary>
    ''' Moves the control by the pointer's distance from its press offset: pressed at (4,6) and
    ''' moved to (9,6), it shifts 5 right. Because e is relative to the control, which moves too,
    ''' the offset stays valid for the next event.
    ''' </summary>
    Private Sub ラベルのマウスムーブ(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Return

        With CType(sender, Control)
            .Left += e.X - startX
            .Top += e.Y - startY
            Call Me.Refresh()

        End With

    End Sub
    Private Sub ラベルのマウスアップ(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Applies the last bit of movement at release, as the move handler does.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub
        With CType(sender, Control)
            .Left += e.X - startX '移動しながら離す
            .Top += e.Y - startY
            Call Me.Refresh()

        End With

    End Sub
    ''' <summary>
    ''' Creates a new station name from Dialog1's text and font name at (10,10), 18pt bold,
    ''' draggable by the ラベルの handlers; empty text stops with a message. Each call adds another
    ''' label, and NewLabel keeps only the latest.
    ''' </summary>
    Sub 駅名追加()

        If Dialog1.TextBox1.Text = "" Then
            MsgBox("文字を入力してください", vbCritical)
            Exit Sub
        End If
        NewLabel = New Label
        ' Parented to PictureBox2 rather than ExPictureBox1, so handle rebuilds, which clear
        ' labels only from ExPictureBox1, leave it alone.
        PictureBox2.Controls.Add(NewLabel)
        NewLabel.Name = "TEST"
        NewLabel.Text = Dialog1.TextBox1.Text
        NewLabel.Location = New Point(10, 10)
        NewLabel.BackColor = Color.Transparent
        NewLabel.ContextMenuStrip = ContextMenuStrip3
        AddHandler NewLabel.MouseDown, New MouseEventHandler(AddressOf ラベルのマウスダウン)
        AddHandler NewLabel.MouseMove, New MouseEventHandler(AddressOf ラベルのマウスムーブ)
        AddHandler NewLabel.MouseUp, New MouseEventHandler(AddressOf ラベルのマウスアップ)
        ' Brings it above ExPictureBox1, its sibling inside PictureBox2.
        NewLabel.BringToFront()
        NewLabel.Font = New Font(Dialog1.ComboBox1.Text, 18, FontStyle.Bold)
        NewLabel.AutoSize = True
    End Sub
    Private Sub 駅名の削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 駅名の削除ToolStripMenuItem.Click
        ' Deletion is only an instruction: the user drags the name out of view.
        MsgBox("画面外に放り出してください", vbCritical, "")
    End Sub
    Private Sub 線色の変更() Handles RibbonColorChooser1.Click
        Dim CD As New ColorDialog
        CD.ShowHelp = True
        CD.Color = Pen2.Color '選択する色
        CD.AllowFullOpen = True '[ユーザー設定]
        CD.SolidColorOnly = False 'ユーザー設定を許可する場合、HTMLカラー(ピュアカラー)にするか
        ' On Cancel the old color stays, but the line is redrawn anyway.
        If CD.ShowDialog = DialogResult.OK Then
            Pen2.Color = CD.Color
            RibbonColorChooser1.Color = CD.Color
        End If
        Call 線の描画(ExPictureBox1)
    End Sub
    Private Sub バージョン確認() Handles RibbonButton1.Click
        AboutBox1.ShowDialog()
    End Sub
    Private Sub キャプチャーアプリの起動() Handles RibbonButton4.Click
        MsgBox("外部アプリに移行します", vbInformation, "※この後アプリが出なかったら無理です")
        ' sysnative lets a 32-bit process on 64-bit Windows reach the real System32. Process.Start
        ' throws if the file is not there, as in a 64-bit process, and the message tells why.
        Try
            Process.Start("C:\Windows\sysnative\SnippingTool.exe")
        Catch ex As Win32Exception
            MsgBox(ex.Message, vbCritical)
        End Try

    End Sub
    ''' <summary>
    ''' Swaps which of the two buttons is enabled and rebuilds the handles from PointN. The Tag
    ''' string is read as x,y pairs stepping by two, so "10,10,150,40" yields (10,10) and (150,40).
    ''' </summary>
    Private Sub 点表示() Handles RibbonButton5.Click
        RibbonButton6.Enabled = True
        RibbonButton5.Enabled = False
        Dim s As String = PictureBox1.Tag
        Dim buf3 As String() = Split(s, ",")
        Dim list As New ArrayList()
        For i As Long = 0 To buf3.Length - 1 Step 2
            Dim p As System.Drawing.Point

            p = New System.Drawing.Point(CInt(buf3(i)), CInt(buf3(i + 1)))

            list.Add(p)
        Next
        頂点の初期化(ExPictureBox1)
    End Sub
    Private Sub 点非表示() Handles RibbonButton6.Click

        ' Reverse of 点表示; only the handles disappear.
        RibbonButton6.Enabled = False
        RibbonButton5.Enabled = True
        プレビューモード(ExPictureBox1)


    End Sub
    Private Sub 駅名の追加() Handles RibbonButton10.Click
        ' Dialog1 is shown modeless; while it is open a click brings it forward instead of opening
        ' it again.
        If Dialog1.Visible Then
            Dialog1.Activate()
        Else
            Dialog1.Show()
        End If

    End Sub
    ''' <summary>
    ''' Adds a station mark image to PictureBox2, with the same drag handlers as the station names;
    ''' AutoSize fits the box to the image.
    ''' </summary>
    Private Sub 駅印挿入() Handles RibbonButton9.Click
        Simage = New PictureBox
        PictureBox2.Controls.Add(Simage)
        Simage.Name = "Station"
        Simage.Location = New Point(10, 10)
        Simage.Image = My.Resources.Resources.円
        Simage.BackColor = Color.Transparent
        AddHandler Simage.MouseDown, New MouseEventHandler(AddressOf ラベルのマウスダウン)
        AddHandler Simage.MouseMove, New MouseEventHandler(AddressOf ラベルのマウスムーブ)
        AddHandler Simage.MouseUp, New MouseEventHandler(AddressOf ラベルのマウスアップ)
        Simage.BringToFront()
        Simage.SizeMode = PictureBoxSizeMode.AutoSize

    End Sub
    Private Sub dialogの表示() Handles RibbonButton8.Click
        Dialog2.ShowDialog()
    End Sub
    ''' <summary>
    ''' Takes the width from Dialog2's NumericUpDown as a Single, the type Pen.Width needs, and
    ''' redraws.
    ''' </summary>
    Public Sub 太さの変更()
        Pen2.Width = CSng(Dialog2.NumericUpDown1.Value)
        Call 線の描画(ExPictureBox1)
    End Sub
    ''' <summary>
    ''' Copies PictureBox2's image and draws the line bitmap aligned to its bottom-right corner:
    ''' with an 800x600 background and a 600x400 line bitmap, the line lands at (200,200). Station
    ''' names and marks are controls, not pixels, hence the warning. Cancel returns before anything
    ''' is drawn or saved.
    ''' </summary>
    Private Sub 画像保存() Handles RibbonButton3.Click

        Dim bgFact As New Bitmap(PictureBox2.Image)
        Dim bgTransparent As New Bitmap(ExPictureBox1.Image)
        Dim bmp As New Bitmap(bgFact)
        Dim g As Graphics = Graphics.FromImage(bmp)
        MsgBox("駅印と駅名は画像上に保存されませんので「キャプチャー」をご利用ください。",
               MsgBoxStyle.Exclamation, "警告")
        Dim bldSave As New SaveFileDialog()
        bldSave.FileName = "路線図.png"
        bldSave.InitialDirectory = "ピクチャ"
        bldSave.Filter =
            "画像(*.png;)|*.png;|すべてのファイル(*.*)|*.*"
        bldSave.FilterIndex = 1
        bldSave.Title = "保存先のファイルを選択してください"
        bldSave.RestoreDirectory = True
        bldSave.OverwritePrompt = True
        bldSave.CheckPathExists = True
        bldSave.ShowHelp = True
        If bldSave.ShowDialog() = DialogResult.OK Then
            Console.WriteLine(bldSave.FileName)
        Else
            Exit Sub
        End If
        '写す位置
        g.DrawImage(bgTransparent, bmp.Width - bgTransparent.Width, bmp.Height - bgTransparent.Height, bgTransparent.Width, bgTransparent.Height)
        bmp.Save(bldSave.FileName)


    End Sub
    Private Sub 画像読み込み() Handles RibbonButton2.Click

        Dim bld As New OpenFileDialog()
        bld.FileName = ""
        bld.InitialDirectory = "ピクチャ"
        bld.Filter =
            "すべての画像ファイル(*.*)|*.*"
        bld.FilterIndex = 1
        bld.Title = "開くファイルを選択してください"
        bld.RestoreDirectory = True
        bld.CheckFileExists = True
        bld.CheckPathExists = True
        If bld.ShowDialog() = DialogResult.OK Then
            Console.WriteLine(bld.FileName)
        Else
            Exit Sub
        End If
        ' ExPictureBox1 is then resized to PictureBox2 so line and background share one coordinate
        ' space.
        PictureBox2.ImageLocation = bld.FileName '画像ファイルを読み込む
        ExPictureBox1.Size = PictureBox2.Size
        Call Me.Refresh()
    End Sub
    Private Sub クリップボードから画像を取得() Handles RibbonButton12.Click
        ' The background changes only when the clipboard holds an image; ExPictureBox1 is not
        ' resized here.
        If Clipboard.ContainsImage Then
            Dim img As Image = Clipboard.GetImage()
            If img IsNot Nothing Then
                PictureBox2.Image = img
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides the line so the next click on PictureBox2 picks a color; PictureBox2_MouseClick undoes
    ''' all three changes.
    ''' </summary>
    Private Sub 画像非表示() Handles RibbonButton20.Click
        ExPictureBox1.Visible = False
        RibbonButton20.Enabled = False
        PictureBox2.Cursor = Cursors.Cross

    End Sub
    Private Sub クリップボードに画像をコピー() Handles RibbonButton13.Click
        Clipboard.SetImage(ExPictureBox1.Image)

    End Sub

    ''' <summary>
    ''' Each dash and end-cap handler sets one Pen2 property and redraws, leaving the pen's other
    ''' settings as they were.
    ''' </summary>
    Private Sub 通常線変更() Handles RibbonButton15.Click
        Pen2.DashStyle = DashStyle.Solid
        Call 線の描画(ExPictureBox1)
    End Sub
    Private Sub 計画線変更() Handles RibbonButton16.Click
        Pen2.DashStyle = DashStyle.Dash
        Call 線の描画(ExPictureBox1)

    End Sub
    Private Sub 破線変更() Handles RibbonButton17.Click
        Pen2.DashStyle = DashStyle.DashDot
        Call 線の描画(ExPictureBox1)

    End Sub
    Private Sub 点線変更() Handles RibbonButton18.Click
        Pen2.DashStyle = DashStyle.Dot
        Call 線の描画(ExPictureBox1)

    End Sub
    Private Sub 特線変更() Handles RibbonButton19.Click
        Pen2.DashStyle = DashStyle.DashDotDot
        Call 線の描画(ExPictureBox1)

    End Sub
    Private Sub カスタム線変更()
        Pen2.DashStyle = DashStyle.Custom
        Call 線の描画(ExPictureBox1)

    End Sub
    Private Sub 透明度変更() Handles RibbonButton22.Click

        Dialog6.ShowDialog()

    End Sub
    Public Sub 透明度()
        ' Keeps Pen2's RGB and swaps in the track bar value as alpha, 0 clear to 255 opaque;
        ' Color.FromArgb throws outside 0–255.
        Pen2.Color = Color.FromArgb(Dialog6.TrackBar1.Value, Pen2.Color)
        Call 線の描画(ExPictureBox1)
    End Sub
    ''' <summary>
    ''' Takes the line color from the background pixel at the click, in control coordinates, which
    ''' match bitmap pixels when the image is drawn unscaled from the origin. Any exception, such as
    ''' no image or a click outside the bitmap, goes to Catch, which restores the same visibility,
    ''' button and cursor as the success path.
    ''' </summary>
    Private Sub PictureBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseClick

        Try
            Dim p As Bitmap = PictureBox2.Image
            Dim W As Color = p.GetPixel(e.X, e.Y)

            RibbonColorChooser1.Color = W
            Pen2.Color = W
            ExPictureBox1.Visible = True
            RibbonButton20.Enabled = True
            PictureBox2.Cursor = Cursors.Default
            Call 線の描画(ExPictureBox1)

        Catch ex As Exception
            MsgBox("透明な色は指定できません", vbCritical)
            ExPictureBox1.Visible = True
            RibbonButton20.Enabled = True
            PictureBox2.Cursor = Cursors.Default
        End Try


    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dialog3.ShowDialog()
    End Sub
    Private Sub タブレットモード() Handles RibbonButton7.Click
        ' Toggles between "T" and "F"; new handle sizes appear at the next 頂点の初期化, since only the
        ' line is redrawn here.
        If My.Settings.Tablet = "T" Then
            My.Settings.Tablet = "F"
        Else
            My.Settings.Tablet = "T"
        End If

        Call 線の描画(ExPictureBox1)
    End Sub
    Private Sub ドラックアンドドロップ() Handles RibbonButton23.Click
        Dialog5.ShowDialog()
    End Sub
    Private Sub 終端変更直線A() Handles RibbonButton25.Click

        ' End caps apply only to the polyline's last point.
        Pen2.EndCap = LineCap.Flat
        Call 線の描画(ExPictureBox1)

    End Sub

    Private Sub 終端変更矢印() Handles RibbonButton27.Click
        Pen2.EndCap = LineCap.ArrowAnchor
        Call 線の描画(ExPictureBox1)

    End Sub
    Private Sub 終端変更円A() Handles RibbonButton28.Click
        Pen2.EndCap = LineCap.RoundAnchor
        Call 線の描画(ExPictureBox1)
    End Sub
    Private Sub 終端変更四角() Handles RibbonButton29.Click
        Pen2.EndCap = LineCap.SquareAnchor
        Call 線の描画(ExPictureBox1)
    End Sub

    ''' <summary>
    ''' Restores the four starting points, rebuilds the handles and redraws with the current Pen2
    ''' style.
    ''' </summary>
    Private Sub リセット() Handles RibbonButton32.Click
        Dim iBmp As New Bitmap(ExPictureBox1.Width, ExPictureBox1.Height)
        Dim Buf_G As Graphics = Graphics.FromImage(iBmp)
        With ExPictureBox1.PointN
            .Clear()
            .Add(New Point(10, 10))
            .Add(New Point(150, 40))
            .Add(New Point(80, 100))
            .Add(New Point(100, 150))
        End With
        頂点の初期化(ExPictureBox1)
        ' Removing before adding leaves exactly one extra MouseDown subscription no matter how
        ' often reset runs.
        RemoveHandler ExPictureBox1.MouseDown, AddressOf クリックした位置で右クリックメニューの有無
        AddHandler ExPictureBox1.MouseDown, New MouseEventHandler(AddressOf クリックした位置で右クリックメニューの有無)
        Dim SMapTable As Point() = ExPictureBox1.PointN.ToArray()
        Buf_G.SmoothingMode = SmoothingMode.AntiAlias  '滑らかな描画（これを設定しても遅くならない）
        Buf_G.DrawLines(Pen2, SMapTable)
        Buf_G.Dispose()
        ExPictureBox1.Image = iBmp

    End Sub


    Private Sub Form1_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Persists Tablet and the other settings for the next session.
        My.Settings.Save()
    End Sub


    Private Sub test用() Handles RibbonButton33.Click
        ClearTextBox(Me)
    End Sub
    ''' <summary>
    ''' Clears every TextBox at any depth under hParent, recursing into each child control in turn.
    ''' </summary>
    Public Shared Sub ClearTextBox(hParent As Control)
        For Each c As Control In hParent.Controls
            If TypeOf c Is TextBox Then c.Text = ""
            ClearTextBox(c)
        Next
    End Sub

    ''' <summary>
    ''' Stores the press in screen coordinates less the scroll offset, so the move handler can set
    ''' an absolute scroll position instead of adding deltas.
    ''' </summary>
    Private Sub ExPictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles ExPictureBox1.MouseDown

        ' マウスの座標を保持
        pnt = New Point(e.X, e.Y)

        'マウスの座標をスクリーン座標に
        ' Less the panel's scroll position (0 or negative), so a drag goes on from where it stands.
        pnt = ExPictureBox1.PointToScreen(pnt) - New Size(Panel1.AutoScrollPosition)

        'マウスボタンが押されていることを保持
        bFlag = True

    End Sub

    Private Sub ExPictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles ExPictureBox1.MouseUp

        'マウスボタンが離されたことを保持
        bFlag = False

    End Sub

    ''' <summary>
    ''' Sets the scroll from the total drag: pressed at screen x 500 with no scroll, moving to 460
    ''' gives x = -40 and AutoScrollPosition 40. Screen coordinates keep the reference fixed even
    ''' though ExPictureBox1 moves as Panel1 scrolls.
    ''' </summary>
    Private Sub ExPictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles ExPictureBox1.MouseMove

        If bFlag Then

            Dim pntScreen As New Point(e.X, e.Y)

            'クライアント座標をスクリーン座標に
            pntScreen = ExPictureBox1.PointToScreen(pntScreen)

            '移動量を算出
            Dim x As Integer = pntScreen.X - pnt.X
            Dim y As Integer = pntScreen.Y - pnt.Y

            'パネルを移動
            Panel1.AutoScrollPosition = New Point(x * (-1), y * (-1))

        End If

    End Sub
    ''' <summary>
    ''' Press point in screen coordinates, less AutoScrollPosition, set on press and read while
    ''' dragging.
    ''' </summary>
    Private pnt As Point '基準位置
    Private bFlag As Boolean 'マウスが押されているかを保持
End Class
