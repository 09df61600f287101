' Stand-in for the DevComponents DotNetBar tab controls (SuperTabControl/SuperTabItem/SuperTabControlPanel and
' TabControl/TabItem/TabControlPanel): a strip of buttons, one per visible tab, above the panel of the selected
' tab. Picking a tab selects it, shows its panel and raises the tab item's Click.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevComponents.DotNetBar

    ' what both tab controls share: Tabs, the selection and the strip (a ToolStrip, one button per tab, named
    ' after the tab item)
    Public MustInherit Class TabHost
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly strip As New ToolStrip With {.Dock = DockStyle.None, .AutoSize = False, .GripStyle = ToolStripGripStyle.Hidden, .Height = 25}
        Private selIndex As Integer = -1
        Public ReadOnly Property Tabs As SubItemsCollection
        Public Property SelectedTabFont As Font
        Public Property TabFont As Font

        Public Sub New()
            Tabs = New SubItemsCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Controls.Add(strip)
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return selIndex
            End Get
            Set(value As Integer)
                selIndex = value : SyncTabs()
            End Set
        End Property

        Friend ReadOnly Property SelectedItem As BaseItem
            Get
                Return If(selIndex >= 0 AndAlso selIndex < Tabs.Count, Tabs(selIndex), Nothing)
            End Get
        End Property

        ' the strip follows Tabs; only the selected tab's panel is shown
        Friend Sub SyncTabs()
            While strip.Items.Count > Tabs.Count
                strip.Items.RemoveAt(strip.Items.Count - 1)
            End While
            While strip.Items.Count < Tabs.Count
                strip.Items.Add(New ToolStripButton("", Nothing, AddressOf TabPicked))
            End While
            Dim sel As BaseItem = SelectedItem
            For i As Integer = 0 To Tabs.Count - 1
                Dim b As ToolStripButton = CType(strip.Items(i), ToolStripButton)
                b.Tag = Tabs(i) : b.Name = Tabs(i).Name : b.Text = Tabs(i).Text
                b.Visible = Tabs(i).Visible
                b.Checked = Tabs(i) Is sel
                Dim f As Font = If(b.Checked, SelectedTabFont, TabFont)
                If f IsNot Nothing Then b.Font = f
            Next
            For Each c As Control In Controls
                If c Is strip Then Continue For
                Dim panelItem As BaseItem = Nothing
                If TypeOf c Is SuperTabControlPanel Then panelItem = CType(c, SuperTabControlPanel).TabItem
                If TypeOf c Is TabControlPanel Then panelItem = CType(c, TabControlPanel).TabItem
                c.Visible = sel IsNot Nothing AndAlso (sel.Attached Is c OrElse panelItem Is sel)
            Next
        End Sub

        Private Sub TabPicked(sender As Object, e As EventArgs)
            Dim item As BaseItem = CType(CType(sender, ToolStripItem).Tag, BaseItem)
            SelectedTabIndex = Tabs.IndexOf(item)
            item.RaiseClick()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot strip Then SyncTabs()
        End Sub

        ' the panels are laid out below the strip
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, strip.Height, ClientSize.Width, Math.Max(0, ClientSize.Height - strip.Height))
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            strip.Width = ClientSize.Width
            MyBase.OnLayout(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SyncTabs()
        End Sub
    End Class

    ' the close/menu boxes of a SuperTabControl (not shown)
    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property SubItems As New SubItemsCollection(Nothing)
    End Class

    Public Class SuperTabControl
        Inherits TabHost
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' This is only stored here, and the strip's buttons can't be dragged, unlike DotNetBar,
        ''' where it lets the user drag tabs into a new order.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean

        Public Property SelectedTab As SuperTabItem
            Get
                Return TryCast(SelectedItem, SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Private _item As SuperTabItem
        Public Property TabItem As SuperTabItem
            Get
                Return _item
            End Get
            Set(value As SuperTabItem)
                _item = value
                If TypeOf Parent Is TabHost Then CType(Parent, TabHost).SyncTabs()
            End Set
        End Property
    End Class

    Public Class TabControl
        Inherits TabHost
        ''' <summary>
        ''' This is only stored, and tabs can't be dragged into a new order in this stub, unlike
        ''' DotNetBar's TabControl, where it allows that.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType

        Public Property SelectedTab As TabItem
            Get
                Return TryCast(SelectedItem, TabItem)
            End Get
            Set(value As TabItem)
                SelectedTabIndex = Tabs.IndexOf(value)
            End Set
        End Property
    End Class

    Public Class TabItem
        Inherits BaseItem

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
    End Class

    Public Class TabControlPanel
        Inherits Panel
        Private _item As TabItem
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ItemStyle

        Public Property TabItem As TabItem
            Get
                Return _item
            End Get
            Set(value As TabItem)
                _item = value
                If TypeOf Parent Is TabHost Then CType(Parent, TabHost).SyncTabs()
            End Set
        End Property
    End Class

End Namespace
