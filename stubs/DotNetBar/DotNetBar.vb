' Stand-in for the DevComponents DotNetBar control library, which no package registry serves:
' only the types and members that Webby's Form1 uses.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' This stub defines only Square, while DotNetBar's own eCornerType also offers other corner
    ''' types, such as Rounded.
    ''' </summary>
    Public Enum eCornerType
        Square
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eBorderType
        SingleLine
    End Enum

    <Flags>
    Public Enum eBorderSide
        Left = 1
        Right = 2
        Bottom = 4
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum

    ''' <summary>
    ''' A strip of tab headers over the selected tab's panel.
    ''' </summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private _selectedTabIndex As Integer
        Public ReadOnly Property Tabs As TabCollection
        Public Property CanReorderTabs As Boolean
        Public Property SelectedTabFont As Font
        Public Property TabLayoutType As eTabLayoutType

        Public Sub New()
            Tabs = New TabCollection(Me, Strip)
            Controls.Add(Strip)
            AddHandler Strip.ItemClicked, Sub(sender, e) SelectedTab = Tabs.First(Function(tab) tab.Header Is e.ClickedItem)
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return _selectedTabIndex
            End Get
            Set(value As Integer)
                _selectedTabIndex = value
                RecalcLayout()
            End Set
        End Property

        Public Property SelectedTab As TabItem
            Get
                Return If(_selectedTabIndex >= 0 AndAlso _selectedTabIndex < Tabs.Count, Tabs(_selectedTabIndex), Nothing)
            End Get
            Set(value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property

        Public Function CreateTab(text As String) As TabItem
            Dim panel As New TabControlPanel With {.Dock = DockStyle.Fill}
            Dim tab As New TabItem With {.Text = text, .AttachedControl = panel}
            panel.TabItem = tab
            Controls.Add(panel)
            Tabs.Add(tab)
            Return tab
        End Function

        ''' <summary>
        ''' Marks the selected header and shows only the selected tab's panel, below the strip.
        ''' </summary>
        Public Sub RecalcLayout()
            For Each item As TabItem In Tabs
                Dim selected = item Is SelectedTab
                item.Header.Checked = selected
                item.Header.Font = If(selected AndAlso SelectedTabFont IsNot Nothing, SelectedTabFont, Font)
                If item.AttachedControl IsNot Nothing Then item.AttachedControl.Visible = selected
            Next
            Strip.SendToBack()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RecalcLayout()
        End Sub
    End Class

    ''' <summary>
    ''' The tabs in header order. Removing the selected tab selects the one that takes its place,
    ''' or the one before it when it was the last.
    ''' </summary>
    Public Class TabCollection
        Inherits Collection(Of TabItem)

        Private ReadOnly Owner As TabControl
        Private ReadOnly Strip As ToolStrip

        Friend Sub New(owner As TabControl, strip As ToolStrip)
            Me.Owner = owner
            Me.Strip = strip
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As TabItem)
            MyBase.InsertItem(index, item)
            Strip.Items.Insert(index, item.Header)
            Owner.RecalcLayout()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Strip.Items.Remove(Me(index).Header)
            MyBase.RemoveItem(index)
            If index < Owner.SelectedTabIndex OrElse Owner.SelectedTabIndex = Count Then Owner.SelectedTabIndex -= 1
            Owner.RecalcLayout()
        End Sub
    End Class

    <ToolboxItem(False)>
    Public Class TabItem
        Inherits Component

        Friend ReadOnly Header As New ToolStripButton
        Public Property AttachedControl As Control
        Public Property Name As String

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Text As String
            Get
                Return Header.Text
            End Get
            Set(value As String)
                Header.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return Header.Image
            End Get
            Set(value As Image)
                Header.Image = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A tab's page: a gradient from BackColor1 to BackColor2 with a line on each side in
    ''' BorderSide.
    ''' </summary>
    Public Class TabControlPanel
        Inherits Panel

        Public ReadOnly Property Style As New PanelStyle
        Public Property TabItem As TabItem

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Dim r = ClientRectangle
            If r.Width = 0 OrElse r.Height = 0 Then Return
            Using brush As New LinearGradientBrush(r, Style.BackColor1.Color, Style.BackColor2.Color, Style.GradientAngle),
                  pen As New Pen(Style.BorderColor.Color)
                e.Graphics.FillRectangle(brush, r)
                If Style.BorderSide.HasFlag(eBorderSide.Left) Then e.Graphics.DrawLine(pen, 0, 0, 0, r.Bottom - 1)
                If Style.BorderSide.HasFlag(eBorderSide.Right) Then e.Graphics.DrawLine(pen, r.Right - 1, 0, r.Right - 1, r.Bottom - 1)
                If Style.BorderSide.HasFlag(eBorderSide.Bottom) Then e.Graphics.DrawLine(pen, 0, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
            End Using
        End Sub
    End Class

    Public Class PanelStyle
        Public ReadOnly Property BackColor1 As New ColorValue
        Public ReadOnly Property BackColor2 As New ColorValue
        Public ReadOnly Property BorderColor As New ColorValue
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

    Public Class ColorValue
        Public Property Color As Color
    End Class

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>
    ''' Shows OnText while Value is True and OffText while it is False.
    ''' </summary>
    Public Class SwitchButton
        Inherits Label

        Private _value As Boolean
        Public Property OnText As String
        Public Property OffText As String
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            TextAlign = ContentAlignment.MiddleCenter
        End Sub

        Public Property Value As Boolean
            Get
                Return _value
            End Get
            Set(value As Boolean)
                _value = value
                Invalidate()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(Value, OnText, OffText)
            End Get
            Set(value As String)
            End Set
        End Property
    End Class

End Namespace
