' Stand-in for DevExpress.XtraGrid.Views.Grid options and event args (commercial, not served).
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Grid

    ''' <summary>
    ''' Holds grid view options as auto-properties with defaults, event-argument classes with their
    ''' delegates, and a hit-info type whose InRow and InRowCell are derived from HitTest. Only the
    ''' Editable, MultiSelect, MultiSelectMode, ShowFooter, ShowIndicator and ColumnAutoWidth
    ''' setters call Notify, which runs the owning view's Changed callback when one is set.
    ''' </summary>
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    ' Options whose change redraws the grid tell their view through Changed.
    Public MustInherit Class ViewOptionsBase
        Friend Changed As Action
        Protected Sub Notify()
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    Public Class GridOptionsBehavior
        Inherits ViewOptionsBase
        Private fEditable As Boolean = True
        Public Property Editable As Boolean
            Get
                Return fEditable
            End Get
            Set(value As Boolean)
                fEditable = value : Notify()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AllowFixedGroups As DefaultBoolean = DefaultBoolean.Default
        Public Property AutoExpandAllGroups As Boolean
        Public Property PopulateServiceColumns As Boolean
    End Class

    Public Class GridOptionsSelection
        Inherits ViewOptionsBase
        Private fMulti As Boolean, fMode As GridMultiSelectMode
        Public Property MultiSelect As Boolean
            Get
                Return fMulti
            End Get
            Set(value As Boolean)
                fMulti = value : Notify()
            End Set
        End Property
        Public Property MultiSelectMode As GridMultiSelectMode
            Get
                Return fMode
            End Get
            Set(value As GridMultiSelectMode)
                fMode = value : Notify()
            End Set
        End Property
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property CheckBoxSelectorField As String = ""
    End Class

    Public Class GridOptionsView
        Inherits ViewOptionsBase
        Private fFooter As Boolean, fIndicator As Boolean = True, fAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
            Get
                Return fFooter
            End Get
            Set(value As Boolean)
                fFooter = value : Notify()
            End Set
        End Property
        Public Property ShowIndicator As Boolean
            Get
                Return fIndicator
            End Get
            Set(value As Boolean)
                fIndicator = value : Notify()
            End Set
        End Property
        Public Property ColumnAutoWidth As Boolean
            Get
                Return fAutoWidth
            End Get
            Set(value As Boolean)
                fAutoWidth = value : Notify()
            End Set
        End Property
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ColumnHeaderAutoHeight As DefaultBoolean = DefaultBoolean.Default
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property RowAutoHeight As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
    End Class

    Public Class GridOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property BandPanel As New AppearanceObject
    End Class

    Public Class InitNewRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
    End Class

    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    Public Class PopupMenuShowingEventArgs
        Inherits EventArgs
        Friend Sub New(hitInfo As ViewInfo.GridHitInfo, point As Point)
            Me.HitInfo = hitInfo : Me.Point = point
        End Sub
        Public ReadOnly Property HitInfo As ViewInfo.GridHitInfo
        Public ReadOnly Property Point As Point
        Public Property Allow As Boolean = True
    End Class

    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Enum GridHitTest
        None
        Column
        ColumnPanel
        RowIndicator
        RowCell
        Row
        EmptyRow
        Footer
    End Enum

    Public Class GridHitInfo
        Public Property HitTest As GridHitTest
        Public ReadOnly Property InRowCell As Boolean
            Get
                Return HitTest = GridHitTest.RowCell
            End Get
        End Property
        ' On a row: one of its cells, its indicator, or the row itself.
        Public ReadOnly Property InRow As Boolean
            Get
                Return HitTest = GridHitTest.Row OrElse HitTest = GridHitTest.RowCell OrElse HitTest = GridHitTest.RowIndicator
            End Get
        End Property
    End Class

End Namespace
