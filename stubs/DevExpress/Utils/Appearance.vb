' Stand-in for DevExpress.Utils (commercial, not served): appearance, formatting, shortcuts and tooltips.
Imports System.ComponentModel
Imports System.Globalization

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum GroupStyle
        [Default]
        Standard
        Light
        Title
        Card
        Shadow
    End Enum

    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
        AfterCaptionText
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property Trimming As Trimming
    End Class

    Public Class AppearanceObject
        ''' <summary>
        ''' Setting Font, ForeColor, BackColor or BorderColor here leaves the matching Use flag in
        ''' Options unchanged, unlike DevExpress, where assigning the property turns that flag on.
        ''' </summary>
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property FontStyleDelta As FontStyle
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property Name As String
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider

        ' Text of a value as the formatted display would show it.
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If String.IsNullOrEmpty(FormatString) OrElse FormatType = FormatType.None Then Return Convert.ToString(value)
            Dim f = FormatString
            If Not f.Contains("{") Then f = "{0:" & f & "}"
            Try
                If FormatType = FormatType.Numeric AndAlso TypeOf value Is String Then
                    Dim d As Decimal
                    If Decimal.TryParse(CStr(value), d) Then value = d
                ElseIf FormatType = FormatType.DateTime AndAlso TypeOf value Is String Then
                    Dim t As DateTime
                    If DateTime.TryParse(CStr(value), t) Then value = t
                End If
                Return String.Format(If(Format, CultureInfo.CurrentCulture), f, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class KeyShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
    End Class

    Public Class ToolTipItem
        Public Property Text As String
        Public Property LeftIndent As Integer
    End Class

    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Public Class ToolTipSeparatorItem
        Inherits ToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Where(Function(i) i.Text IsNot Nothing).Select(Function(i) i.Text))
        End Function
    End Class

End Namespace
