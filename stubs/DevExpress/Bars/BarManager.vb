' Stand-in for DevExpress.XtraBars (commercial, not served): BarManager shows each Bar as a ToolStrip inside its
' BarDockControl (or StandaloneBarDockControl); items show caption and image, clicks and shortcuts raise ItemClick;
' BarSubItem drops down its links; PopupMenu is a ContextMenuStrip.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionGlyph
        CaptionInMenu
    End Enum

    <Flags>
    Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        Glyph = 2
        PaintStyle = 4
        Width = 8
    End Enum

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
        Near
        Far
    End Enum

    Public Enum BarItemCaptionAlignment
        Left
        Top
        Right
        Bottom
    End Enum

    Public Enum BarItemEventFireMode
        [Default]
        Immediate
        Postpone
    End Enum

    Public Class BarShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
        Public Overrides Function ToString() As String
            Return If(Key = Keys.None, "", New KeysConverter().ConvertToString(Key))
        End Function
    End Class

    ''' <summary>
    ''' Only the item is carried; DevExpress's ItemClickEventArgs also exposes the clicked Link,
    ''' which handlers cannot read in this stub.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItemImageOptions
        Private ReadOnly owner As BarItem
        Private fImage As Image, fLarge As Image
        Friend Sub New(owner As BarItem)
            Me.owner = owner
        End Sub
        Public Property Image As Image
            Get
                Return fImage
            End Get
            Set(value As Image)
                fImage = value : owner.UpdateViews()
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return fLarge
            End Get
            Set(value As Image)
                fLarge = value : owner.UpdateViews()
            End Set
        End Property
    End Class

    Public Class BarItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class

    ' One appearance of an item on a bar or menu.
    Public Class BarItemLink
        Private ReadOnly info As LinkPersistInfo
        Friend Sub New(info As LinkPersistInfo)
            Me.info = info : Item = info.Item : BeginGroup = info.BeginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean

        ' Kept in the link's persist info, which the bar rebuilds its links from; the item's views show it at once.
        Public Property UserPaintStyle As BarItemPaintStyle
            Get
                Return If((info.UserDefine And BarLinkUserDefines.PaintStyle) <> 0, info.UserPaintStyle, CType(-1, BarItemPaintStyle))
            End Get
            Set(value As BarItemPaintStyle)
                info.UserDefine = info.UserDefine Or BarLinkUserDefines.PaintStyle : info.UserPaintStyle = value
                Item.UpdateViews()
            End Set
        End Property
    End Class

    Public Class LinkPersistInfo
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.UserDefine = userDefine : Me.UserPaintStyle = paintStyle
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, visible As Boolean, mostRecentlyUsed As Boolean,
                       allowed As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
            Me.New(userDefine, item, paintStyle)
        End Sub
        Friend Item As BarItem
        Friend BeginGroup As Boolean
        Friend UserDefine As BarLinkUserDefines
        Friend UserPaintStyle As BarItemPaintStyle

        Friend Function ToLink() As BarItemLink
            Return New BarItemLink(Me)
        End Function
    End Class

    ' Links of a bar, sub item or popup menu; any change rebuilds the owner's view.
    Public Class LinksInfo
        Inherits Collection(Of LinkPersistInfo)
        Private ReadOnly onChange As Action
        Friend Sub New(onChange As Action)
            Me.onChange = onChange
        End Sub
        Public Sub AddRange(links As LinkPersistInfo())
            For Each l In links
                Items.Add(l)
            Next
            onChange()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As LinkPersistInfo)
            MyBase.InsertItem(index, item)
            onChange()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            onChange()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            onChange()
        End Sub
    End Class

    ' Base of bar items: caption, image, state; keeps the ToolStripItems that show it up to date.
    Public Class BarItem
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private fCaption As String = "", fEnabled As Boolean = True, fVisibility As BarItemVisibility, fShortcut As BarShortcut
        Private ReadOnly views As New List(Of ToolStripItem)
        Private fName As String, fHint As String, fSuperTip As SuperToolTip, fPaintStyle As BarItemPaintStyle, fAlignment As BarItemLinkAlignment, fCaptionAlignment As BarItemCaptionAlignment

        Public Sub New()
            ImageOptions = New BarItemImageOptions(Me)
        End Sub

        Public Event ItemClick As ItemClickEventHandler
        Public Event ItemPress As ItemClickEventHandler

        Public Property Manager As BarManager
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property ItemClickFireMode As BarItemEventFireMode
        Public Property ShowItemShortcut As DefaultBoolean
        Public Property VisibleInSearchMenu As Boolean = True
        Public Property AccessibleName As String
        Public ReadOnly Property ImageOptions As BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New BarItemAppearances

        Public Property Name As String
            Get
                Return fName
            End Get
            Set(value As String)
                fName = value : UpdateViews()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return fHint
            End Get
            Set(value As String)
                fHint = value : UpdateViews()
            End Set
        End Property

        Public Property SuperTip As SuperToolTip
            Get
                Return fSuperTip
            End Get
            Set(value As SuperToolTip)
                fSuperTip = value : UpdateViews()
            End Set
        End Property

        Public Property PaintStyle As BarItemPaintStyle
            Get
                Return fPaintStyle
            End Get
            Set(value As BarItemPaintStyle)
                fPaintStyle = value : UpdateViews()
            End Set
        End Property

        Public Property Alignment As BarItemLinkAlignment
            Get
                Return fAlignment
            End Get
            Set(value As BarItemLinkAlignment)
                fAlignment = value : UpdateViews()
            End Set
        End Property

        Public Property CaptionAlignment As BarItemCaptionAlignment
            Get
                Return fCaptionAlignment
            End Get
            Set(value As BarItemCaptionAlignment)
                fCaptionAlignment = value : UpdateViews()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : UpdateViews()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value : UpdateViews()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return fVisibility
            End Get
            Set(value As BarItemVisibility)
                fVisibility = value : UpdateViews()
            End Set
        End Property

        Public Property ItemShortcut As BarShortcut
            Get
                Return fShortcut
            End Get
            Set(value As BarShortcut)
                fShortcut = value : UpdateViews()
            End Set
        End Property

        ' Raises ItemClick as a click on the item does.
        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub

        Friend Overridable Sub OnClick(link As BarItemLink)
            Dim e As New ItemClickEventArgs(Me)
            RaiseEvent ItemPress(Me, e)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
        End Sub

        Friend ReadOnly Property IsVisible As Boolean
            Get
                Return fVisibility = BarItemVisibility.Always OrElse fVisibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        ' Makes the ToolStripItem that shows this item on a bar (inMenu False) or in a menu.
        Friend Overridable Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem = If(inMenu, New ToolStripMenuItem, CType(New ToolStripButton, ToolStripItem))
            AddHandler v.Click, Sub(s, e) OnClick(link)
            Return Register(v, link, inMenu)
        End Function

        Friend Function Register(v As ToolStripItem, link As BarItemLink, inMenu As Boolean) As ToolStripItem
            v.Tag = New ViewInfo With {.Link = link, .InMenu = inMenu}
            views.Add(v)
            AddHandler v.Disposed, Sub(s, e) views.Remove(v)
            UpdateView(v)
            Return v
        End Function

        Friend Class ViewInfo
            Public Link As BarItemLink
            Public InMenu As Boolean
        End Class

        Friend Sub UpdateViews()
            For Each v In views.ToArray()
                UpdateView(v)
            Next
        End Sub

        Protected Overridable Function ViewImage(inMenu As Boolean) As Image
            Return ImageOptions.Image
        End Function

        Friend Overridable Sub UpdateView(v As ToolStripItem)
            Dim info = CType(v.Tag, ViewInfo)
            Dim img = ViewImage(info.InMenu)
            v.Text = fCaption
            v.Image = img
            v.Enabled = fEnabled
            v.Visible = IsVisible
            v.Name = Name
            v.ToolTipText = If(Hint, If(SuperTip IsNot Nothing, SuperTip.ToString(), fCaption))
            v.Alignment = If(Alignment = BarItemLinkAlignment.Far OrElse Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            If info.InMenu Then
                v.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                Dim mi = TryCast(v, ToolStripMenuItem)
                If mi IsNot Nothing AndAlso fShortcut IsNot Nothing Then mi.ShortcutKeyDisplayString = fShortcut.ToString()
            Else
                Dim ps = If(info.Link IsNot Nothing AndAlso info.Link.UserPaintStyle >= 0, info.Link.UserPaintStyle, PaintStyle)
                v.DisplayStyle = If(img Is Nothing, ToolStripItemDisplayStyle.Text,
                                    If(ps = BarItemPaintStyle.CaptionGlyph, ToolStripItemDisplayStyle.ImageAndText,
                                       If(ps = BarItemPaintStyle.Caption, ToolStripItemDisplayStyle.Text, ToolStripItemDisplayStyle.Image)))
                v.TextImageRelation = If(CaptionAlignment = BarItemCaptionAlignment.Top, TextImageRelation.TextAboveImage,
                                         If(CaptionAlignment = BarItemCaptionAlignment.Bottom, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText))
            End If
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property AllowAllUp As Boolean
        Public Sub New()
        End Sub
        Public Sub New(manager As BarManager, caption As String)
            Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub
    End Class

    Public Class BarLargeButtonItem
        Inherits BarButtonItem
        Protected Overrides Function ViewImage(inMenu As Boolean) As Image
            Return If(inMenu, ImageOptions.Image, If(ImageOptions.LargeImage, ImageOptions.Image))
        End Function
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private fChecked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                If fChecked = value Then Return
                fChecked = value
                UpdateViews()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me))
            End Set
        End Property

        Friend Overrides Sub OnClick(link As BarItemLink)
            Checked = Not Checked
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            If TypeOf v Is ToolStripButton Then CType(v, ToolStripButton).Checked = fChecked
            If TypeOf v Is ToolStripMenuItem Then CType(v, ToolStripMenuItem).Checked = fChecked
        End Sub
    End Class

    Public Class BarHeaderItem
        Inherits BarItem
        Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Return Register(New ToolStripLabel, link, inMenu)
        End Function
        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            v.Font = New Font(v.Font, FontStyle.Bold)
        End Sub
    End Class

    ' An item that drops down its own links.
    Public Class BarSubItem
        Inherits BarItem

        Public Sub New()
            LinksPersistInfo = New LinksInfo(Sub() Return)
        End Sub

        Public ReadOnly Property LinksPersistInfo As LinksInfo
        Public Property AllowDrawArrow As DefaultBoolean

        Friend Overrides Function CreateView(link As BarItemLink, inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripDropDownItem = If(inMenu, New ToolStripMenuItem, CType(New ToolStripDropDownButton, ToolStripDropDownItem))
            v.DropDownItems.Add(New ToolStripSeparator)
            AddHandler v.DropDownOpening, Sub(s, e)
                                              BarManager.FillItems(v.DropDownItems, LinksPersistInfo, True)
                                              OnClick(link)
                                          End Sub
            Return Register(v, link, inMenu)
        End Function

        ' A sub-menu shows only its own hint: the caption as a tooltip would cover the first item of the open drop-down.
        Friend Overrides Sub UpdateView(v As ToolStripItem)
            MyBase.UpdateView(v)
            v.AutoToolTip = False : v.ToolTipText = Hint
        End Sub
    End Class

    Public Class OptionsBar
        ''' <summary>
        ''' These options are only stored: no drag border, bar border or quick-customization button
        ''' is drawn and the strip cannot be dragged, unlike DevExpress, where these defaults turn
        ''' those features on.
        ''' </summary>
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        ''' <summary>
        ''' MultiLine is ignored here: the ToolStrip never wraps and pushes extra items into its
        ''' overflow button, whereas DevExpress wraps a MultiLine bar onto several rows.
        ''' </summary>
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property MinHeight As Integer
    End Class

    ' A tool bar: one ToolStrip inside the dock control matching DockStyle (or its StandaloneBarDockControl).
    Public Class Bar
        Private fDockStyle As BarDockStyle = BarDockStyle.Top, fStandalone As StandaloneBarDockControl, fVisible As Boolean = True, fText As String = ""
        Private ReadOnly strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .CanOverflow = True, .Stretch = True}

        Public Sub New()
            LinksPersistInfo = New LinksInfo(AddressOf Rebuild)
            strip.Tag = Me
        End Sub

        Public Sub New(manager As BarManager, name As String)
            Me.New()
            BarName = name
            If manager IsNot Nothing Then manager.Bars.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property BarName As String
        Public Property DockRow As Integer
        Public Property DockCol As Integer
        Public Property Offset As Integer
        Public Property FloatLocation As Point
        Public ReadOnly Property OptionsBar As New OptionsBar
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = value : strip.Text = value
            End Set
        End Property

        Public Property DockStyle As BarDockStyle
            Get
                Return fDockStyle
            End Get
            Set(value As BarDockStyle)
                fDockStyle = value : Place()
            End Set
        End Property

        Public Property StandaloneBarDockControl As StandaloneBarDockControl
            Get
                Return fStandalone
            End Get
            Set(value As StandaloneBarDockControl)
                fStandalone = value : Place()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value : strip.Visible = value : Place()
            End Set
        End Property

        Public Function AddItem(item As BarItem) As BarItemLink
            Dim info As New LinkPersistInfo(item)
            LinksPersistInfo.Add(info)
            Return links.FirstOrDefault(Function(l) l.Item Is item)
        End Function

        Private links As New List(Of BarItemLink)

        ' The ToolStrip that shows the bar.
        Friend ReadOnly Property ToolStrip As ToolStrip
            Get
                Return strip
            End Get
        End Property

        Private Sub Rebuild()
            links = BarManager.FillItems(strip.Items, LinksPersistInfo, False)
            Place()
        End Sub

        ' Moves the strip into the dock control where it belongs.
        Friend Sub Place()
            Dim target As BarDockControl = Nothing
            If fDockStyle = BarDockStyle.Standalone Then
                target = fStandalone
            ElseIf Manager IsNot Nothing Then
                ' BarDockStyle.None falls through to the top dock control in this stub, so a bar
                ' that DevExpress would float at FloatLocation is docked at the top instead.
                Dim want = If(fDockStyle = BarDockStyle.Bottom, Windows.Forms.DockStyle.Bottom, If(fDockStyle = BarDockStyle.Left, Windows.Forms.DockStyle.Left,
                              If(fDockStyle = BarDockStyle.Right, Windows.Forms.DockStyle.Right, Windows.Forms.DockStyle.Top)))
                target = Manager.DockControls.FirstOrDefault(Function(d) d.Dock = want AndAlso Not TypeOf d Is StandaloneBarDockControl)
            End If
            Dim old = TryCast(strip.Parent, BarDockControl)
            If target IsNot old Then
                If old IsNot Nothing Then old.Controls.Remove(strip) : old.Arrange()
                If target IsNot Nothing Then target.Controls.Add(strip)
            End If
            If target IsNot Nothing Then target.Arrange()
        End Sub
    End Class

    Public Class BarDockControl
        Inherits Panel
        Private fManager As BarManager

        Public Sub New()
            Size = Size.Empty
        End Sub

        Public Property Manager As BarManager
            Get
                Return fManager
            End Get
            Set(value As BarManager)
                fManager = value
                If value IsNot Nothing AndAlso Not value.DockControls.Contains(Me) Then value.DockControls.Add(Me)
                If value IsNot Nothing Then value.PlaceBars()
            End Set
        End Property

        Protected Overrides Sub OnDockChanged(e As EventArgs)
            MyBase.OnDockChanged(e)
            If fManager IsNot Nothing Then fManager.PlaceBars()
        End Sub

        ' Stacks the strips by DockRow and sizes the dock control to them.
        Friend Sub Arrange()
            Dim bars = Controls.OfType(Of ToolStrip)().Select(Function(s) TryCast(s.Tag, Bar)).Where(Function(b) b IsNot Nothing).
                OrderBy(Function(b) b.DockRow * 1000 + b.DockCol).ToList()
            ' Bars that share a DockRow are stacked one above another here, ordered by DockCol,
            ' whereas DevExpress places them side by side in one row.
            For i = 0 To bars.Count - 1
                Controls.SetChildIndex(bars(i).ToolStrip, bars.Count - 1 - i)
            Next
            Dim total = bars.Where(Function(b) b.Visible).Sum(Function(b) b.ToolStrip.PreferredSize.Height)
            ' Left and right dock controls keep their own width unless they hold no bars, and
            ' their bars stay horizontal strips; DevExpress lays a side-docked bar out vertically
            ' and sizes the dock control to fit it.
            If Dock = DockStyle.Left OrElse Dock = DockStyle.Right Then
                If bars.Count = 0 Then Width = 0
            Else
                Height = total
            End If
        End Sub
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
        Public Sub New()
            Dock = DockStyle.Top
        End Sub
    End Class

    Public Class BarsCollection
        Inherits Collection(Of Bar)
        Private ReadOnly manager As BarManager
        Friend Sub New(manager As BarManager)
            Me.manager = manager
        End Sub
        Public Sub AddRange(bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Bar)
            MyBase.InsertItem(index, item)
            item.Manager = manager
            item.Place()
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As Bar
            Get
                Return Me.FirstOrDefault(Function(b) b.BarName = name)
            End Get
        End Property
    End Class

    Public Class BarItems
        Inherits Collection(Of BarItem)
        Private ReadOnly manager As BarManager
        Friend Sub New(manager As BarManager)
            Me.manager = manager
        End Sub
        Public Sub AddRange(items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            MyBase.InsertItem(index, item)
            item.Manager = manager
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private fForm As Control

        Public Sub New()
            Bars = New BarsCollection(Me)
            Items = New BarItems(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Event ItemClick As ItemClickEventHandler

        Public ReadOnly Property Bars As BarsCollection
        Public ReadOnly Property Items As BarItems
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property MaxItemId As Integer
        Public Property MainMenu As Bar

        ' The form whose keys run the items' shortcuts (an XtraForm asks the manager first; other forms preview their keys).
        Public Property Form As Control
            Get
                Return fForm
            End Get
            Set(value As Control)
                If TypeOf fForm Is XtraEditors.XtraForm Then CType(fForm, XtraEditors.XtraForm).BarManagers.Remove(Me)
                If fForm IsNot Nothing Then RemoveHandler fForm.KeyDown, AddressOf FormKeyDown
                fForm = value
                If TypeOf value Is XtraEditors.XtraForm Then
                    CType(value, XtraEditors.XtraForm).BarManagers.Add(Me)
                ElseIf value IsNot Nothing Then
                    If TypeOf value Is Form Then CType(value, Form).KeyPreview = True
                    AddHandler value.KeyDown, AddressOf FormKeyDown
                End If
            End Set
        End Property

        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            If Not e.Handled AndAlso ProcessShortcut(e.KeyData) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        ' Runs the enabled, visible item whose shortcut is the key; True when one ran.
        Friend Function ProcessShortcut(key As Keys) As Boolean
            If key = Keys.None OrElse fForm Is Nothing OrElse fForm.IsDisposed Then Return False
            For Each it In Items.ToArray()
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = key AndAlso it.Enabled AndAlso it.IsVisible Then
                    it.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Friend Sub PlaceBars()
            For Each b In Bars
                b.Place()
            Next
        End Sub

        ' Shows a popup menu when the control is right-clicked.
        Public Sub SetPopupContextMenu(control As Control, menu As PopupMenu)
            control.ContextMenuStrip = If(menu Is Nothing, Nothing, menu.Strip)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PlaceBars()
        End Sub

        ' Replaces a ToolStrip item list by views of the links; returns the links.
        Friend Shared Function FillItems(target As ToolStripItemCollection, infos As IEnumerable(Of LinkPersistInfo), inMenu As Boolean) As List(Of BarItemLink)
            For Each old In target.Cast(Of ToolStripItem).ToArray()
                old.Dispose()
            Next
            target.Clear()
            Dim links As New List(Of BarItemLink)
            For Each info In infos
                If info.Item Is Nothing Then Continue For
                Dim link = info.ToLink()
                links.Add(link)
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                target.Add(info.Item.CreateView(link, inMenu))
            Next
            Return links
        End Function
    End Class

    ' A context menu of links (ShowPopup at a screen point).
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend ReadOnly Strip As New ContextMenuStrip

        Public Sub New()
            LinksPersistInfo = New LinksInfo(Sub() Return)
            AddHandler Strip.Opening, Sub(s, e) BarManager.FillItems(Strip.Items, LinksPersistInfo, True)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Name As String
        Public ReadOnly Property LinksPersistInfo As LinksInfo

        Public Sub ShowPopup(p As Point)
            Strip.Show(p)
        End Sub

    End Class

End Namespace
