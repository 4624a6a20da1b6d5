' Stand-in for DevExpress.XtraEditors panels and lists (commercial, not served): SplitContainerControl (two panels and a
' draggable splitter), SeparatorControl, XtraScrollableControl, CheckedListBoxControl (on a CheckedListBox), FilterControl.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors

    Public Enum SplitFixedPanel
        None
        Panel1
        Panel2
    End Enum

    Public Enum SplitPanelVisibility
        Both
        Panel1
        Panel2
    End Enum

    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' This stub only stores MinSize, and the container's layout and splitter dragging never
        ''' read it, whereas DevExpress stops a panel from being sized below its MinSize.
        ''' </summary>
        Public Property MinSize As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private Const Gap As Integer = 6
        Private fPos As Integer = 100, fHorizontal As Boolean = True, fVisibility As SplitPanelVisibility, dragging As Boolean

        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public Property FixedPanel As SplitFixedPanel = SplitFixedPanel.Panel1

        Public Sub New()
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub

        Public Property Horizontal As Boolean
            Get
                Return fHorizontal
            End Get
            Set(value As Boolean)
                fHorizontal = value : PerformLayout()
            End Set
        End Property

        ' Size of the fixed panel (Panel1 unless FixedPanel is Panel2).
        Public Property SplitterPosition As Integer
            Get
                Return fPos
            End Get
            Set(value As Integer)
                fPos = Math.Max(0, value) : PerformLayout()
            End Set
        End Property

        Public Property PanelVisibility As SplitPanelVisibility
            Get
                Return fVisibility
            End Get
            Set(value As SplitPanelVisibility)
                fVisibility = value : PerformLayout()
            End Set
        End Property

        Private ReadOnly Property Length As Integer
            Get
                Return If(fHorizontal, Width, Height)
            End Get
        End Property

        Private ReadOnly Property Panel1Length As Integer
            Get
                Dim l = If(FixedPanel = SplitFixedPanel.Panel2, Length - Gap - fPos, fPos)
                Return Math.Max(0, Math.Min(l, Length - Gap))
            End Get
        End Property

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Panel1.Visible = fVisibility <> SplitPanelVisibility.Panel2
            Panel2.Visible = fVisibility <> SplitPanelVisibility.Panel1
            If fVisibility = SplitPanelVisibility.Panel1 Then Panel1.SetBounds(0, 0, Width, Height) : Return
            If fVisibility = SplitPanelVisibility.Panel2 Then Panel2.SetBounds(0, 0, Width, Height) : Return
            Dim p1 = Panel1Length
            If fHorizontal Then
                Panel1.SetBounds(0, 0, p1, Height)
                Panel2.SetBounds(p1 + Gap, 0, Math.Max(0, Width - p1 - Gap), Height)
            Else
                Panel1.SetBounds(0, 0, Width, p1)
                Panel2.SetBounds(0, p1 + Gap, Width, Math.Max(0, Height - p1 - Gap))
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If fVisibility = SplitPanelVisibility.Both Then Cursor = If(fHorizontal, Cursors.VSplit, Cursors.HSplit)
            If Not dragging Then Return
            Dim p1 = Math.Max(0, Math.Min(Length - Gap, If(fHorizontal, e.X, e.Y)))
            SplitterPosition = If(FixedPanel = SplitFixedPanel.Panel2, Length - Gap - p1, p1)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            dragging = e.Button = MouseButtons.Left AndAlso fVisibility = SplitPanelVisibility.Both
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            dragging = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A thin horizontal line.
    Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            Height = 20
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y = Padding.Top + (Height - Padding.Vertical) \ 2
            e.Graphics.DrawLine(SystemPens.ControlDark, Padding.Left, y, Width - Padding.Right, y)
        End Sub
    End Class

    Public Class XtraScrollableControl
        Inherits ScrollableControl
        Public Sub New()
            AutoScroll = True
        End Sub
    End Class

    ' A check list of CheckedListBoxItem; an item's CheckState is the truth, the list shows it.
    Public Class CheckedListBoxControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private ReadOnly list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False}
        Private syncing As Boolean

        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        ''' <summary>
        ''' This stub only stores BorderStyle and does not change how the list is drawn, unlike
        ''' DevExpress, which draws the border it names.
        ''' </summary>
        Public Property BorderStyle As BorderStyles

        Public Event CheckMemberChanged As EventHandler

        Public Sub New()
            Controls.Add(list)
            Items.OnChange = AddressOf Reload
            AddHandler list.ItemCheck, Sub(s, e)
                                           If syncing Then Return
                                           syncing = True
                                           Items(e.Index).CheckState = e.NewValue
                                           syncing = False
                                       End Sub
            AddHandler list.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler list.Click, Sub(s, e) OnClick(e)
            AddHandler list.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler list.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        Public Property MultiColumn As Boolean
            Get
                Return list.MultiColumn
            End Get
            Set(value As Boolean)
                list.MultiColumn = value
            End Set
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property CheckedItemsCount As Integer
            Get
                Return Items.Where(Function(i) i.CheckState = CheckState.Checked).Count()
            End Get
        End Property

        Public Function GetItemChecked(index As Integer) As Boolean
            Return Items(index).CheckState = CheckState.Checked
        End Function

        Public Sub SetItemChecked(index As Integer, value As Boolean)
            Items(index).CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Public Sub CheckAll()
            For Each i In Items
                i.CheckState = CheckState.Checked
            Next
        End Sub

        Public Sub UnCheckAll()
            For Each i In Items
                i.CheckState = CheckState.Unchecked
            Next
        End Sub

        Private Sub Reload()
            If syncing Then Return
            If list.Items.Count = Items.Count AndAlso Enumerable.Range(0, Items.Count).All(Function(i) list.Items(i) Is Items(i)) Then Sync() : Return
            syncing = True
            list.Items.Clear()
            For Each i In Items
                list.Items.Add(i, i.CheckState)
            Next
            syncing = False
        End Sub

        Private Sub Sync()
            syncing = True
            For i = 0 To Math.Min(Items.Count, list.Items.Count) - 1
                If list.GetItemCheckState(i) <> Items(i).CheckState Then list.SetItemCheckState(i, Items(i).CheckState)
            Next
            syncing = False
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            list.Focus()
        End Sub
    End Class

    ' Edits a filter criteria as text in the criteria language.
    Public Class FilterControl
        Inherits Control

        Private ReadOnly box As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Vertical}

        Public Sub New()
            Controls.Add(box)
        End Sub

        ''' <summary>
        ''' This stub only stores SourceControl, whereas DevExpress takes the columns offered for
        ''' filtering from it.
        ''' </summary>
        Public Property SourceControl As Object

        ''' <summary>
        ''' This stub edits criteria as plain text in a TextBox, parsed on every read and written
        ''' back through ToString, whereas DevExpress shows a visual tree of conditions.
        ''' </summary>
        Public Property FilterCriteria As DevExpress.Data.Filtering.CriteriaOperator
            Get
                Return DevExpress.Data.Filtering.CriteriaOperator.Parse(box.Text)
            End Get
            Set(value As DevExpress.Data.Filtering.CriteriaOperator)
                box.Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

End Namespace
