' Stand-in for DevExpress.XtraEditors.Repository (commercial, not served): repository items, i.e. an editor's Properties.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>
        ''' Both are empty in this stub, so each property set between them reaches the owner editor
        ''' at once through Changed; DevExpress holds those updates back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private fReadOnly As Boolean
        Friend OwnerEdit As BaseEdit

        Public Event EditValueChanged As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Property Name As String
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property NullText As String = ""
        Public Property AllowFocused As Boolean = True
        Public Property AllowMouseWheel As Boolean = True
        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property BorderStyle As BorderStyles
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Property [ReadOnly] As Boolean
            Get
                Return fReadOnly
            End Get
            Set(value As Boolean)
                fReadOnly = value : Changed()
            End Set
        End Property

        ' Tells the editor showing this item to apply it again.
        Friend Sub Changed()
            If OwnerEdit IsNot Nothing AndAlso Not OwnerEdit.IsDisposed Then OwnerEdit.OnPropertiesChanged()
        End Sub

        Friend Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Friend Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub

        ' The text a cell shows for the value.
        Friend Overridable Function GetDisplayText(value As Object) As String
            ' A null or DBNull value shows as an empty string here whatever NullText holds;
            ' DevExpress editors show NullText for such a value.
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If DisplayFormat.FormatType <> FormatType.None Then Return DisplayFormat.GetDisplayText(value)
            Return Convert.ToString(value)
        End Function

        ' A fresh editor that shows and uses this very item (to edit in place): its events are this item's events.
        Friend Function CreateEditor() As BaseEdit
            Dim e = NewEditor()
            If e Is Nothing Then Return New TextEdit With {.ReadOnly = True}
            e.AttachProperties(Me)
            Return e
        End Function

        Friend Overridable Function NewEditor() As BaseEdit
            Return Nothing
        End Function
    End Class

    ' Mask designer settings; a numeric mask makes the text editor's value a number.
    Public Class MaskSettings
        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public Sub [Set](name As String, value As Object)
            values(name) = value
        End Sub
        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    Public Class MaskProperties
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
    End Class

    Public Class ContextImageOptions
        Public Property Image As Image
        Public Property AllowGlyphSkinning As DefaultBoolean
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private fMaxLength As Integer, fCasing As CharacterCasing

        Public ReadOnly Property MaskSettings As New MaskSettings
        Public ReadOnly Property Mask As New MaskProperties
        Public ReadOnly Property ContextImageOptions As New ContextImageOptions
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
        Public Property NullValuePrompt As String
        Public Property ShowNullValuePrompt As XtraEditors.ShowNullValuePromptOptions
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGlyphSkinning As DefaultBoolean

        Public Property MaxLength As Integer
            Get
                Return fMaxLength
            End Get
            Set(value As Integer)
                fMaxLength = value : Changed()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return fCasing
            End Get
            Set(value As CharacterCasing)
                fCasing = value : Changed()
            End Set
        End Property

        Public Overridable Property TextEditStyle As TextEditStyles
            Get
                Return TextEditStyles.Standard
            End Get
            Set(value As TextEditStyles)
            End Set
        End Property

        ' A numeric mask ("n2", "d" with NumericMaskManager) or numeric display format.
        Friend Overridable ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf MaskSettings.Get("MaskManagerType") Is Type AndAlso CType(MaskSettings.Get("MaskManagerType"), Type).Name = "NumericMaskManager" _
                    OrElse DisplayFormat.FormatType = FormatType.Numeric
            End Get
        End Property

        ' .NET format of a numeric mask ("n2", "d").
        Friend ReadOnly Property NumericFormat As String
            Get
                Dim m = TryCast(MaskSettings.Get("mask"), String)
                If m Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(m, "^[nNdDfF]\d*$") Then Return ""
                Return m
            End Get
        End Property

        Friend Overrides Function GetDisplayText(value As Object) As String
            If DisplayFormat.FormatType = FormatType.None AndAlso IsNumeric AndAlso NumericFormat <> "" AndAlso value IsNot Nothing AndAlso
                Not IsDBNull(value) AndAlso Microsoft.VisualBasic.IsNumeric(value) Then Return CDec(value).ToString(NumericFormat)
            Return MyBase.GetDisplayText(value)
        End Function

        Friend Overrides Function NewEditor() As BaseEdit
            Return New TextEdit
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars
        Friend Overrides Function NewEditor() As BaseEdit
            Return New MemoEdit
        End Function
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private fStyle As TextEditStyles

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            Buttons.Owner = Me
        End Sub

        Public ReadOnly Property Buttons As New EditorButtonCollection

        Public Overrides Property TextEditStyle As TextEditStyles
            Get
                Return fStyle
            End Get
            Set(value As TextEditStyles)
                fStyle = value : Changed()
            End Set
        End Property

        Friend Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Friend Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New ButtonEdit
        End Function
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemButtonEdit
        Friend Overrides Function NewEditor() As BaseEdit
            Return New MemoExEdit
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum ShowNullValuePromptOptions
        [Default]
        Never
        EditorFocused
        EditorReadOnly
        EmptyValue
        Always
    End Enum

End Namespace
