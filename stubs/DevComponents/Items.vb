' Stand-in for the item types of the DevComponents DotNetBar suite (BaseItem, ButtonItem, LabelItem...).
' An item is shown by the control that holds it (Bar, RibbonBar, ItemPanel, RibbonControl) as a
' Windows Forms ToolStripItem that it makes here; its sub-items become that item's drop-down menu.
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar
    ''' <summary>The items of a control or of an item; tells its owner when they change.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly _changed As Action

        Friend Sub New(changed As Action)
            _changed = changed
        End Sub

        Public Sub AddRange(range As BaseItem())
            For Each one In range
                Items.Add(one)
            Next
            _changed()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            _changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _changed()
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class BaseItem
        Inherits Component

        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Private _image As Image
        Private _tooltip As String = ""
        Private _foreColor As Color = Color.Empty
        Private _width As Integer
        ''' <summary>The ToolStripItem that shows this item, once its holder has made it.</summary>
        Protected Friend View As ToolStripItem
        ''' <summary>The control that shows this item.</summary>
        Friend Host As ItemControl

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection(AddressOf OnSubItemsChanged)
        End Sub

        Public ReadOnly Property SubItems As SubItemsCollection
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property GlobalItem As Boolean
        Public Property BeginGroup As Boolean
        Public Property Stretch As Boolean
        ''' <summary>
        ''' Name, Tag, GlobalItem, Stretch and Cursor are only kept, and none of them reaches the
        ''' view. A Cursor set here leaves the pointer over the item unchanged, unlike DotNetBar,
        ''' which shows that cursor.
        ''' </summary>
        Public Property Cursor As Cursor

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Sync()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Sync()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Sync()
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = value
                Sync()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Sync()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Sync()
            End Set
        End Property

        Public Sub Focus()
            If View IsNot Nothing Then View.Select()
        End Sub

        Friend Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
            If Host IsNot Nothing Then Host.OnItemClick(Me, e)
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        Private Sub OnSubItemsChanged()
            If Host IsNot Nothing Then Host.RebuildItems()
        End Sub

        ''' <summary>Makes the ToolStripItem that shows this item: a button, or a drop-down of its sub-items.</summary>
        Protected Friend Overridable Function CreateView(inMenu As Boolean) As ToolStripItem
            ' DotNetBar draws its items itself. Here each item becomes a standard ToolStripItem,
            ' so its look comes from the ToolStrip renderer, not from the library's style and
            ' colour settings.
            If inMenu Then Return New ToolStripMenuItem()
            If SubItems.Count > 0 Then Return New ToolStripDropDownButton()
            Return New ToolStripButton()
        End Function

        ''' <summary>Adds the views of items to a ToolStrip's items; an ItemContainer's items stand in its place.</summary>
        Friend Shared Sub AddViews(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem), host As ItemControl, inMenu As Boolean)
            For Each item In items
                item.Host = host
                If TypeOf item Is ItemContainer Then
                    AddViews(target, item.SubItems, host, inMenu)
                    Continue For
                End If
                Dim view = item.CreateView(inMenu)
                If view IsNot Nothing AndAlso view IsNot item.View Then
                    AddHandler view.Click, Sub() item.RaiseClick()
                    view.DoubleClickEnabled = True
                    AddHandler view.DoubleClick, Sub() item.RaiseDoubleClick()
                End If
                item.View = view
                If view Is Nothing Then Continue For
                If item.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                Dim dropDown = TryCast(view, ToolStripDropDownItem)
                If dropDown IsNot Nothing Then AddViews(dropDown.DropDownItems, item.SubItems, host, True)
                target.Add(view)
                item.Sync()
            Next
        End Sub

        ''' <summary>Shows the item's settings on its view.</summary>
        Protected Friend Overridable Sub Sync()
            If View Is Nothing Then Return
            View.Text = _text
            View.Image = _image
            View.ToolTipText = _tooltip
            View.Available = _visible
            View.Enabled = _enabled
            If Not _foreColor.IsEmpty Then View.ForeColor = _foreColor
            If _width > 0 AndAlso Not TypeOf View Is ToolStripMenuItem Then
                View.AutoSize = False
                View.Width = _width
            End If
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Private _checked As Boolean
        Private _imagePosition As eImagePosition

        Public Sub New()
        End Sub

        Public Sub New(name As String, text As String)
            Me.Name = name
            Me.Text = text
        End Sub

        ''' <summary>
        ''' ButtonStyle, ColorTable, AutoExpandOnClick, Expanded, the image sizes and paddings, and
        ''' HotTrackingStyle are only kept. Sync applies just Checked and ImagePosition, so setting
        ''' Expanded does not open the sub-items as it does in DotNetBar.
        ''' </summary>
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property AutoExpandOnClick As Boolean
        Public Property Expanded As Boolean
        Public Property ImageFixedSize As Size
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property HotTrackingStyle As eHotTrackingStyle

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Sync()
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                Sync()
            End Set
        End Property

        Protected Friend Overrides Sub Sync()
            MyBase.Sync()
            If View Is Nothing Then Return
            If TypeOf View Is ToolStripButton Then DirectCast(View, ToolStripButton).Checked = _checked
            If TypeOf View Is ToolStripMenuItem Then DirectCast(View, ToolStripMenuItem).Checked = _checked
            View.TextImageRelation = If(_imagePosition = eImagePosition.Top, TextImageRelation.ImageAboveText,
                If(_imagePosition = eImagePosition.Bottom, TextImageRelation.TextAboveImage, TextImageRelation.ImageBeforeText))
        End Sub
    End Class

    ''' <summary>The application button at the left of a ribbon; its sub-items are its menu.</summary>
    Public Class Office2007StartButton
        Inherits ButtonItem
        Public Property ShowSubItems As Boolean = True
    End Class

    Public Class LabelItem
        Inherits BaseItem

        ''' <summary>
        ''' BackColor, the border settings and the paddings are only kept in this stub. The
        ''' ToolStripLabel view shows none of them, whereas DotNetBar's LabelItem draws them.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property SingleLineColor As Color
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
        Public Property TextAlignment As StringAlignment

        Protected Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripLabel()
        End Function
    End Class

    ''' <summary>Groups items; its holder shows its sub-items in its place.</summary>
    Public Class ItemContainer
        Inherits BaseItem
        ''' <summary>
        ''' BackgroundStyle is only kept here. The container has no view, so no background of its
        ''' own is drawn, unlike the library's ItemContainer.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    ''' <summary>An item that shows a control.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem
        Public Property Control As Control
        Public Property AllowItemResize As Boolean
        Public Property MenuVisibility As eMenuVisibility

        ''' <summary>One host for the control, kept from one showing of the items to the next.</summary>
        Protected Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            If Control Is Nothing Then Return Nothing
            Dim host = TryCast(View, ToolStripControlHost)
            If host IsNot Nothing AndAlso host.Control Is Control Then Return host
            Return New ToolStripControlHost(Control)
        End Function

        Protected Friend Overrides Sub Sync()
            If View IsNot Nothing Then View.Available = Visible
        End Sub
    End Class

    Public Class ProgressBarItem
        Inherits BaseItem
        Private _value As Integer

        Public ReadOnly Property BackStyle As New ElementStyle
        Public Property ChunkGradientAngle As Single
        Public Property MenuVisibility As eMenuVisibility
        Public Property RecentlyUsed As Boolean

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(value As Integer)
                _value = value
                Sync()
            End Set
        End Property

        Protected Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripProgressBar()
        End Function

        Protected Friend Overrides Sub Sync()
            MyBase.Sync()
            ' The view keeps ToolStripProgressBar's default range of 0 to 100, and that control
            ' throws on an out-of-range Value, so the value is clamped first. A Value of 150 shows
            ' as 100, and -5 shows as 0.
            If View IsNot Nothing Then DirectCast(View, ToolStripProgressBar).Value = Math.Max(0, Math.Min(100, _value))
        End Sub
    End Class

    ''' <summary>The quick-access toolbar's customize menu; it shows nothing here.</summary>
    Public Class QatCustomizeItem
        Inherits BaseItem

        Protected Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return Nothing
        End Function
    End Class

    ''' <summary>A colour button: a click lets the user pick a colour.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem
        Public Property SelectedColor As Color
        Public Event SelectedColorChanged As EventHandler

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            ' A standard ColorDialog takes the place of the library's drop-down colour palette. If
            ' the dialog is cancelled, SelectedColor stays as it was and SelectedColorChanged is
            ' not raised.
            Using dialog As New ColorDialog With {.Color = SelectedColor}
                If dialog.ShowDialog() <> DialogResult.OK Then Return
                SelectedColor = dialog.Color
            End Using
            RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A tab of a RibbonControl: checking it shows its panel and hides the others'.</summary>
    Public Class RibbonTabItem
        Inherits BaseItem
        Private _checked As Boolean
        Private _panel As RibbonPanel

        Public Property Group As RibbonTabItemGroup

        Public Property Panel As RibbonPanel
            Get
                Return _panel
            End Get
            Set(value As RibbonPanel)
                _panel = value
                If _checked AndAlso value IsNot Nothing Then value.Visible = True
            End Set
        End Property
        Public Property ColorTable As eRibbonTabColor

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                If value AndAlso Host IsNot Nothing Then
                    For Each other In Host.Items
                        If other IsNot Me AndAlso TypeOf other Is RibbonTabItem Then DirectCast(other, RibbonTabItem).Checked = False
                    Next
                End If
                If Panel IsNot Nothing Then
                    Panel.Visible = value
                    If value Then Panel.BringToFront()
                End If
                Sync()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Friend Overrides Sub Sync()
            MyBase.Sync()
            If View IsNot Nothing Then DirectCast(View, ToolStripButton).Checked = _checked
        End Sub

        Protected Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            Return New ToolStripButton()
        End Function
    End Class

    ''' <summary>A group of ribbon tabs (its title and colour).</summary>
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class RibbonTabItemGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property GroupTitle As String = ""
        Public Property Color As eRibbonTabGroupColor
        Public ReadOnly Property Style As New ElementStyle
    End Class
End Namespace
