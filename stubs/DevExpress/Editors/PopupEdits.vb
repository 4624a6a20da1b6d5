' Stand-in for DevExpress.XtraEditors drop-down editors (commercial, not served): LookUpEdit, ComboBoxEdit,
' ImageComboBoxEdit, CheckedComboBoxEdit and their repository items; the drop-down is a ToolStripDropDown.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ' A button editor whose Combo/DropDown button (or Alt+Down, F4) opens a drop-down.
    Public MustInherit Class PopupBaseEdit
        Inherits ButtonEdit

        Private drop As ToolStripDropDown

        Protected Overrides Sub OnButtonClick(e As ButtonPressedEventArgs)
            If e.Button.Kind = ButtonPredefines.Combo OrElse e.Button.Kind = ButtonPredefines.DropDown Then
                ShowPopup()
            Else
                MyBase.OnButtonClick(e)
            End If
        End Sub

        Protected Overrides Sub OnChildKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.F4 OrElse (e.KeyCode = Keys.Down AndAlso e.Alt) Then
                ShowPopup()
                e.Handled = True
                Return
            End If
            MyBase.OnChildKeyDown(e)
        End Sub

        Protected MustOverride Function CreatePopupControl() As Control

        Public Sub ShowPopup()
            If Properties.ReadOnly OrElse Not Enabled Then Return
            ClosePopup()
            Dim c = CreatePopupControl()
            If c Is Nothing Then Return
            c.Width = Math.Max(c.Width, Width)
            drop = New ToolStripDropDown With {.AutoClose = True, .Padding = Padding.Empty}
            drop.Items.Add(New ToolStripControlHost(c) With {.AutoSize = False, .Size = c.Size, .Margin = Padding.Empty, .Padding = Padding.Empty})
            drop.Show(Me, New Point(0, Height))
            c.Focus()
        End Sub

        ' Escape dismisses the drop-down first: Mono keeps a shown one as its keyboard capture until then, and asks
        ' it for its handle on the next key or click. The editor takes the keys again.
        Public Sub ClosePopup()
            If drop IsNot Nothing Then
                Dim esc = Message.Create(drop.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
                drop.PreProcessMessage(esc)
                drop.Close()
                drop.Dispose()
                drop = Nothing
                Focus()
            End If
        End Sub
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemLookUpEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return DirectCast(fProperties, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' In this stub a GridLookUpEdit drops down the same plain DataGridView as LookUpEdit, with one
    ''' text column per field of the rows; DevExpress shows its rows in a GridControl laid out by
    ''' Properties.PopupView.
    ''' </summary>
    Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemGridLookUpEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return DirectCast(fProperties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
    End Class

    ' Lists the rows of Properties.DataSource; EditValue is the ValueMember of the chosen row, the text its DisplayMember.
    Public MustInherit Class LookUpEditBase
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return DirectCast(fProperties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        Friend Property ItemIndex As Integer
            Get
                Return Properties.IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                Dim rows = Properties.Rows
                EditValue = If(value >= 0 AndAlso value < rows.Count, Properties.GetValue(rows(value), Properties.ValueMember), Nothing)
            End Set
        End Property

        Protected Overrides Function ParseText(t As String) As Object
            Return EditValue
        End Function

        Protected Overrides Function DisplayText(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            ' The text box is made read-only, so typing never searches or completes a row here and
            ' SearchMode is only stored; DevExpress's LookUpEdit lets the user type to find a row,
            ' as its default AutoComplete search mode does.
            Box.ReadOnly = True
            ShowValue()
        End Sub

        Protected Overrides Sub OnChildKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) AndAlso Not e.Alt AndAlso Not Properties.ReadOnly Then
                ItemIndex = Math.Max(0, Math.Min(Properties.Rows.Count - 1, ItemIndex + If(e.KeyCode = Keys.Down, 1, -1)))
                e.Handled = True
                Return
            End If
            If e.KeyCode = Keys.Delete AndAlso Not Properties.ReadOnly Then
                EditValue = Nothing
                e.Handled = True
                Return
            End If
            MyBase.OnChildKeyDown(e)
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim p = Properties
            If p.Rows.Count = 0 Then Return Nothing
            Dim lp = TryCast(p, RepositoryItemLookUpEdit)
            Dim g As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .RowHeadersVisible = False,
                .ColumnHeadersVisible = lp Is Nothing OrElse lp.ShowHeader, .BackgroundColor = SystemColors.Window, .Height = Math.Min(220, 26 + 22 * p.Rows.Count),
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
            Dim cols = If(lp Is Nothing, New List(Of LookUpColumnInfo), lp.Columns.Where(Function(c) c.Visible).ToList())
            If cols.Count = 0 Then cols = p.FieldNames.Select(Function(n) New LookUpColumnInfo(n, n)).ToList()
            For Each c In cols
                Dim gc As New DataGridViewTextBoxColumn With {.HeaderText = c.Caption, .FillWeight = Math.Max(1, c.Width)}
                If c.FormatInfo.FormatType <> FormatType.None AndAlso c.FormatInfo.FormatString <> "" Then gc.DefaultCellStyle.Format = c.FormatInfo.FormatString
                g.Columns.Add(gc)
            Next
            g.Width = Math.Max(Width, If(p.PopupWidth > 0, p.PopupWidth, 0))
            For Each r In p.Rows
                g.Rows.Add(cols.Select(Function(c) p.GetValue(r, c.FieldName)).ToArray())
            Next
            Dim idx = ItemIndex
            AddHandler g.VisibleChanged, Sub(s, e)
                                             If g.Visible AndAlso idx >= 0 AndAlso idx < g.Rows.Count AndAlso g.Columns.Count > 0 Then g.CurrentCell = g.Rows(idx).Cells(0)
                                         End Sub
            Dim pick = Sub()
                           If g.CurrentRow IsNot Nothing Then ItemIndex = g.CurrentRow.Index
                           ClosePopup()
                       End Sub
            AddHandler g.CellClick, Sub(s, e) If e.RowIndex >= 0 Then pick()
            AddHandler g.KeyDown, Sub(s, e)
                                      If e.KeyCode = Keys.Enter Then pick() : e.Handled = True
                                      If e.KeyCode = Keys.Escape Then ClosePopup()
                                  End Sub
            Return g
        End Function
    End Class

    ' Lists Properties.Items; EditValue is the chosen item or the typed text.
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Event SelectedIndexChanged As EventHandler
        Private lastIndex As Integer = -1

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return DirectCast(fProperties, RepositoryItemComboBox)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.IndexOfValue(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.ItemValue(Properties.Items(value)), Nothing)
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim i = SelectedIndex
                Return If(i >= 0, Properties.Items(i), Nothing)
            End Get
            Set(value As Object)
                EditValue = Properties.ItemValue(value)
            End Set
        End Property

        Protected Overrides Function ParseText(t As String) As Object
            For Each it In Properties.Items
                If Convert.ToString(it) = t Then Return Properties.ItemValue(it)
            Next
            Return t
        End Function

        Protected Overrides Function DisplayText(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim i = SelectedIndex
            If i <> lastIndex Then
                lastIndex = i
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub OnChildKeyDown(e As KeyEventArgs)
            If (e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up) AndAlso Not e.Alt AndAlso Not Properties.ReadOnly AndAlso Properties.Items.Count > 0 Then
                SelectedIndex = Math.Max(0, Math.Min(Properties.Items.Count - 1, SelectedIndex + If(e.KeyCode = Keys.Down, 1, -1)))
                e.Handled = True
                Return
            End If
            MyBase.OnChildKeyDown(e)
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim l As New ListBox With {.IntegralHeight = False, .Height = Math.Min(200, Math.Max(1, Properties.Items.Count) * 16 + 4)}
            For Each it In Properties.Items
                l.Items.Add(it)
            Next
            l.SelectedIndex = SelectedIndex
            Dim pick = Sub()
                           If l.SelectedIndex >= 0 Then SelectedIndex = l.SelectedIndex
                           ClosePopup()
                       End Sub
            AddHandler l.Click, Sub(s, e) pick()
            AddHandler l.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter Then pick()
            Return l
        End Function
    End Class

    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemImageComboBox
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return DirectCast(fProperties, RepositoryItemImageComboBox)
            End Get
        End Property

    End Class

    ' Checks items in a drop-down; EditValue is the checked values joined with the separator (", ").
    Public Class CheckedComboBoxEdit
        Inherits PopupBaseEdit

        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckedComboBoxEdit
        End Function

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return DirectCast(fProperties, RepositoryItemCheckedComboBoxEdit)
            End Get
        End Property

        ' Takes EditValue from the checked items.
        Public Sub RefreshEditValue()
            Dim vals = Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) Convert.ToString(i.Value)).ToArray()
            EditValue = If(vals.Length = 0, Nothing, String.Join(Properties.SeparatorChar & " ", vals))
        End Sub

        Protected Overrides Sub OnEditValueSet()
            Dim parts = Convert.ToString(EditValue).Split(Properties.SeparatorChar).Select(Function(s) s.Trim()).ToList()
            For Each i In Properties.Items
                i.CheckState = If(parts.Contains(Convert.ToString(i.Value).Trim()), CheckState.Checked, CheckState.Unchecked)
            Next
            MyBase.OnEditValueSet()
        End Sub

        Protected Overrides Function ParseText(t As String) As Object
            Return EditValue
        End Function

        Protected Overrides Function DisplayText(value As Object) As String
            Dim items = Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.ToString()).ToArray()
            Return String.Join(Properties.SeparatorChar & " ", items)
        End Function

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Box.ReadOnly = True
            Dim p = Properties
            If p.DataSource IsNot Nothing Then
                p.Items.Clear()
                For Each r In p.Rows
                    p.Items.Add(p.GetValue(r, p.ValueMember), Convert.ToString(p.GetValue(r, p.DisplayMember)))
                Next
            End If
        End Sub

        Protected Overrides Function CreatePopupControl() As Control
            Dim l As New CheckedListBox With {.CheckOnClick = True, .IntegralHeight = False, .Height = Math.Min(220, Math.Max(1, Properties.Items.Count) * 18 + 4)}
            For Each it In Properties.Items
                l.Items.Add(it, it.CheckState)
            Next
            ' Each check reaches EditValue as soon as the queued RefreshEditValue runs, and there
            ' is no Select All item and no OK or Cancel button; the DevExpress drop-down shows
            ' those by default and keeps the checks pending until the user accepts them, Cancel
            ' dropping them.
            AddHandler l.ItemCheck, Sub(s, e)
                                        Properties.Items(e.Index).CheckState = e.NewValue
                                        BeginInvoke(New Action(AddressOf RefreshEditValue))
                                    End Sub
            AddHandler l.KeyDown, Sub(s, e) If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then ClosePopup()
            Return l
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)
        Public Sub AddRange(items As Object())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The image index is dropped in this stub, which has no ImageIndex property; DevExpress's
        ''' ImageComboBoxItem keeps it as ImageIndex, and the editor draws that image from
        ''' Properties.SmallImages.
        ''' </summary>
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description : Me.Value = value
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits Collection(Of CheckedListBoxItem)
        Friend OnChange As Action

        Public Overloads Sub Add(value As Object)
            Add(New CheckedListBoxItem(value))
        End Sub
        Public Overloads Sub Add(value As Object, description As String)
            Add(New CheckedListBoxItem(value, description))
        End Sub
        Public Overloads Sub Add(value As Object, isChecked As Boolean)
            Add(New CheckedListBoxItem(value, isChecked))
        End Sub
        Public Overloads Sub Add(value As Object, description As String, checkState As CheckState, enabled As Boolean)
            Add(New CheckedListBoxItem(value, description, checkState) With {.Enabled = enabled})
        End Sub
        Public Sub AddRange(items As CheckedListBoxItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            MyBase.InsertItem(index, item)
            item.Changed = Sub() OnChange?.Invoke()
            OnChange?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            OnChange?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChange?.Invoke()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public MustInherit Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public Property PopupWidth As Integer
        ''' <summary>
        ''' Only stored in this stub; in DevExpress, when true, the outside click that closes the
        ''' drop-down is not passed on to the control under the mouse.
        ''' </summary>
        Public Property SuppressMouseEventOnOuterMouseClick As Boolean
    End Class

    ' Data source of a lookup: rows as a list, values by field name.
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private fDataSource As Object, fValueMember As String = "", fDisplayMember As String = ""

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value : Changed()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return fValueMember
            End Get
            Set(value As String)
                fValueMember = value : Changed()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return fDisplayMember
            End Get
            Set(value As String)
                fDisplayMember = value : Changed()
            End Set
        End Property

        Friend ReadOnly Property Rows As IList
            Get
                If fDataSource Is Nothing Then Return New ArrayList
                Return ListBindingHelper.GetList(fDataSource, Nothing)
            End Get
        End Property

        Friend ReadOnly Property FieldNames As IEnumerable(Of String)
            Get
                Return ListBindingHelper.GetListItemProperties(Rows).Cast(Of PropertyDescriptor).Select(Function(p) p.Name)
            End Get
        End Property

        Friend Function GetValue(row As Object, member As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(member) Then Return row
            Dim p = TypeDescriptor.GetProperties(row).Find(member, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Friend Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse IsDBNull(value) Then Return -1
            Dim rows = Me.Rows
            For i = 0 To rows.Count - 1
                If SameValue(GetValue(rows(i), ValueMember), value) Then Return i
            Next
            Return -1
        End Function

        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If Object.Equals(a, b) Then Return True
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return False
            Return String.Equals(Convert.ToString(a).Trim(), Convert.ToString(b).Trim(), StringComparison.Ordinal)
        End Function

        Friend Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            Dim i = IndexOfValue(keyValue)
            Return If(i < 0, Nothing, Rows(i))
        End Function

        Public Function GetDisplayValueByKeyValue(keyValue As Object) As Object
            Return GetValue(GetDataSourceRowByKeyValue(keyValue), DisplayMember)
        End Function

        Friend Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim row = GetDataSourceRowByKeyValue(value)
            If row Is Nothing Then Return If(Rows.Count = 0, Convert.ToString(value), "")
            Return Convert.ToString(GetValue(row, DisplayMember))
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        ''' <summary>
        ''' ShowFooter is only stored: the stub's grid has no footer, while DevExpress draws one
        ''' with a sizing grip at the bottom of the drop-down.
        ''' </summary>
        Public Property ShowFooter As Boolean = True
        Public Property SearchMode As SearchMode
        Public Property NullStyle As StyleIndeterminate
        Friend Overrides Function NewEditor() As BaseEdit
            Return New LookUpEdit
        End Function
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Friend Overrides Function NewEditor() As BaseEdit
            Return New GridLookUpEdit
        End Function
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection

        ' The value an item stands for (an image combo item's Value, else the item).
        Friend Overridable Function ItemValue(item As Object) As Object
            Return item
        End Function

        Friend Function IndexOfValue(value As Object) As Integer
            For i = 0 To Items.Count - 1
                If RepositoryItemLookUpEditBase.SameValue(ItemValue(Items(i)), value) Then Return i
            Next
            Return -1
        End Function

        Friend Overrides Function GetDisplayText(value As Object) As String
            Dim i = IndexOfValue(value)
            Return If(i >= 0, Convert.ToString(Items(i)), MyBase.GetDisplayText(value))
        End Function
        Friend Overrides Function NewEditor() As BaseEdit
            Return New ComboBoxEdit
        End Function
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Friend Overrides Function ItemValue(item As Object) As Object
            Return If(TypeOf item Is ImageComboBoxItem, CType(item, ImageComboBoxItem).Value, item)
        End Function
        Friend Overrides Function NewEditor() As BaseEdit
            Return New ImageComboBoxEdit
        End Function
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public Property SeparatorChar As Char = ","c

        ' Descriptions of the checked values in a "v1, v2" value.
        Friend Overrides Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim texts = Convert.ToString(value).Split(SeparatorChar).Select(Function(v) v.Trim()).Where(Function(v) v <> "").Select(
                Function(v)
                    Dim it = Items.FirstOrDefault(Function(i) SameValue(i.Value, v))
                    If it IsNot Nothing Then Return it.ToString()
                    Return If(DataSource IsNot Nothing, Convert.ToString(GetDisplayValueByKeyValue(v)), v)
                End Function)
            Return String.Join(SeparatorChar & " ", texts)
        End Function
        Friend Overrides Function NewEditor() As BaseEdit
            Return New CheckedComboBoxEdit
        End Function
    End Class

End Namespace
