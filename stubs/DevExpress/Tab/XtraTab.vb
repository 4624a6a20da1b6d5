' Stand-in for DevExpress.XtraTab (commercial, not served): XtraTabControl on a TabControl; pages switch and raise
' SelectedPageChanging/SelectedPageChanged.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Enum TabHeaderLocation
        Top
        Bottom
        Left
        Right
    End Enum

    ''' <summary>
    ''' This has no Cancel property, so a SelectedPageChanging handler cannot stop the switch as it
    ''' can in DevExpress, and neither args class carries PrevPage.
    ''' </summary>
    Public Class TabPageChangingEventArgs
        Inherits TabPageChangedEventArgs
        Public Sub New(page As XtraTabPage)
            MyBase.New(page)
        End Sub
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(page As XtraTabPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangingEventHandler(sender As Object, e As TabPageChangingEventArgs)
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class PageAppearance
        Public ReadOnly Property PageClient As New AppearanceObject
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    Public Class TabPageImageOptions
        Public Property Image As Image
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private fVisible As Boolean = True, owner As TabControl, ownerIndex As Integer

        Public ReadOnly Property Appearance As New PageAppearance
        ''' <summary>
        ''' Image is stored but never drawn on the tab header, whereas DevExpress shows it there.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New TabPageImageOptions

        ' A hidden page leaves the tab strip and comes back at its place.
        Public Property PageVisible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                If value = fVisible Then Return
                fVisible = value
                If Not value Then
                    owner = TryCast(Parent, TabControl)
                    If owner IsNot Nothing Then ownerIndex = owner.TabPages.IndexOf(Me) : owner.TabPages.Remove(Me)
                ElseIf owner IsNot Nothing Then
                    owner.TabPages.Insert(Math.Min(ownerIndex, owner.TabPages.Count), Me)
                End If
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Only PageClient.BackColor is applied, and only once when the page is created. Header
            ' appearance is ignored, unlike DevExpress, which uses it to paint the tab header.
            If Appearance.PageClient.Options.UseBackColor Then BackColor = Appearance.PageClient.BackColor
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        ' Pages added or selected by the designer (between BeginInit and EndInit) raise no page events.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            initializing = False
            prev = SelectedTab
        End Sub

        Private pending As TabPage, prev As TabPage, bySetter As Boolean, initializing As Boolean

        Public Event SelectedPageChanging As TabPageChangingEventHandler
        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Shadows ReadOnly Property Appearance As New AppearanceObject

        Public Property HeaderLocation As TabHeaderLocation
            Get
                Return CType(Alignment, TabHeaderLocation)
            End Get
            Set(value As TabHeaderLocation)
                Alignment = If(value = TabHeaderLocation.Bottom, TabAlignment.Bottom, If(value = TabHeaderLocation.Left, TabAlignment.Left,
                               If(value = TabHeaderLocation.Right, TabAlignment.Right, TabAlignment.Top)))
            End Set
        End Property

        ' The designer may set it before the pages are added.
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then pending = value : Return
                If value Is SelectedTab Then Return
                If Created Then RaiseEvent SelectedPageChanging(Me, New TabPageChangingEventArgs(value))
                prev = SelectedTab
                bySetter = True
                SelectedTab = value
                bySetter = False
                PageChanged()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If prev Is Nothing Then prev = SelectedTab
            If pending IsNot Nothing AndAlso e.Control Is pending Then
                pending = Nothing
                SelectedTabPage = CType(e.Control, XtraTabPage)
            End If
        End Sub

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            If initializing OrElse bySetter OrElse e.Cancel OrElse e.TabPage Is prev Then Return
            RaiseEvent SelectedPageChanging(Me, New TabPageChangingEventArgs(TryCast(e.TabPage, XtraTabPage)))
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            PageChanged()
        End Sub

        Private Sub PageChanged()
            If initializing OrElse SelectedTab Is prev Then Return
            prev = SelectedTab
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(TryCast(prev, XtraTabPage)))
        End Sub
    End Class

End Namespace
