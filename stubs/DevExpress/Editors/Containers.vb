' Stand-in for DevExpress.XtraEditors forms and containers (commercial, not served): XtraForm, XtraUserControl,
' LabelControl, SimpleButton, PanelControl, GroupControl (caption with header buttons), XtraMessageBox.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form

        Friend ReadOnly BarManagers As New List(Of DevExpress.XtraBars.BarManager)

        Public Sub New()
            IconOptions = New FormIconOptions(Me)
        End Sub

        Public ReadOnly Property IconOptions As FormIconOptions

        ' Mono on an X server without a window manager gives the keys to no window when a dialog closes: the form that
        ' had them when this dialog opened takes them again.
        Private opener As Form

        Protected Overrides Sub OnLoad(e As EventArgs)
            If Modal Then opener = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot Me AndAlso f.ContainsFocus)
            MyBase.OnLoad(e)
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            MyBase.OnFormClosed(e)
            If opener IsNot Nothing AndAlso Not opener.IsDisposed Then opener.BeginInvoke(New MethodInvoker(Sub() If opener.ActiveControl IsNot Nothing Then opener.ActiveControl.Focus()))
        End Sub

        ' Control.DeviceDpi (.NET 4.7) is missing under Mono: the screen's DPI.
        Public Shadows ReadOnly Property DeviceDpi As Integer
            Get
                Using g = CreateGraphics()
                    Return CInt(g.DpiY)
                End Using
            End Get
        End Property

        ' Bar item shortcuts come first, before the focused control sees the key.
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            For Each m In BarManagers.ToArray()
                If m.ProcessShortcut(keyData) Then Return True
            Next
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class

    Public Class FormIconOptions
        Private ReadOnly form As Form
        Private fIcon As Icon
        Friend Sub New(form As Form)
            Me.form = form
        End Sub
        ''' <summary>
        ''' Image is only stored in this stub, while the real IconOptions also shows it as the
        ''' form's icon.
        ''' </summary>
        Public Property Image As Image
        Public Property Icon As Icon
            Get
                Return fIcon
            End Get
            Set(value As Icon)
                fIcon = value
                If value IsNot Nothing Then form.Icon = value
            End Set
        End Property
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Class LabelControl
        Inherits Label

        Private fMode As LabelAutoSizeMode

        Public Sub New()
            AutoSize = True
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Appearance is read once, when the control is created, so later changes to it show
            ' nothing in this stub, unlike DevExpress, which applies each change as it is made.
            Apply(Me, Appearance)
            If Appearance.FontStyleDelta <> FontStyle.Regular Then Font = New Font(Font, Font.Style Or Appearance.FontStyleDelta)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        ''' <summary>
        ''' Any mode but None turns on plain AutoSize here, so Vertical grows the label both ways
        ''' instead of wrapping its text at a fixed width as DevExpress does.
        ''' </summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return fMode
            End Get
            Set(value As LabelAutoSizeMode)
                fMode = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        ' Puts a designer appearance on a plain control.
        Friend Shared Sub Apply(c As Control, a As AppearanceObject)
            If a.Options.UseFont AndAlso a.Font IsNot Nothing Then c.Font = a.Font
            If a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty Then c.ForeColor = a.ForeColor
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then c.BackColor = a.BackColor
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Public Property Image As Image
        Public Property ImageToTextAlignment As ImageAlignToText
    End Class

    Public Enum ImageAlignToText
        None
        LeftCenter
        RightCenter
        TopCenter
        BottomCenter
    End Enum

    Public Class SimpleButton
        Inherits Button

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        ''' <summary>
        ''' Stored but never shown in this stub; the real button shows it as a hint on hover.
        ''' </summary>
        Public Property ToolTip As String

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            LabelControl.Apply(Me, Appearance)
            If ImageOptions.Image IsNot Nothing Then
                Image = ImageOptions.Image
                ImageAlign = ContentAlignment.MiddleLeft
                ' RightCenter, LeftCenter and None all give image before text here, while
                ' DevExpress puts the image right of the text for RightCenter.
                TextImageRelation = If(ImageOptions.ImageToTextAlignment = ImageAlignToText.TopCenter, TextImageRelation.ImageAboveText,
                                    If(ImageOptions.ImageToTextAlignment = ImageAlignToText.BottomCenter, TextImageRelation.TextAboveImage, TextImageRelation.ImageBeforeText))
            End If
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only stored in this stub; the real PanelControl draws its border by this value.
        ''' </summary>
        Public Shadows Property BorderStyle As Controls.BorderStyles

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            LabelControl.Apply(Me, Appearance)
        End Sub
    End Class

    Public Class GroupCaptionImageOptions
        Public Property Image As Image
    End Class

    ' A panel with a caption bar on top; its header buttons raise CustomButtonClick.
    Public Class GroupControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Const CaptionHeight As Integer = 22
        Private fShowCaption As Boolean = True
        Private ReadOnly headerButtons As New List(Of Button)

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            CustomHeaderButtons = New ButtonsPanelControl.BaseButtonCollection(AddressOf LayoutHeaderButtons)
        End Sub

        Public Event CustomButtonClick As DevExpress.XtraBars.Docking2010.BaseButtonEventHandler

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New GroupCaptionImageOptions
        Public ReadOnly Property CustomHeaderButtons As ButtonsPanelControl.BaseButtonCollection
        ''' <summary>
        ''' These four properties are only stored in this stub, so the caption is always a flat bar
        ''' on top; the real GroupControl places and draws caption, buttons and content by them.
        ''' </summary>
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public Property GroupStyle As GroupStyle
        Public Property CaptionLocation As Locations
        Public Property ContentImage As Image

        Public Property ShowCaption As Boolean
            Get
                Return fShowCaption
            End Get
            Set(value As Boolean)
                fShowCaption = value
                LayoutHeaderButtons()
                PerformLayout()
                Invalidate()
            End Set
        End Property

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r = MyBase.DisplayRectangle
                If Not fShowCaption Then Return r
                Return New Rectangle(r.X + 1, r.Y + CaptionHeight, Math.Max(0, r.Width - 2), Math.Max(0, r.Height - CaptionHeight - 1))
            End Get
        End Property

        ' Raises CustomButtonClick as a click on the header button does.
        Friend Sub PerformButtonClick(button As ButtonsPanelControl.GroupBoxButton)
            RaiseEvent CustomButtonClick(Me, New DevExpress.XtraBars.Docking2010.BaseButtonEventArgs(button))
        End Sub

        Private Sub LayoutHeaderButtons()
            For Each b In headerButtons
                Controls.Remove(b)
                b.Dispose()
            Next
            headerButtons.Clear()
            If Not fShowCaption Then Return
            Dim x = Width - 4
            For Each hb In CustomHeaderButtons.OfType(Of ButtonsPanelControl.GroupBoxButton)().Reverse()
                If Not hb.Visible Then Continue For
                Dim h = hb
                Dim b As New Button With {.Text = hb.Caption, .Image = hb.ImageOptions.Image, .AutoSize = True, .Height = CaptionHeight - 4,
                    .FlatStyle = FlatStyle.Flat, .TabStop = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Right, .TextImageRelation = TextImageRelation.ImageBeforeText}
                AddHandler b.Click, Sub(s, e) PerformButtonClick(h)
                Controls.Add(b)
                b.Size = b.GetPreferredSize(Size.Empty)
                b.Height = CaptionHeight - 4
                x -= b.Width
                b.Location = New Point(x, 2)
                headerButtons.Add(b)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
            If Not fShowCaption Then Return
            Dim cap As New Rectangle(0, 0, Width, CaptionHeight)
            Using b As New SolidBrush(SystemColors.ControlLight)
                e.Graphics.FillRectangle(b, cap)
            End Using
            Dim x = 4
            If CaptionImageOptions.Image IsNot Nothing Then
                e.Graphics.DrawImage(CaptionImageOptions.Image, New Rectangle(x, 3, 16, 16))
                x += 20
            End If
            Dim f = If(AppearanceCaption.Options.UseFont AndAlso AppearanceCaption.Font IsNot Nothing, AppearanceCaption.Font, Font)
            TextRenderer.DrawText(e.Graphics, Text, f, New Rectangle(x, 0, Width - x, CaptionHeight), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class

    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Each overload shows the plain Windows Forms message box, not the skinned dialog of
        ''' DevExpress.
        ''' </summary>
        Public Shared Function Show(text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function
        Public Shared Function Show(text As String, caption As String) As DialogResult
            Return MessageBox.Show(text, caption)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(text, caption, buttons)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String) As DialogResult
            Return MessageBox.Show(owner, text)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String) As DialogResult
            Return MessageBox.Show(owner, text, caption)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
        End Function
    End Class

End Namespace
