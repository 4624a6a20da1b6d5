' Stand-in for DevExpress header buttons (commercial, not served): GroupControl's custom header buttons and their click args.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
    End Interface
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl

    Public Class ButtonImageOptions
        Public Property Image As Image
    End Class

    Public Class GroupBoxButton
        Implements ButtonPanel.IBaseButton

        Public Sub New()
        End Sub

        ''' <summary>
        ''' This stub ignores useCaption, width, useImage, superTip and groupIndex and has no
        ''' properties for them, whereas DevExpress keeps each of them on the button.
        ''' </summary>
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As DevExpress.XtraBars.Docking2010.ButtonStyle, toolTip As String,
                       width As Integer, enabled As Boolean, tag As Object, visible As Boolean, checked As Boolean, useImage As Boolean,
                       superTip As SuperToolTip, groupIndex As Integer)
            Me.Caption = caption : Me.ImageOptions = If(imageOptions, New ButtonImageOptions) : Me.Style = style : Me.ToolTip = toolTip
            Me.Enabled = enabled : Me.Tag = tag : Me.Visible = visible : Me.Checked = checked
        End Sub

        Public Property Caption As String
        Public Property ImageOptions As New ButtonImageOptions
        Public Property Style As DevExpress.XtraBars.Docking2010.ButtonStyle
        Public Property ToolTip As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Checked As Boolean
    End Class

    Public Class BaseButtonCollection
        Inherits Collection(Of ButtonPanel.IBaseButton)
        Private ReadOnly onChange As Action

        Friend Sub New(onChange As Action)
            Me.onChange = onChange
        End Sub

        Public Sub AddRange(buttons As ButtonPanel.IBaseButton())
            For Each b In buttons
                Items.Add(b)
            Next
            onChange()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ButtonPanel.IBaseButton)
            MyBase.InsertItem(index, item)
            onChange()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum

    Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As XtraEditors.ButtonPanel.IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As XtraEditors.ButtonPanel.IBaseButton
    End Class

    Public Delegate Sub BaseButtonEventHandler(sender As Object, e As BaseButtonEventArgs)

End Namespace
