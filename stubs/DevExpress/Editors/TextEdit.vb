' Stand-in for DevExpress.XtraEditors editors (commercial, not served): BaseEdit, TextEdit, ButtonEdit, MemoEdit on a TextBox.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' Base of all editors: holds EditValue and the repository item (Properties), raises EditValueChanged.
    Public Class BaseEdit
        Inherits Control

        Protected fProperties As RepositoryItem
        Private fEditValue As Object

        Public Sub New()
            fProperties = CreateProperties()
            fProperties.OwnerEdit = Me
            SetStyle(ControlStyles.Selectable, True)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            TabStop = False
            Size = New Size(100, 20)
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function

        ' Shows and uses the given item instead of its own (in-place editing).
        Friend Sub AttachProperties(item As RepositoryItem)
            fProperties.OwnerEdit = Nothing
            fProperties = item
            item.OwnerEdit = Me
            OnPropertiesChanged()
        End Sub

        <Browsable(False)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return fProperties
            End Get
        End Property

        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property AllowHtmlTextInToolTip As DevExpress.Utils.DefaultBoolean
        Public Property ToolTip As String

        Public Overridable Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                If Object.Equals(fEditValue, value) AndAlso (value Is Nothing OrElse fEditValue.GetType() Is value.GetType()) Then Return
                fEditValue = value
                OnEditValueSet()
                OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return fProperties.ReadOnly
            End Get
            Set(value As Boolean)
                fProperties.ReadOnly = value
            End Set
        End Property

        ' Sets the value without showing it again (the user typed it).
        Protected Sub SetEditValueFromUser(value As Object)
            If Object.Equals(fEditValue, value) Then Return
            fEditValue = value
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnEditValueSet()
        End Sub

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            fProperties.RaiseEditValueChanged(Me, e)
        End Sub

        ' Called when a Properties member that changes the look is set.
        Friend Overridable Sub OnPropertiesChanged()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            OnPropertiesChanged()
        End Sub

        Public Overridable Sub SelectAll()
        End Sub

        ' Hooks a child control so its keys and mouse reach the editor's events.
        Protected Sub Forward(c As Control)
            AddHandler c.KeyDown, Sub(s, e) OnChildKeyDown(e)
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            fProperties.RaiseKeyDown(Me, e)
        End Sub

        Protected Overridable Sub OnChildKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso e.Modifiers = Keys.None Then
                MoveNext()
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        ' Focuses the next control in tab order after this editor (and its own parts).
        Private Sub MoveNext()
            Dim f = FindForm()
            If f Is Nothing Then Return
            Dim c As Control = Me
            For i = 0 To 2
                Do
                    c = f.GetNextControl(c, True)
                Loop While c IsNot Nothing AndAlso (c Is Me OrElse Contains(c) OrElse Not (c.CanSelect AndAlso c.TabStop))
                If c IsNot Nothing Then c.Focus() : Return
            Next
        End Sub
    End Class

    ' Text editor: a TextBox; EditValue is the typed text (a number when the format or mask is numeric).
    Public Class TextEdit
        Inherits BaseEdit

        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = Windows.Forms.BorderStyle.FixedSingle}
        Private updating As Boolean

        Public Sub New()
            Controls.Add(Box)
            Forward(Box)
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.Leave, Sub(s, e) ShowValue()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return DirectCast(fProperties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Public Overrides Sub SelectAll()
            Box.SelectAll()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            If Not updating Then SetEditValueFromUser(ParseText(Box.Text))
            OnTextChanged(e)
        End Sub

        ' The value that typed text stands for.
        Protected Overridable Function ParseText(t As String) As Object
            If Properties.IsNumeric Then
                Dim d As Decimal
                If Decimal.TryParse(t, d) Then Return d
                If t.Trim() = "" Then Return If(Properties.AllowNullInput = Utils.DefaultBoolean.True, Nothing, CObj(0D))
            End If
            Return t
        End Function

        Protected Overridable Function DisplayText(value As Object) As String
            Return fProperties.GetDisplayText(value)
        End Function

        Public Event CustomDisplayText As CustomDisplayTextEventHandler

        Protected Sub ShowValue()
            updating = True
            Try
                Dim a As New CustomDisplayTextEventArgs(EditValue, DisplayText(EditValue))
                RaiseEvent CustomDisplayText(Me, a)
                Box.Text = a.DisplayText
            Finally
                updating = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueSet()
            ShowValue()
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            Dim p = Properties
            ' Any TextEditStyle other than Standard only makes the box read-only here; in
            ' DevExpress, HideTextEditor also hides the text and leaves just the buttons.
            Box.ReadOnly = p.ReadOnly OrElse p.TextEditStyle <> TextEditStyles.Standard
            ' A MaxLength of 0 limits typing to 32767 characters in this stub, unlike DevExpress,
            ' where a MaxLength of 0 means the length is not limited.
            Box.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            Box.CharacterCasing = p.CharacterCasing
            If p.Appearance.Options.UseBackColor Then Box.BackColor = p.Appearance.BackColor
            If p.Appearance.Options.UseForeColor Then Box.ForeColor = p.Appearance.ForeColor
            If p.Appearance.Options.UseFont AndAlso p.Appearance.Font IsNot Nothing Then Box.Font = p.Appearance.Font
            If p.Appearance.Options.UseTextOptions Then
                Box.TextAlign = If(p.Appearance.TextOptions.HAlignment = Utils.HorzAlignment.Far, HorizontalAlignment.Right,
                                   If(p.Appearance.TextOptions.HAlignment = Utils.HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End If
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Box.Multiline = True
            Box.AcceptsReturn = True
            Box.ScrollBars = ScrollBars.Vertical
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(fProperties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ' Text editor with buttons; a click (or the button's shortcut key) raises ButtonPressed then ButtonClick.
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly buttonPanel As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            Controls.Add(buttonPanel)
            buttonPanel.BringToFront()
            Box.BringToFront()
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(fProperties, RepositoryItemButtonEdit)
            End Get
        End Property

        ' Raises the button's events as a click on it does.
        Public Sub PerformClick(button As EditorButton)
            If button Is Nothing OrElse Not button.Enabled Then Return
            Dim e As New ButtonPressedEventArgs(button)
            RaiseEvent ButtonPressed(Me, e)
            Properties.RaiseButtonPressed(Me, e)
            OnButtonClick(e)
        End Sub

        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub

        Protected Overrides Sub OnChildKeyDown(e As KeyEventArgs)
            For Each b In Properties.Buttons
                If b.Visible AndAlso b.Shortcut IsNot Nothing AndAlso b.Shortcut.Key <> Keys.None AndAlso b.Shortcut.Key = e.KeyData Then
                    PerformClick(b)
                    e.Handled = True
                    Return
                End If
            Next
            MyBase.OnChildKeyDown(e)
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            For Each old In buttonPanel.Controls.Cast(Of Control).ToArray()
                old.Dispose()
            Next
            For Each b In Properties.Buttons
                If Not b.Visible Then Continue For
                Dim eb = b
                ' Each button is a plain flat WinForms Button showing a small drawn caption such
                ' as "v", "x" or "...", unlike DevExpress, which paints a skinned glyph for each
                ' button kind.
                Dim c As New Button With {.Width = If(b.Width > 0, b.Width, 20), .Height = Math.Max(Height - 2, 18), .Margin = Padding.Empty, .Padding = Padding.Empty, .FlatStyle = FlatStyle.Flat,
                    .Enabled = b.Enabled, .Image = If(b.ImageOptions.Image, Glyph(ButtonText(b))), .Tag = b, .TabStop = False}
                AddHandler c.Click, Sub(s, e) PerformClick(eb)
                buttonPanel.Controls.Add(c)
            Next
        End Sub

        ' A small picture of a button's caption or kind.
        Private Shared Function Glyph(text As String) As Image
            Dim bmp As New Bitmap(Math.Max(14, text.Length * 7 + 2), 14)
            Using g = Graphics.FromImage(bmp), f As New Font(FontFamily.GenericSansSerif, 7.5F, FontStyle.Bold)
                Dim sz = g.MeasureString(text, f)
                g.DrawString(text, f, Brushes.Black, (bmp.Width - sz.Width) / 2, (bmp.Height - sz.Height) / 2)
            End Using
            Return bmp
        End Function

        Private Shared Function ButtonText(b As EditorButton) As String
            If Not String.IsNullOrEmpty(b.Caption) Then Return b.Caption
            Select Case b.Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown : Return "v"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Plus : Return "+"
                Case ButtonPredefines.Minus : Return "-"
                Case ButtonPredefines.OK : Return "ok"
                Case ButtonPredefines.Search : Return "?"
                Case Else : Return "..."
            End Select
        End Function
    End Class

    ' A text with buttons whose item is a RepositoryItemMemoExEdit.
    Public Class MemoExEdit
        Inherits ButtonEdit

        ''' <summary>
        ''' This MemoExEdit is a ButtonEdit with no drop-down memo window, unlike DevExpress, whose
        ''' MemoExEdit edits its text in a pop-up.
        ''' </summary>
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoExEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoExEdit
            Get
                Return DirectCast(fProperties, RepositoryItemMemoExEdit)
            End Get
        End Property
    End Class

End Namespace
