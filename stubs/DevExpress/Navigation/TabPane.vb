' Stand-in for DevExpress.XtraBars.Navigation (commercial, not served): TabPane on a TabControl, its pages are TabPages.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation

    ''' <summary>
    ''' Maps navigation pages onto WinForms tab pages: adding a page to Pages also adds it to
    ''' TabPages, and a SelectedPage that is not yet in TabPages is held until that page is added as
    ''' a child control, then selected.
    ''' </summary>
    Public Enum ItemShowMode
        [Default]
        Image
        Text
        ImageAndText
    End Enum

    Public Class NavigationPageBase
        Inherits TabPage

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class TabNavigationPageProperties
        Public Property ShowMode As ItemShowMode
    End Class

    Public Class TabNavigationPage
        Inherits NavigationPageBase
        Public ReadOnly Property Properties As New TabNavigationPageProperties
        Public Property ItemShowMode As ItemShowMode
    End Class

    Public Class NavigationPageCollection
        Inherits Collection(Of NavigationPageBase)
        Private ReadOnly owner As TabPane
        Friend Sub New(owner As TabPane)
            Me.owner = owner
        End Sub
        Public Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As NavigationPageBase)
            MyBase.InsertItem(index, item)
            If Not owner.TabPages.Contains(item) Then owner.TabPages.Add(item)
        End Sub
    End Class

    Public Class TabPane
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Private pending As TabPage

        Public Sub New()
            Pages = New NavigationPageCollection(Me)
        End Sub

        Public ReadOnly Property Pages As NavigationPageCollection
        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public Property RegularSize As Size

        Public Property SelectedPage As NavigationPageBase
            Get
                Return TryCast(SelectedTab, NavigationPageBase)
            End Get
            Set(value As NavigationPageBase)
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then pending = value Else SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If pending IsNot Nothing AndAlso e.Control Is pending Then
                pending = Nothing
                SelectedTab = CType(e.Control, TabPage)
            End If
        End Sub
    End Class

End Namespace
