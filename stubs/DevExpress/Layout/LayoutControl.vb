' Stand-in for DevExpress.XtraLayout (commercial, not served): LayoutControl stacks the controls of its Root group's items
' vertically, each after its caption.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout.Utils
    ''' <summary>
    ''' Layout groups, items and table definitions only hold properties; LayoutControl alone acts,
    ''' placing the controls of Root's direct LayoutControlItems on each layout pass, which setting
    ''' Root and calling EndInit trigger.
    ''' </summary>
    Public Enum LayoutMode
        Regular
        Flow
        Table
    End Enum
End Namespace

Namespace DevExpress.XtraLayout

    Public Class ColumnDefinition
        Public Property SizeType As SizeType
        Public Property Width As Double
    End Class

    Public Class RowDefinition
        Public Property SizeType As SizeType
        Public Property Height As Double
    End Class

    Public Class OptionsTableLayoutGroup
        Public ReadOnly Property ColumnDefinitions As New DefinitionList(Of ColumnDefinition)
        Public ReadOnly Property RowDefinitions As New DefinitionList(Of RowDefinition)
    End Class

    Public Class DefinitionList(Of T)
        Inherits List(Of T)
        Public Overloads Sub AddRange(items As T())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property Text As String
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Property AllowHotTrack As Boolean = True
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New DefinitionList(Of BaseLayoutItem)
        Public ReadOnly Property OptionsTableLayoutGroup As New OptionsTableLayoutGroup
        Public Property LayoutMode As Utils.LayoutMode
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
    End Class

    Public Class LayoutControl
        Inherits Control
        Implements ISupportInitialize

        Private fRoot As New LayoutControlGroup
        Private ReadOnly captions As New Dictionary(Of LayoutControlItem, Label)

        Public Property Root As LayoutControlGroup
            Get
                Return fRoot
            End Get
            Set(value As LayoutControlGroup)
                fRoot = value : PerformLayout()
            End Set
        End Property

        ''' <summary>
        ''' In this stub, each item's Location and Size, nested groups and table definitions are
        ''' ignored, unlike DevExpress, which places items by them.
        ''' </summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim y = 4
            For Each it In fRoot.Items.OfType(Of LayoutControlItem)()
                If it.Control Is Nothing Then Continue For
                If it.Control.Parent IsNot Me Then Controls.Add(it.Control)
                Dim x = 4
                If it.TextVisible AndAlso Not String.IsNullOrEmpty(it.Text) Then
                    Dim l As Label = Nothing
                    If Not captions.TryGetValue(it, l) Then
                        l = New Label With {.AutoSize = False}
                        captions(it) = l
                        Controls.Add(l)
                    End If
                    l.Text = it.Text
                    l.SetBounds(x, y, Math.Max(60, it.TextSize.Width + 6), it.Control.Height)
                    x = l.Right + 4
                End If
                it.Control.SetBounds(x, y, Math.Max(20, Width - x - 4), it.Control.Height)
                y += it.Control.Height + 4
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
