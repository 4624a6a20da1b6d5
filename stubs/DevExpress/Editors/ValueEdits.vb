' Stand-in for DevExpress.XtraEditors value editors (commercial, not served): CheckEdit (CheckBox), DateEdit (MonthCalendar
' drop-down), CalcEdit and SpinEdit (numbers), RadioGroup (RadioButtons), PictureEdit (PictureBox) and their repository items.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' A check box; EditValue is Properties.ValueChecked or ValueUnchecked.
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly box As New CheckBox With {.Dock = DockStyle.Fill, .AutoSize = False}
        Private syncing As Boolean, shown As Boolean

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            Controls.Add(box)
            Forward(box)
            MyBase.EditValue = False
            AddHandler box.CheckedChanged, Sub(s, e)
                                               If Not syncing Then EditValue = If(box.Checked, Properties.ValueChecked, Properties.ValueUnchecked)
                                           End Sub
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return DirectCast(fProperties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return box.Checked
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return box.CheckState
            End Get
            Set(value As CheckState)
                Checked = value = CheckState.Checked
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return box.Text
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property

        ' shown: the state last reported (a click has already changed the box when its value arrives here).
        Protected Overrides Sub OnEditValueSet()
            syncing = True
            box.Checked = RepositoryItemLookUpEditBase.SameValue(EditValue, Properties.ValueChecked) OrElse
                (TypeOf EditValue Is Boolean AndAlso CBool(EditValue) AndAlso TypeOf Properties.ValueChecked Is Boolean)
            syncing = False
            If shown <> box.Checked Then
                shown = box.Checked
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
                Properties.RaiseCheckedChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            box.Focus()
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            box.Text = Properties.Caption
            box.AutoCheck = Not Properties.ReadOnly
            box.CheckAlign = If(Properties.GlyphAlignment = HorzAlignment.Far, ContentAlignment.MiddleRight,
                                If(Properties.GlyphAlignment = HorzAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            OnTextChanged(EventArgs.Empty)
        End Sub
    End Class

    ' A date editor; EditValue is a Date or Nothing, typed text is parsed, the drop-down is a calendar.
    Public Class DateEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return DirectCast(fProperties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As DateTime
            Get
                Return If(TypeOf EditValue Is DateTime, CDate(EditValue), DateTime.MinValue)
            End Get
            Set(value As DateTime)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ParseText(t As String) As Object
            If t.Trim() = "" Then Return Nothing
            Dim d As DateTime
            If DateTime.TryParse(t, d) Then Return d
            Return EditValue
        End Function

        Protected Overrides Sub OnEditValueSet()
            If EditValue IsNot Nothing AndAlso Not TypeOf EditValue Is DateTime AndAlso Not IsDBNull(EditValue) Then
                Dim d As DateTime
                If DateTime.TryParse(Convert.ToString(EditValue), d) Then
                    EditValue = d
                    Return
                End If
            End If
            MyBase.OnEditValueSet()
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim c As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is DateTime Then c.SetDate(CDate(EditValue))
            AddHandler c.DateSelected, Sub(s, e)
                                           Dim old = If(TypeOf EditValue Is DateTime, CDate(EditValue), Date.MinValue)
                                           EditValue = e.Start.Date + old.TimeOfDay
                                           ClosePopup()
                                       End Sub
            AddHandler c.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then ClosePopup()
            Return c
        End Function
    End Class

    ' A number editor; EditValue is a Decimal (0 at first).
    Public Class CalcEdit
        Inherits PopupBaseEdit

        Public Sub New()
            EditValue = 0D
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return DirectCast(fProperties, RepositoryItemCalcEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse IsDBNull(EditValue) OrElse Not IsNumeric(EditValue), 0D, CDec(EditValue))
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        ''' <summary>
        ''' No calculator drops down in this stub, unlike DevExpress's CalcEdit, which opens a
        ''' pop-up calculator.
        ''' </summary>
        Protected Overrides Function CreatePopupControl() As Control
            Return Nothing
        End Function
    End Class

    Public Class SpinEdit
        Inherits CalcEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return DirectCast(fProperties, RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides Sub OnChildKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down) AndAlso Not Properties.ReadOnly Then
                ' Each Up or Down press changes the value by exactly 1, with no minimum or maximum
                ' check and no spin buttons drawn, unlike DevExpress's SpinEdit, which steps by
                ' Properties.Increment within any MinValue and MaxValue that are set.
                Value += If(e.KeyCode = Keys.Up, 1D, -1D)
                e.Handled = True
                Return
            End If
            MyBase.OnChildKeyDown(e)
        End Sub
    End Class

    Public Enum RadioItemHorzAlignment
        Near
        Center
        Far
        Baseline
    End Enum

    ' Radio buttons for Properties.Items; EditValue is the chosen item's Value.
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = True}
        Private syncing As Boolean, lastIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Controls.Add(panel)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return DirectCast(fProperties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If RepositoryItemLookUpEditBase.SameValue(Properties.Items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property

        Protected Overrides Sub OnEditValueSet()
            syncing = True
            Dim i = SelectedIndex
            For j = 0 To panel.Controls.Count - 1
                CType(panel.Controls(j), RadioButton).Checked = (j = i)
            Next
            syncing = False
            If i <> lastIndex Then
                lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            panel.Controls.Clear()
            For Each it In Properties.Items
                Dim item = it
                Dim rb As New RadioButton With {.Text = it.Description, .AutoSize = True, .Enabled = it.Enabled AndAlso Not Properties.ReadOnly}
                AddHandler rb.CheckedChanged, Sub(s, e) If rb.Checked AndAlso Not syncing Then EditValue = item.Value
                Forward(rb)
                panel.Controls.Add(rb)
            Next
            OnEditValueSet()
        End Sub
    End Class

    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly pic As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

        Public Sub New()
            Controls.Add(pic)
            Forward(pic)
        End Sub

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return DirectCast(fProperties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return pic.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueSet()
            If TypeOf EditValue Is Image Then
                pic.Image = CType(EditValue, Image)
            ElseIf TypeOf EditValue Is Byte() Then
                pic.Image = Image.FromStream(New IO.MemoryStream(CType(EditValue, Byte())))
            Else
                pic.Image = Nothing
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Class RadioGroupItemCollection
        Inherits Collection(Of RadioGroupItem)
        Friend OnChange As Action
        Public Sub AddRange(items As RadioGroupItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            OnChange?.Invoke()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class CheckBoxOptions
        ''' <summary>
        ''' Style is stored but never changes how the check box looks here, unlike DevExpress, where
        ''' it picks the check glyph.
        ''' </summary>
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private fCaption As String = "", fAlign As HorzAlignment

        Public Event CheckedChanged As EventHandler

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : Changed()
            End Set
        End Property

        Public Property GlyphAlignment As HorzAlignment
            Get
                Return fAlign
            End Get
            Set(value As HorzAlignment)
                fAlign = value : Changed()
            End Set
        End Property

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property NullStyle As StyleIndeterminate
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions

        Friend Sub RaiseCheckedChanged(sender As Object, e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

        Friend Overrides Function NewEditor() As BaseEdit
            Return New CheckEdit
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Friend Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If Not TypeOf value Is DateTime Then
                Dim d As DateTime
                If Not DateTime.TryParse(Convert.ToString(value), d) Then Return Convert.ToString(value)
                value = d
            End If
            Dim f = DisplayFormat.FormatString
            If String.IsNullOrEmpty(f) Then f = TryCast(MaskSettings.Get("mask"), String)
            If String.IsNullOrEmpty(f) Then f = "d"
            Return CDate(value).ToString(f)
        End Function
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
        ''' <summary>
        ''' CalendarTimeProperties and CalendarTimeEditing are stored but never read; the
        ''' MonthCalendar drop-down edits only the date and keeps the old time of day, unlike
        ''' DevExpress, which can show a time editor in the calendar.
        ''' </summary>
        Public Property CalendarTimeEditing As DefaultBoolean
        Friend Overrides Function NewEditor() As BaseEdit
            Return New DateEdit
        End Function
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemPopupBase
        Friend Overrides ReadOnly Property IsNumeric As Boolean
            Get
                Return True
            End Get
        End Property
        Friend Overrides Function NewEditor() As BaseEdit
            Return New CalcEdit
        End Function
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemCalcEdit
        Friend Overrides Function NewEditor() As BaseEdit
            Return New SpinEdit
        End Function
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Sub New()
            Items.OnChange = AddressOf Changed
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection
        ''' <summary>
        ''' ItemHorzAlignment is stored but never read; the radio buttons always flow and wrap in a
        ''' FlowLayoutPanel, unlike DevExpress, which aligns the items by this setting.
        ''' </summary>
        Public Property ItemHorzAlignment As XtraEditors.RadioItemHorzAlignment
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Friend Overrides Function NewEditor() As BaseEdit
            Return New PictureEdit
        End Function
    End Class

    Public Class RepositoryItemHypertextLabel
        Inherits RepositoryItem
    End Class

End Namespace
