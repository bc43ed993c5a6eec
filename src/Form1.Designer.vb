<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemPointDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem頂点の追加 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.駅名の削除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ribbon1 = New System.Windows.Forms.Ribbon()
        Me.RibbonButton32 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton23 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton7 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton20 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton1 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton21 = New System.Windows.Forms.RibbonButton()
        Me.RibbonTab1 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel6 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton13 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton12 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel1 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton2 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton3 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton4 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel2 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton5 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton6 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel3 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonColorChooser1 = New System.Windows.Forms.RibbonColorChooser()
        Me.RibbonButton8 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton14 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton15 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton16 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton17 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton19 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton18 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton22 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton26 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton24 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton25 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton29 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton28 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton30 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton27 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton31 = New System.Windows.Forms.RibbonButton()
        Me.RibbonTab2 = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel4 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton9 = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel5 = New System.Windows.Forms.RibbonPanel()
        Me.RibbonButton10 = New System.Windows.Forms.RibbonButton()
        Me.RibbonButton11 = New System.Windows.Forms.RibbonButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ExPictureBox1 = New exPictureBox()
        Me.RibbonButton33 = New System.Windows.Forms.RibbonButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.ExPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemPointDelete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(121, 26)
        '
        'ToolStripMenuItemPointDelete
        '
        Me.ToolStripMenuItemPointDelete.Image = Global.線の描画.My.Resources.Resources.点削除
        Me.ToolStripMenuItemPointDelete.Name = "ToolStripMenuItemPointDelete"
        Me.ToolStripMenuItemPointDelete.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripMenuItemPointDelete.Text = "点の削除"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem頂点の追加})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(133, 26)
        '
        'ToolStripMenuItem頂点の追加
        '
        Me.ToolStripMenuItem頂点の追加.Image = Global.線の描画.My.Resources.Resources.点作成
        Me.ToolStripMenuItem頂点の追加.Name = "ToolStripMenuItem頂点の追加"
        Me.ToolStripMenuItem頂点の追加.Size = New System.Drawing.Size(132, 22)
        Me.ToolStripMenuItem頂点の追加.Text = "頂点の追加"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(8, 139)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(833, 234)
        Me.Panel1.TabIndex = 16
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(908, 479)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(445, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(177, 237)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.駅名の削除ToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(133, 26)
        '
        '駅名の削除ToolStripMenuItem
        '
        Me.駅名の削除ToolStripMenuItem.Image = Global.線の描画.My.Resources.Resources.点削除
        Me.駅名の削除ToolStripMenuItem.Name = "駅名の削除ToolStripMenuItem"
        Me.駅名の削除ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.駅名の削除ToolStripMenuItem.Text = "駅名の削除"
        '
        'Ribbon1
        '
        Me.Ribbon1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Ribbon1.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Minimized = False
        Me.Ribbon1.Name = "Ribbon1"
        '
        '
        '
        Me.Ribbon1.OrbDropDown.BorderRoundness = 8
        Me.Ribbon1.OrbDropDown.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.OrbDropDown.Name = ""
        Me.Ribbon1.OrbDropDown.Size = New System.Drawing.Size(527, 447)
        Me.Ribbon1.OrbDropDown.TabIndex = 0
        Me.Ribbon1.OrbStyle = System.Windows.Forms.RibbonOrbStyle.Office_2013
        Me.Ribbon1.OrbVisible = False
        '
        '
        '
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton32)
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton23)
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton7)
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton20)
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton1)
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton21)
        Me.Ribbon1.QuickAccessToolbar.Items.Add(Me.RibbonButton33)
        Me.Ribbon1.RibbonTabFont = New System.Drawing.Font("Yu Gothic UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ribbon1.Size = New System.Drawing.Size(842, 133)
        Me.Ribbon1.TabIndex = 17
        Me.Ribbon1.Tabs.Add(Me.RibbonTab1)
        Me.Ribbon1.Tabs.Add(Me.RibbonTab2)
        Me.Ribbon1.TabsMargin = New System.Windows.Forms.Padding(5, 26, 20, 0)
        Me.Ribbon1.TabSpacing = 4
        Me.Ribbon1.Text = "Ribbon1"
        '
        'RibbonButton32
        '
        Me.RibbonButton32.Image = CType(resources.GetObject("RibbonButton32.Image"), System.Drawing.Image)
        Me.RibbonButton32.LargeImage = CType(resources.GetObject("RibbonButton32.LargeImage"), System.Drawing.Image)
        Me.RibbonButton32.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton32.Name = "RibbonButton32"
        Me.RibbonButton32.SmallImage = Global.線の描画.My.Resources.Resources.削除
        Me.RibbonButton32.Text = "リセット"
        '
        'RibbonButton23
        '
        Me.RibbonButton23.Image = CType(resources.GetObject("RibbonButton23.Image"), System.Drawing.Image)
        Me.RibbonButton23.LargeImage = CType(resources.GetObject("RibbonButton23.LargeImage"), System.Drawing.Image)
        Me.RibbonButton23.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton23.Name = "RibbonButton23"
        Me.RibbonButton23.SmallImage = Global.線の描画.My.Resources.Resources.ドラックアンドドロップ
        Me.RibbonButton23.Text = "ドラックアンドドロップの開始"
        '
        'RibbonButton7
        '
        Me.RibbonButton7.Image = CType(resources.GetObject("RibbonButton7.Image"), System.Drawing.Image)
        Me.RibbonButton7.LargeImage = CType(resources.GetObject("RibbonButton7.LargeImage"), System.Drawing.Image)
        Me.RibbonButton7.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton7.Name = "RibbonButton7"
        Me.RibbonButton7.SmallImage = Global.線の描画.My.Resources.Resources.タブレット
        Me.RibbonButton7.Text = "タブレットモード"
        '
        'RibbonButton20
        '
        Me.RibbonButton20.Image = CType(resources.GetObject("RibbonButton20.Image"), System.Drawing.Image)
        Me.RibbonButton20.LargeImage = CType(resources.GetObject("RibbonButton20.LargeImage"), System.Drawing.Image)
        Me.RibbonButton20.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton20.Name = "RibbonButton20"
        Me.RibbonButton20.SmallImage = Global.線の描画.My.Resources.Resources.カラーピッカー
        Me.RibbonButton20.Text = "RibbonButton20"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.Image = CType(resources.GetObject("RibbonButton1.Image"), System.Drawing.Image)
        Me.RibbonButton1.LargeImage = CType(resources.GetObject("RibbonButton1.LargeImage"), System.Drawing.Image)
        Me.RibbonButton1.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.SmallImage = Global.線の描画.My.Resources.Resources.InfoTooltip_16xLG
        Me.RibbonButton1.Text = "バージョン情報"
        Me.RibbonButton1.ToolTip = "バージョン情報"
        Me.RibbonButton1.ToolTipImage = Global.線の描画.My.Resources.Resources.InfoTooltip_16xLG
        '
        'RibbonButton21
        '
        Me.RibbonButton21.Image = CType(resources.GetObject("RibbonButton21.Image"), System.Drawing.Image)
        Me.RibbonButton21.LargeImage = CType(resources.GetObject("RibbonButton21.LargeImage"), System.Drawing.Image)
        Me.RibbonButton21.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton21.Name = "RibbonButton21"
        Me.RibbonButton21.SmallImage = Global.線の描画.My.Resources.Resources.ヘルプ
        Me.RibbonButton21.Text = "ヘルプ"
        Me.RibbonButton21.ToolTip = "※オフラインではご利用いただけません。"
        Me.RibbonButton21.ToolTipTitle = "オンラインヘルプ"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Panels.Add(Me.RibbonPanel6)
        Me.RibbonTab1.Panels.Add(Me.RibbonPanel1)
        Me.RibbonTab1.Panels.Add(Me.RibbonPanel2)
        Me.RibbonTab1.Panels.Add(Me.RibbonPanel3)
        Me.RibbonTab1.Text = "ホーム"
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.ButtonMoreVisible = False
        Me.RibbonPanel6.Image = Global.線の描画.My.Resources.Resources.clipboard16
        Me.RibbonPanel6.Items.Add(Me.RibbonButton13)
        Me.RibbonPanel6.Items.Add(Me.RibbonButton12)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Text = "クリップボード"
        '
        'RibbonButton13
        '
        Me.RibbonButton13.Image = Global.線の描画.My.Resources.Resources.copy
        Me.RibbonButton13.LargeImage = Global.線の描画.My.Resources.Resources.copy
        Me.RibbonButton13.Name = "RibbonButton13"
        Me.RibbonButton13.SmallImage = Global.線の描画.My.Resources.Resources.copy16
        Me.RibbonButton13.Text = "コピー"
        Me.RibbonButton13.TextAlignment = System.Windows.Forms.RibbonItem.RibbonItemTextAlignment.Right
        '
        'RibbonButton12
        '
        Me.RibbonButton12.Image = Global.線の描画.My.Resources.Resources.clipboard
        Me.RibbonButton12.LargeImage = Global.線の描画.My.Resources.Resources.clipboard
        Me.RibbonButton12.Name = "RibbonButton12"
        Me.RibbonButton12.SmallImage = Global.線の描画.My.Resources.Resources.clipboard16
        Me.RibbonButton12.Text = "貼り付け"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ButtonMoreVisible = False
        Me.RibbonPanel1.Image = Global.線の描画.My.Resources.Resources.画像を開くS
        Me.RibbonPanel1.Items.Add(Me.RibbonButton2)
        Me.RibbonPanel1.Items.Add(Me.RibbonButton3)
        Me.RibbonPanel1.Items.Add(Me.RibbonButton4)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Text = "保存"
        '
        'RibbonButton2
        '
        Me.RibbonButton2.Image = Global.線の描画.My.Resources.Resources.開く
        Me.RibbonButton2.LargeImage = Global.線の描画.My.Resources.Resources.開く
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.SmallImage = Global.線の描画.My.Resources.Resources.画像を開くS
        Me.RibbonButton2.Text = "画像を開く"
        Me.RibbonButton2.ToolTip = "背景となる画像を開きます。"
        Me.RibbonButton2.ToolTipImage = Global.線の描画.My.Resources.Resources.開く
        Me.RibbonButton2.ToolTipTitle = "画像を開く"
        '
        'RibbonButton3
        '
        Me.RibbonButton3.Image = Global.線の描画.My.Resources.Resources.保存
        Me.RibbonButton3.LargeImage = Global.線の描画.My.Resources.Resources.保存
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.SmallImage = Global.線の描画.My.Resources.Resources.保存S
        Me.RibbonButton3.Text = "画像を保存"
        Me.RibbonButton3.ToolTip = "作った路線を画像として保存します。"
        Me.RibbonButton3.ToolTipImage = Global.線の描画.My.Resources.Resources.保存
        Me.RibbonButton3.ToolTipTitle = "画像を保存"
        '
        'RibbonButton4
        '
        Me.RibbonButton4.Image = Global.線の描画.My.Resources.Resources.画像を開く
        Me.RibbonButton4.LargeImage = Global.線の描画.My.Resources.Resources.画像を開く
        Me.RibbonButton4.Name = "RibbonButton4"
        Me.RibbonButton4.SmallImage = Global.線の描画.My.Resources.Resources.画像を開くS
        Me.RibbonButton4.Text = "キャプチャー"
        Me.RibbonButton4.ToolTip = "外部キャプチャーアプリが起動します。"
        Me.RibbonButton4.ToolTipImage = Global.線の描画.My.Resources.Resources.画像を開く
        Me.RibbonButton4.ToolTipTitle = "キャプチャー"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ButtonMoreVisible = False
        Me.RibbonPanel2.Image = Global.線の描画.My.Resources.Resources.点表示S
        Me.RibbonPanel2.Items.Add(Me.RibbonButton5)
        Me.RibbonPanel2.Items.Add(Me.RibbonButton6)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Text = "頂点"
        '
        'RibbonButton5
        '
        Me.RibbonButton5.Image = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton5.LargeImage = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton5.Name = "RibbonButton5"
        Me.RibbonButton5.SmallImage = Global.線の描画.My.Resources.Resources.点表示S
        Me.RibbonButton5.Text = "頂点の表示"
        Me.RibbonButton5.ToolTip = "頂点を表示します。"
        Me.RibbonButton5.ToolTipImage = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton5.ToolTipTitle = "頂点の表示"
        '
        'RibbonButton6
        '
        Me.RibbonButton6.Enabled = False
        Me.RibbonButton6.Image = Global.線の描画.My.Resources.Resources.点非表示
        Me.RibbonButton6.LargeImage = Global.線の描画.My.Resources.Resources.点非表示
        Me.RibbonButton6.Name = "RibbonButton6"
        Me.RibbonButton6.SmallImage = Global.線の描画.My.Resources.Resources.点非表示S
        Me.RibbonButton6.Text = "頂点の非表示"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ButtonMoreVisible = False
        Me.RibbonPanel3.Image = Global.線の描画.My.Resources.Resources.線色変更
        Me.RibbonPanel3.Items.Add(Me.RibbonColorChooser1)
        Me.RibbonPanel3.Items.Add(Me.RibbonButton8)
        Me.RibbonPanel3.Items.Add(Me.RibbonButton14)
        Me.RibbonPanel3.Items.Add(Me.RibbonButton22)
        Me.RibbonPanel3.Items.Add(Me.RibbonButton26)
        Me.RibbonPanel3.Items.Add(Me.RibbonButton24)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Text = "路線"
        '
        'RibbonColorChooser1
        '
        Me.RibbonColorChooser1.Color = System.Drawing.Color.Transparent
        Me.RibbonColorChooser1.FlashImage = Global.線の描画.My.Resources.Resources.線色変更
        Me.RibbonColorChooser1.Image = Global.線の描画.My.Resources.Resources.線色変更
        Me.RibbonColorChooser1.LargeImage = Global.線の描画.My.Resources.Resources.線色変更
        Me.RibbonColorChooser1.Name = "RibbonColorChooser1"
        Me.RibbonColorChooser1.SmallImage = CType(resources.GetObject("RibbonColorChooser1.SmallImage"), System.Drawing.Image)
        Me.RibbonColorChooser1.Text = "線色の変更"
        '
        'RibbonButton8
        '
        Me.RibbonButton8.Image = Global.線の描画.My.Resources.Resources.線太さ変更
        Me.RibbonButton8.LargeImage = Global.線の描画.My.Resources.Resources.線太さ変更
        Me.RibbonButton8.Name = "RibbonButton8"
        Me.RibbonButton8.SmallImage = Global.線の描画.My.Resources.Resources.Bold_16x
        Me.RibbonButton8.Text = "太さの変更"
        '
        'RibbonButton14
        '
        Me.RibbonButton14.DropDownItems.Add(Me.RibbonButton15)
        Me.RibbonButton14.DropDownItems.Add(Me.RibbonButton16)
        Me.RibbonButton14.DropDownItems.Add(Me.RibbonButton17)
        Me.RibbonButton14.DropDownItems.Add(Me.RibbonButton19)
        Me.RibbonButton14.DropDownItems.Add(Me.RibbonButton18)
        Me.RibbonButton14.Image = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton14.LargeImage = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton14.Name = "RibbonButton14"
        Me.RibbonButton14.SmallImage = CType(resources.GetObject("RibbonButton14.SmallImage"), System.Drawing.Image)
        Me.RibbonButton14.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.RibbonButton14.Text = "線種の変更"
        '
        'RibbonButton15
        '
        Me.RibbonButton15.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton15.Image = CType(resources.GetObject("RibbonButton15.Image"), System.Drawing.Image)
        Me.RibbonButton15.LargeImage = CType(resources.GetObject("RibbonButton15.LargeImage"), System.Drawing.Image)
        Me.RibbonButton15.Name = "RibbonButton15"
        Me.RibbonButton15.SmallImage = Global.線の描画.My.Resources.Resources.Line
        Me.RibbonButton15.Text = "線"
        '
        'RibbonButton16
        '
        Me.RibbonButton16.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton16.Image = CType(resources.GetObject("RibbonButton16.Image"), System.Drawing.Image)
        Me.RibbonButton16.LargeImage = CType(resources.GetObject("RibbonButton16.LargeImage"), System.Drawing.Image)
        Me.RibbonButton16.Name = "RibbonButton16"
        Me.RibbonButton16.SmallImage = Global.線の描画.My.Resources.Resources.line1
        Me.RibbonButton16.Text = "計画線"
        '
        'RibbonButton17
        '
        Me.RibbonButton17.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton17.Image = CType(resources.GetObject("RibbonButton17.Image"), System.Drawing.Image)
        Me.RibbonButton17.LargeImage = CType(resources.GetObject("RibbonButton17.LargeImage"), System.Drawing.Image)
        Me.RibbonButton17.Name = "RibbonButton17"
        Me.RibbonButton17.SmallImage = Global.線の描画.My.Resources.Resources.line2
        Me.RibbonButton17.Text = "破線①"
        '
        'RibbonButton19
        '
        Me.RibbonButton19.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton19.Image = CType(resources.GetObject("RibbonButton19.Image"), System.Drawing.Image)
        Me.RibbonButton19.LargeImage = CType(resources.GetObject("RibbonButton19.LargeImage"), System.Drawing.Image)
        Me.RibbonButton19.Name = "RibbonButton19"
        Me.RibbonButton19.SmallImage = Global.線の描画.My.Resources.Resources.line3
        Me.RibbonButton19.Text = "破線②"
        '
        'RibbonButton18
        '
        Me.RibbonButton18.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton18.Image = CType(resources.GetObject("RibbonButton18.Image"), System.Drawing.Image)
        Me.RibbonButton18.LargeImage = CType(resources.GetObject("RibbonButton18.LargeImage"), System.Drawing.Image)
        Me.RibbonButton18.Name = "RibbonButton18"
        Me.RibbonButton18.SmallImage = Global.線の描画.My.Resources.Resources.line4
        Me.RibbonButton18.Text = "点線"
        '
        'RibbonButton22
        '
        Me.RibbonButton22.Image = Global.線の描画.My.Resources.Resources.点非表示
        Me.RibbonButton22.LargeImage = Global.線の描画.My.Resources.Resources.点非表示
        Me.RibbonButton22.Name = "RibbonButton22"
        Me.RibbonButton22.SmallImage = Global.線の描画.My.Resources.Resources.点非表示S
        Me.RibbonButton22.Text = "透明度変更"
        '
        'RibbonButton26
        '
        Me.RibbonButton26.Image = CType(resources.GetObject("RibbonButton26.Image"), System.Drawing.Image)
        Me.RibbonButton26.LargeImage = CType(resources.GetObject("RibbonButton26.LargeImage"), System.Drawing.Image)
        Me.RibbonButton26.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.RibbonButton26.Name = "RibbonButton26"
        Me.RibbonButton26.SmallImage = Global.線の描画.My.Resources.Resources.始点
        Me.RibbonButton26.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.RibbonButton26.Text = "始点変更"
        '
        'RibbonButton24
        '
        Me.RibbonButton24.DropDownItems.Add(Me.RibbonButton25)
        Me.RibbonButton24.DropDownItems.Add(Me.RibbonButton29)
        Me.RibbonButton24.DropDownItems.Add(Me.RibbonButton28)
        Me.RibbonButton24.DropDownItems.Add(Me.RibbonButton30)
        Me.RibbonButton24.DropDownItems.Add(Me.RibbonButton27)
        Me.RibbonButton24.DropDownItems.Add(Me.RibbonButton31)
        Me.RibbonButton24.Image = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton24.LargeImage = Global.線の描画.My.Resources.Resources.点表示
        Me.RibbonButton24.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.RibbonButton24.Name = "RibbonButton24"
        Me.RibbonButton24.SmallImage = Global.線の描画.My.Resources.Resources.終端
        Me.RibbonButton24.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.RibbonButton24.Text = "終端変更"
        '
        'RibbonButton25
        '
        Me.RibbonButton25.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton25.Image = CType(resources.GetObject("RibbonButton25.Image"), System.Drawing.Image)
        Me.RibbonButton25.LargeImage = CType(resources.GetObject("RibbonButton25.LargeImage"), System.Drawing.Image)
        Me.RibbonButton25.Name = "RibbonButton25"
        Me.RibbonButton25.SmallImage = Global.線の描画.My.Resources.Resources.Line
        Me.RibbonButton25.Text = "直線"
        '
        'RibbonButton29
        '
        Me.RibbonButton29.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton29.Image = CType(resources.GetObject("RibbonButton29.Image"), System.Drawing.Image)
        Me.RibbonButton29.LargeImage = CType(resources.GetObject("RibbonButton29.LargeImage"), System.Drawing.Image)
        Me.RibbonButton29.Name = "RibbonButton29"
        Me.RibbonButton29.SmallImage = CType(resources.GetObject("RibbonButton29.SmallImage"), System.Drawing.Image)
        Me.RibbonButton29.Text = "四角"
        '
        'RibbonButton28
        '
        Me.RibbonButton28.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton28.Image = CType(resources.GetObject("RibbonButton28.Image"), System.Drawing.Image)
        Me.RibbonButton28.LargeImage = CType(resources.GetObject("RibbonButton28.LargeImage"), System.Drawing.Image)
        Me.RibbonButton28.Name = "RibbonButton28"
        Me.RibbonButton28.SmallImage = CType(resources.GetObject("RibbonButton28.SmallImage"), System.Drawing.Image)
        Me.RibbonButton28.Text = "円A"
        '
        'RibbonButton30
        '
        Me.RibbonButton30.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton30.Image = CType(resources.GetObject("RibbonButton30.Image"), System.Drawing.Image)
        Me.RibbonButton30.LargeImage = CType(resources.GetObject("RibbonButton30.LargeImage"), System.Drawing.Image)
        Me.RibbonButton30.Name = "RibbonButton30"
        Me.RibbonButton30.SmallImage = CType(resources.GetObject("RibbonButton30.SmallImage"), System.Drawing.Image)
        Me.RibbonButton30.Text = "円B"
        '
        'RibbonButton27
        '
        Me.RibbonButton27.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton27.Image = CType(resources.GetObject("RibbonButton27.Image"), System.Drawing.Image)
        Me.RibbonButton27.LargeImage = CType(resources.GetObject("RibbonButton27.LargeImage"), System.Drawing.Image)
        Me.RibbonButton27.Name = "RibbonButton27"
        Me.RibbonButton27.SmallImage = CType(resources.GetObject("RibbonButton27.SmallImage"), System.Drawing.Image)
        Me.RibbonButton27.Text = "矢印A"
        '
        'RibbonButton31
        '
        Me.RibbonButton31.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Right
        Me.RibbonButton31.Image = CType(resources.GetObject("RibbonButton31.Image"), System.Drawing.Image)
        Me.RibbonButton31.LargeImage = CType(resources.GetObject("RibbonButton31.LargeImage"), System.Drawing.Image)
        Me.RibbonButton31.Name = "RibbonButton31"
        Me.RibbonButton31.SmallImage = CType(resources.GetObject("RibbonButton31.SmallImage"), System.Drawing.Image)
        Me.RibbonButton31.Text = "矢印B"
        '
        'RibbonTab2
        '
        Me.RibbonTab2.Name = "RibbonTab2"
        Me.RibbonTab2.Panels.Add(Me.RibbonPanel4)
        Me.RibbonTab2.Panels.Add(Me.RibbonPanel5)
        Me.RibbonTab2.Text = "挿入"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ButtonMoreVisible = False
        Me.RibbonPanel4.Items.Add(Me.RibbonButton9)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Text = "駅印"
        '
        'RibbonButton9
        '
        Me.RibbonButton9.Image = Global.線の描画.My.Resources.Resources.円
        Me.RibbonButton9.LargeImage = Global.線の描画.My.Resources.Resources.円
        Me.RibbonButton9.Name = "RibbonButton9"
        Me.RibbonButton9.SmallImage = Global.線の描画.My.Resources.Resources.円
        Me.RibbonButton9.Text = "駅印の挿入"
        Me.RibbonButton9.ToolTip = "駅印を挿入します。"
        Me.RibbonButton9.ToolTipImage = Global.線の描画.My.Resources.Resources.円
        Me.RibbonButton9.ToolTipTitle = "駅印の挿入"
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.ButtonMoreVisible = False
        Me.RibbonPanel5.Items.Add(Me.RibbonButton10)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Text = "駅名"
        '
        'RibbonButton10
        '
        Me.RibbonButton10.Image = Global.線の描画.My.Resources.Resources.text
        Me.RibbonButton10.LargeImage = Global.線の描画.My.Resources.Resources.text
        Me.RibbonButton10.Name = "RibbonButton10"
        Me.RibbonButton10.SmallImage = Global.線の描画.My.Resources.Resources.text
        Me.RibbonButton10.Text = "駅名の挿入"
        '
        'RibbonButton11
        '
        Me.RibbonButton11.Image = CType(resources.GetObject("RibbonButton11.Image"), System.Drawing.Image)
        Me.RibbonButton11.LargeImage = CType(resources.GetObject("RibbonButton11.LargeImage"), System.Drawing.Image)
        Me.RibbonButton11.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton11.Name = "RibbonButton11"
        Me.RibbonButton11.SmallImage = CType(resources.GetObject("RibbonButton11.SmallImage"), System.Drawing.Image)
        Me.RibbonButton11.Text = "RibbonButton11"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Font = New System.Drawing.Font("Yu Gothic UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Image = Global.線の描画.My.Resources.Resources.設定
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(767, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 28)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "設定(&O)"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 376)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(842, 22)
        Me.StatusStrip1.TabIndex = 19
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel1.Text = "頂点数:"
        '
        'ExPictureBox1
        '
        Me.ExPictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.ExPictureBox1.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.ExPictureBox1.exPoint = CType(resources.GetObject("ExPictureBox1.exPoint"), System.Collections.Generic.List(Of System.Drawing.Point))
        Me.ExPictureBox1.Location = New System.Drawing.Point(9, 12)
        Me.ExPictureBox1.Name = "ExPictureBox1"
        Me.ExPictureBox1.Size = New System.Drawing.Size(741, 84)
        Me.ExPictureBox1.TabIndex = 5
        Me.ExPictureBox1.TabStop = False
        '
        'RibbonButton33
        '
        Me.RibbonButton33.Image = CType(resources.GetObject("RibbonButton33.Image"), System.Drawing.Image)
        Me.RibbonButton33.LargeImage = CType(resources.GetObject("RibbonButton33.LargeImage"), System.Drawing.Image)
        Me.RibbonButton33.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.RibbonButton33.Name = "RibbonButton33"
        Me.RibbonButton33.SmallImage = CType(resources.GetObject("RibbonButton33.SmallImage"), System.Drawing.Image)
        Me.RibbonButton33.Text = "RibbonButton33"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(842, 398)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Ribbon1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ExPictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FRMC"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.ExPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ExPictureBox1 As exPictureBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItemPointDelete As ToolStripMenuItem
    Friend WithEvents ContextMenuStrip2 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem頂点の追加 As ToolStripMenuItem
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents ContextMenuStrip3 As ContextMenuStrip
    Friend WithEvents 駅名の削除ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Ribbon1 As Ribbon
    Friend WithEvents RibbonButton1 As RibbonButton
    Friend WithEvents RibbonTab1 As RibbonTab
    Friend WithEvents RibbonPanel1 As RibbonPanel
    Friend WithEvents RibbonButton2 As RibbonButton
    Friend WithEvents RibbonButton3 As RibbonButton
    Friend WithEvents RibbonButton4 As RibbonButton
    Friend WithEvents RibbonPanel2 As RibbonPanel
    Friend WithEvents RibbonButton5 As RibbonButton
    Friend WithEvents RibbonButton6 As RibbonButton
    Friend WithEvents RibbonPanel3 As RibbonPanel
    Friend WithEvents RibbonTab2 As RibbonTab
    Friend WithEvents RibbonPanel4 As RibbonPanel
    Friend WithEvents RibbonButton9 As RibbonButton
    Friend WithEvents RibbonPanel5 As RibbonPanel
    Friend WithEvents RibbonButton10 As RibbonButton
    Friend WithEvents RibbonColorChooser1 As RibbonColorChooser
    Friend WithEvents RibbonButton8 As RibbonButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RibbonButton11 As RibbonButton
    Friend WithEvents RibbonPanel6 As RibbonPanel
    Friend WithEvents RibbonButton12 As RibbonButton
    Friend WithEvents RibbonButton13 As RibbonButton
    Friend WithEvents RibbonButton14 As RibbonButton
    Friend WithEvents RibbonButton15 As RibbonButton
    Friend WithEvents RibbonButton16 As RibbonButton
    Friend WithEvents RibbonButton17 As RibbonButton
    Friend WithEvents RibbonButton18 As RibbonButton
    Friend WithEvents RibbonButton19 As RibbonButton
    Friend WithEvents RibbonButton20 As RibbonButton
    Friend WithEvents RibbonButton21 As RibbonButton
    Friend WithEvents RibbonButton22 As RibbonButton
    Friend WithEvents Button1 As Button
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents RibbonButton7 As RibbonButton
    Friend WithEvents RibbonButton23 As RibbonButton
    Friend WithEvents RibbonPanel7 As RibbonPanel
    Friend WithEvents RibbonButton24 As RibbonButton
    Friend WithEvents RibbonButton25 As RibbonButton
    Friend WithEvents RibbonButton26 As RibbonButton
    Friend WithEvents RibbonButton27 As RibbonButton
    Friend WithEvents RibbonButton28 As RibbonButton
    Friend WithEvents RibbonButton29 As RibbonButton
    Friend WithEvents RibbonButton30 As RibbonButton
    Friend WithEvents RibbonButton31 As RibbonButton
    Friend WithEvents RibbonButton32 As RibbonButton
    Friend WithEvents RibbonButton33 As RibbonButton
End Class
