' Stand-in for the item-holding controls of the DevComponents DotNetBar suite (Bar, RibbonBar,
' ItemPanel, RibbonControl with its panels, TabStrip). Each shows its items on a Windows Forms ToolStrip.
Namespace DevComponents.DotNetBar
    ''' <summary>A control that shows its Items on a ToolStrip and raises ItemClick when one is clicked.</summary>
    <ToolboxItem(False)>
    Public Class ItemControl
        Inherits Panel
        Implements ISupportInitialize

        Protected ReadOnly Strip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = True}
        Private _initializing As Boolean

        Public Event ItemClick As EventHandler

        Public Sub New()
            Items = New SubItemsCollection(AddressOf RebuildItems)
            Controls.Add(Strip)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
        Public Property Style As eDotNetBarStyle
        Public Property AntiAlias As Boolean
        Public Property ContainerControlProcessDialogKey As Boolean
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        ''' <summary>Kept only: the control keeps the size that it is given, as a panel's docked children don't size it.</summary>
        Public Overrides Property AutoSize As Boolean

        ''' <summary>Shows the items anew on the ToolStrip.</summary>
        Friend Sub RebuildItems()
            If _initializing Then Return
            Strip.SuspendLayout()
            Dim previous = Strip.Items.Cast(Of ToolStripItem)().ToList()
            Strip.Items.Clear()
            BaseItem.AddViews(Strip.Items, Items, Me, False)
            ' Views that are not shown again are let go here; a control's host stays with its control.
            For Each view In previous
                If Not Strip.Items.Contains(view) AndAlso Not TypeOf view Is ToolStripControlHost Then view.Dispose()
            Next
            Strip.ResumeLayout()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            RebuildItems()
        End Sub

        Friend Sub OnItemClick(item As BaseItem, e As EventArgs)
            RaiseEvent ItemClick(item, e)
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' The strip docks before the controls added later, such as a ribbon's panels.
            If e.Control IsNot Strip Then Strip.SendToBack()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            RebuildItems()
        End Sub
    End Class

    ''' <summary>A tool or status bar.</summary>
    Public Class Bar
        Inherits ItemControl
        Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property ItemSpacing As Integer
        Public Property SingleLineColor As Color
        Public Property Stretch As Boolean
    End Class

    ''' <summary>A group of commands on a ribbon panel.</summary>
    Public Class RibbonBar
        Inherits ItemControl
        Public Property AutoOverflowEnabled As Boolean
        Public ReadOnly Property BackgroundMouseOverStyle As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle
        Public ReadOnly Property TitleStyleMouseOver As New ElementStyle
        Public Property TitleVisible As Boolean = True
    End Class

    ''' <summary>A panel of items.</summary>
    Public Class ItemPanel
        Inherits ItemControl
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
        Public Property ResizeItemsToFit As Boolean
    End Class

    ''' <summary>The ribbon: its items (tabs and buttons) on a strip at the top, the panel of the checked tab below.</summary>
    Public Class RibbonControl
        Inherits ItemControl

        Public Sub New()
            Strip.Dock = DockStyle.Top
        End Sub

        Public ReadOnly Property TabGroups As New List(Of RibbonTabItemGroup)
        Public Property TabGroupHeight As Integer
        Public Property TabGroupsVisible As Boolean
        Public Property CaptionFont As Font
        Public Property CaptionHeight As Integer
        Public Property CaptionVisible As Boolean
        Public Property Office2007ColorTable As Rendering.eOffice2007ColorScheme
    End Class

    ''' <summary>The panel that a ribbon tab shows.</summary>
    Public Class RibbonPanel
        Inherits Panel
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property StyleMouseDown As New ElementStyle
        Public ReadOnly Property StyleMouseOver As New ElementStyle
    End Class

    ''' <summary>A tab of a TabStrip; for an MDI form's strip, one of its child forms.</summary>
    Public Class TabItem
        Inherits ToolStripButton

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    ''' <summary>A strip of tabs; given an MdiForm, it shows a tab for each of the form's child windows.</summary>
    Public Class TabStrip
        Inherits ToolStrip

        Private _mdiForm As Form
        Private ReadOnly _watched As New HashSet(Of Form)

        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
        End Sub

        Public Property AutoSelectAttachedControl As Boolean
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonOnTabsVisible As Boolean
        Public Property CloseButtonVisible As Boolean
        Public Property MdiTabbedDocuments As Boolean
        Public Property SelectedTabFont As Font
        Public Property Style As eTabStripStyle
        Public Property TabAlignment As eTabStripAlignment
        Public Property TabLayoutType As eTabLayoutType
        Public Property AntiAlias As Boolean
        Public Property SelectedTab As TabItem

        Public Property MdiForm As Form
            Get
                Return _mdiForm
            End Get
            Set(value As Form)
                If _mdiForm IsNot Nothing Then RemoveHandler _mdiForm.MdiChildActivate, AddressOf OnMdiChildActivate
                _mdiForm = value
                If value IsNot Nothing Then AddHandler value.MdiChildActivate, AddressOf OnMdiChildActivate
                ShowTabs()
            End Set
        End Property

        Private Sub OnMdiChildActivate(sender As Object, e As EventArgs)
            ShowTabs()
        End Sub

        ''' <summary>One tab for each visible child form, the active one checked; a click on a tab activates its form.</summary>
        Private Sub ShowTabs()
            Dim previous = Items.Cast(Of ToolStripItem)().ToList()
            Items.Clear()
            previous.ForEach(Sub(tab) tab.Dispose())
            SelectedTab = Nothing
            If _mdiForm Is Nothing OrElse Not _mdiForm.IsMdiContainer Then Return
            For Each child In _mdiForm.MdiChildren
                If _watched.Add(child) Then
                    AddHandler child.VisibleChanged, AddressOf OnMdiChildActivate
                    AddHandler child.TextChanged, AddressOf OnMdiChildActivate
                    AddHandler child.Disposed, Sub() _watched.Remove(child)
                End If
                If child.IsDisposed OrElse Not child.Visible Then Continue For
                Dim tab As New TabItem With {.Text = child.Text, .Checked = child Is _mdiForm.ActiveMdiChild}
                AddHandler tab.Click, Sub() child.Activate()
                If tab.Checked Then SelectedTab = tab
                Items.Add(tab)
            Next
        End Sub
    End Class
End Namespace
