Namespace My.Resources

    '''<summary>The images that the forms use (My Project/Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("線の描画.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Bold_16x() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bold_16x", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InfoTooltip_16xLG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InfoTooltip_16xLG", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Line() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Line", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clipboard() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clipboard", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clipboard16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clipboard16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property line1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("line1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property line2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("line2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property line3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("line3", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property line4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("line4", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property カラーピッカー() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("カラーピッカー", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property タブレット() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("タブレット", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ドラックアンドドロップ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ドラックアンドドロップ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ヘルプ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ヘルプ", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 保存() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("保存", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 保存S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("保存S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 円() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("円", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 削除() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("削除", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 始点() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("始点", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 点作成() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("点作成", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 点削除() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("点削除", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 点表示() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("点表示", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 点表示S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("点表示S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 点非表示() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("点非表示", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 点非表示S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("点非表示S", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 画像を開く() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("画像を開く", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 画像を開くS() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("画像を開くS", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 終端() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("終端", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 線太さ変更() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("線太さ変更", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 線色変更() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("線色変更", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 設定() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("設定", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 開く() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("開く", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
