' Stand-in for DevExpress.XtraEditors.Controls (commercial, not served): editor buttons, lookup columns, list items, enums.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Ellipsis
        Close
        Combo
        DropDown
        Delete
        OK
        Plus
        Minus
        Redo
        Undo
        Search
        Clear
        Up
        Down
        Left
        Right
        SpinUp
        SpinDown
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum StyleIndeterminate
        Inactive
        Unchecked
        Grayed
        Checked
        [False]
    End Enum

    Public Enum CheckBoxStyle
        [Default]
        Office2003
        SvgToggle1
        SvgToggle2
    End Enum

    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Class EditorButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class EditorButton
        Private fVisible As Boolean = True, fEnabled As Boolean = True, fCaption As String, fKind As ButtonPredefines = ButtonPredefines.Ellipsis
        Friend Collection As EditorButtonCollection

        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            fKind = kind
        End Sub

        ''' <summary>
        ''' This stub ignores isLeft, the four appearance objects and toolTipAnchor, and has no
        ''' IsLeft property, whereas DevExpress applies all of them to the button it builds.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut, appearance As AppearanceObject, appearanceHovered As AppearanceObject,
                       appearancePressed As AppearanceObject, appearanceDisabled As AppearanceObject, toolTip As String, tag As Object,
                       superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            fKind = kind : fCaption = caption : Me.Width = width : fEnabled = enabled : fVisible = visible
            If imageOptions IsNot Nothing Then Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut : Me.ToolTip = toolTip : Me.Tag = tag : Me.SuperTip = superTip
        End Sub

        Public Property Kind As ButtonPredefines
            Get
                Return fKind
            End Get
            Set(value As ButtonPredefines)
                fKind = value : Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value : Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value : Changed()
            End Set
        End Property

        Public Property Width As Integer = -1
        Public Property ImageOptions As New EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property Appearance As New AppearanceObject

        Public ReadOnly Property Index As Integer
            Get
                Return If(Collection Is Nothing, -1, Collection.IndexOf(Me))
            End Get
        End Property

        Private Sub Changed()
            If Collection IsNot Nothing Then Collection.Changed()
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Friend Owner As Repository.RepositoryItem

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            item.Collection = Me
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Item(index).Collection = Nothing
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer)
            Me.New(fieldName, caption) : Me.Width = width
        End Sub
        ''' <summary>
        ''' This stub ignores allowSort and gives the column no AllowSort property, whereas
        ''' DevExpress stores the value on the column.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption, width)
            FormatInfo.FormatType = formatType : FormatInfo.FormatString = formatString : Me.Visible = visible : Me.Alignment = alignment : Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public ReadOnly Property FormatInfo As New FormatInfo
        Public Property FormatType As FormatType
            Get
                Return FormatInfo.FormatType
            End Get
            Set(value As FormatType)
                FormatInfo.FormatType = value
            End Set
        End Property
        Public Property FormatString As String
            Get
                Return FormatInfo.FormatString
            End Get
            Set(value As String)
                FormatInfo.FormatString = value
            End Set
        End Property
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)
        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, checkState As CheckState)
            Me.New(value, description) : Me.CheckState = checkState
        End Sub
        Public Sub New(value As Object, isChecked As Boolean)
            Me.Value = value : Me.CheckState = If(isChecked, CheckState.Checked, CheckState.Unchecked)
        End Sub
        Private fState As CheckState
        Friend Changed As Action
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property CheckState As CheckState
            Get
                Return fState
            End Get
            Set(value As CheckState)
                fState = value
                Changed?.Invoke()
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(Description), Convert.ToString(Value), Description)
        End Function
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, displayText As String)
            Me.Value = value : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)

End Namespace
