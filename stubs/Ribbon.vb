' Stand-in for the WinForms ribbon library that Form1 uses, which no package registry serves here.
' Written from Form1's calls alone and built on standard controls: the quick access toolbar is a
' ToolStrip under a TabControl, its items wrapping onto a new row rather than into an overflow menu
' (which Mono doesn't open), clear of Form1's 設定(&O) button at the top right; each RibbonTab is a
' TabPage whose RibbonPanels are GroupBoxes, each holding a ToolStrip of RibbonButtons
' (ToolStripMenuItems, so Click, Enabled, PerformClick and the drop-down items are WinForms' own).
Namespace Global.System.Windows.Forms

    Public Enum RibbonTheme
        Blue_Light
        Blue_Dark
    End Enum

    Public Enum RibbonOrbStyle
        Office_2007
        Office_2010
        Office_2013
    End Enum

    Public Enum RibbonElementSizeMode
        None
        DropDown
        Overflow
        Compact
        Medium
        Large
    End Enum

    Public Enum RibbonButtonStyle
        Normal
        DropDown
        SplitDropDown
    End Enum

    Public Enum RibbonArrowDirection
        Up
        Down
        Right
        Left
    End Enum

    Public Class Ribbon
        Inherits Control

        Private ReadOnly tabControl As New TabControl With {.Dock = DockStyle.Fill}
        Private themeValue As RibbonTheme

        Public Sub New()
            Controls.Add(tabControl)
            Controls.Add(QuickAccessToolbar)
        End Sub

        Public ReadOnly Property QuickAccessToolbar As New ToolStrip With {.Dock = DockStyle.Bottom, .LayoutStyle = ToolStripLayoutStyle.Flow, .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}

        Public ReadOnly Property Tabs As TabControl.TabPageCollection
            Get
                Return tabControl.TabPages
            End Get
        End Property

        Public ReadOnly Property OrbDropDown As New RibbonOrbDropDown
        Public Property OrbStyle As RibbonOrbStyle
        Public Property OrbVisible As Boolean
        Public Property Minimized As Boolean
        Public Property RibbonTabFont As Font
        Public Property TabsMargin As Padding
        Public Property TabSpacing As Integer

        ''' <summary>Blue_Dark paints the ribbon and everything on it dark, Blue_Light light.</summary>
        Public Property ThemeColor As RibbonTheme
            Get
                Return themeValue
            End Get
            Set(value As RibbonTheme)
                themeValue = value
                ApplyTheme(Me, If(value = RibbonTheme.Blue_Dark, Color.FromArgb(43, 43, 43), SystemColors.Control),
                      If(value = RibbonTheme.Blue_Dark, Color.White, SystemColors.ControlText))
            End Set
        End Property

        Private Shared Sub ApplyTheme(c As Control, back As Color, fore As Color)
            c.BackColor = back
            c.ForeColor = fore
            If TypeOf c Is ToolStrip Then
                For Each item As ToolStripItem In CType(c, ToolStrip).Items
                    item.BackColor = back
                    item.ForeColor = fore
                Next
            End If
            For Each child As Control In c.Controls
                ApplyTheme(child, back, fore)
            Next
        End Sub
    End Class

    Public Class RibbonOrbDropDown
        Inherits Control
        Public Property BorderRoundness As Integer
    End Class

    Public Class RibbonTab
        Inherits TabPage

        Private ReadOnly flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = False}

        Public Sub New()
            Controls.Add(flow)
        End Sub

        Public ReadOnly Property Panels As ControlCollection
            Get
                Return flow.Controls
            End Get
        End Property
    End Class

    Public Class RibbonPanel
        Inherits GroupBox

        Private WithEvents strip As New ToolStrip With {.Dock = DockStyle.None, .Location = New Point(3, 16), .GripStyle = ToolStripGripStyle.Hidden, .RenderMode = ToolStripRenderMode.System}

        Public Sub New()
            Height = 90
            Controls.Add(strip)
        End Sub

        ' The panel is as wide as its row of buttons.
        Private Sub strip_SizeChanged(sender As Object, e As EventArgs) Handles strip.SizeChanged
            Width = strip.Width + 6
        End Sub

        Public ReadOnly Property Items As ToolStripItemCollection
            Get
                Return strip.Items
            End Get
        End Property

        Public Property Image As Image
        Public Property ButtonMoreVisible As Boolean
    End Class

    Public Class RibbonItem
        Inherits ToolStripMenuItem

        Public Enum RibbonItemTextAlignment
            Left
            Center
            Right
        End Enum

        ''' <summary>The image shown on the button.</summary>
        Public Property SmallImage As Image
            Get
                Return MyBase.Image
            End Get
            Set(value As Image)
                MyBase.Image = value
            End Set
        End Property

        Public Shadows Property Image As Image
        Public Property LargeImage As Image
        Public Property FlashImage As Image
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property ToolTipImage As Image
        Public Property MaxSizeMode As RibbonElementSizeMode
        Public Property TextAlignment As RibbonItemTextAlignment
    End Class

    Public Class RibbonButton
        Inherits RibbonItem

        Public Property Style As RibbonButtonStyle
        Public Property DropDownArrowDirection As RibbonArrowDirection
    End Class

    ''' <summary>A button that shows its Color as a bar under its image and text.</summary>
    Public Class RibbonColorChooser
        Inherits RibbonButton

        Private colorValue As Color

        Public Property Color As Color
            Get
                Return colorValue
            End Get
            Set(value As Color)
                colorValue = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using b As New SolidBrush(colorValue)
                e.Graphics.FillRectangle(b, 2, Height - 5, Width - 4, 4)
            End Using
        End Sub
    End Class
End Namespace
