' Stand-in for small DevExpress parts (commercial, not served): skin colors, the wait form of SplashScreenManager,
' BehaviorManager, HtmlTemplateCollection and RibbonPage (designer components without behaviour here).
Imports System.ComponentModel

Namespace DevExpress.LookAndFeel
    Public NotInheritable Class DXSkinColors
        Public NotInheritable Class ForeColors
            Public Shared ReadOnly Property Critical As Color = Color.Firebrick
            Public Shared ReadOnly Property Question As Color = Color.SteelBlue
            Public Shared ReadOnly Property Warning As Color = Color.DarkOrange
        End Class
    End Class
End Namespace

Namespace DevExpress.XtraSplashScreen

    ' Shows a small "please wait" window until it is closed.
    Public NotInheritable Class SplashScreenManager
        Private Shared waitForm As Form

        Public Shared Sub ShowDefaultWaitForm(caption As String, description As String)
            CloseDefaultWaitForm()
            waitForm = New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen,
                .Size = New Size(260, 90), .Text = caption, .ShowInTaskbar = False, .TopMost = True, .ControlBox = False}
            waitForm.Controls.Add(New Label With {.Text = description, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
            waitForm.Show()
            waitForm.Refresh()
        End Sub

        Public Shared Sub CloseDefaultWaitForm()
            If waitForm IsNot Nothing Then
                waitForm.Close()
                waitForm.Dispose()
                waitForm = Nothing
            End If
        End Sub

        Public Shared Sub CloseForm()
            CloseDefaultWaitForm()
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Html
    Public Class HtmlTemplateCollection
        Inherits Component
    End Class
End Namespace

Namespace DevExpress.Data.Mask
    ' Named by the designer's mask settings (MaskManagerType); TextEdit reads the type to treat its value as a number.
    Public Class NumericMaskManager
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Class RibbonPage
        Inherits System.ComponentModel.Component
        Public Property Name As String
        Public Property Text As String
    End Class
End Namespace
