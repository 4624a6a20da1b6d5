' Stand-in for DevExpress.XtraWizard (commercial, not served): WizardControl shows one page at a time with a title and
' Back / Next / Finish / Cancel buttons, raising SelectedPageChanged and FinishClick.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevExpress.XtraWizard

    Public Enum WizardStyle
        Wizard97
        WizardAero
    End Enum

    Public Class BaseWizardPage
        Inherits Panel

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
    End Class

    Public Class WelcomeWizardPage
        Inherits BaseWizardPage
    End Class

    Public Class CompletionWizardPage
        Inherits BaseWizardPage
    End Class

    ''' <summary>
    ''' Event args here carry only the new page, and no SelectedPageChanging event is raised first;
    ''' DevExpress's WizardPageChangedEventArgs also reports the previous page and the direction of
    ''' the move.
    ''' </summary>
    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
    End Class

    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)

    Public Class WizardPageCollection
        Inherits Collection(Of BaseWizardPage)
        Private ReadOnly owner As WizardControl
        Friend Sub New(owner As WizardControl)
            Me.owner = owner
        End Sub
        Public Sub AddRange(pages As BaseWizardPage())
            For Each p In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            MyBase.InsertItem(index, item)
            If Not owner.Controls.Contains(item) Then owner.Controls.Add(item)
            owner.PerformLayout()
        End Sub
    End Class

    Public Class WizardControl
        Inherits Control
        Implements ISupportInitialize

        Private Const HeaderHeight As Integer = 48, FooterHeight As Integer = 44
        Private fSelected As BaseWizardPage
        Private ReadOnly btnBack As New Button With {.Text = "< Back", .Width = 80}
        Private ReadOnly btnNext As New Button With {.Text = "Next >", .Width = 80}
        Private ReadOnly btnCancel As New Button With {.Text = "Cancel", .Width = 80}

        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event FinishClick As CancelEventHandler

        Public Sub New()
            Pages = New WizardPageCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw, True)
            Controls.AddRange({btnBack, btnNext, btnCancel})
            AddHandler btnBack.Click, Sub(s, e) Stepping(-1)
            AddHandler btnNext.Click, Sub(s, e) Stepping(1)
            AddHandler btnCancel.Click, Sub(s, e) FindForm()?.Close()
        End Sub

        Public ReadOnly Property Pages As WizardPageCollection
        Public Property WizardStyle As WizardStyle

        Public Property SelectedPage As BaseWizardPage
            Get
                If fSelected Is Nothing AndAlso Pages.Count > 0 Then fSelected = Pages(0)
                Return fSelected
            End Get
            Set(value As BaseWizardPage)
                If value Is SelectedPage Then Return
                fSelected = value
                PerformLayout()
                Invalidate()
                RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(value))
            End Set
        End Property

        Private ReadOnly Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(SelectedPage)
            End Get
        End Property

        ' Next on the last page is Finish.
        Private Sub Stepping(delta As Integer)
            ' Back and Next move pages directly here, without first raising PrevClick or
            ' NextClick, so a handler cannot stop the move. DevExpress raises those cancellable
            ' events before changing the page.
            Dim i = SelectedPageIndex + delta
            If delta > 0 AndAlso i >= Pages.Count Then
                RaiseEvent FinishClick(Me, New CancelEventArgs)
            ElseIf i >= 0 AndAlso i < Pages.Count Then
                SelectedPage = Pages(i)
            End If
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim sel = SelectedPage
            For Each p In Pages
                p.SetBounds(0, HeaderHeight, Width, Math.Max(0, Height - HeaderHeight - FooterHeight))
                p.Visible = p Is sel
            Next
            Dim y = Height - FooterHeight + (FooterHeight - btnNext.Height) \ 2
            btnCancel.Location = New Point(Width - btnCancel.Width - 10, y)
            btnNext.Location = New Point(btnCancel.Left - btnNext.Width - 10, y)
            btnBack.Location = New Point(btnNext.Left - btnBack.Width - 6, y)
            Dim i = SelectedPageIndex
            btnBack.Enabled = i > 0
            btnNext.Text = If(i = Pages.Count - 1, "Finish", "Next >")
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim title = If(SelectedPage IsNot Nothing AndAlso SelectedPage.Text <> "", SelectedPage.Text, Text)
            Using f As New Font(Font.FontFamily, Font.Size + 3, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, title, f, New Rectangle(12, 0, Width - 24, HeaderHeight), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End Using
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - FooterHeight, Width, Height - FooterHeight)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PerformLayout()
        End Sub
    End Class

End Namespace
