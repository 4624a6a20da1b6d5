<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSonKayit
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSonKayit))
        Me.lblKullanici = New DevExpress.XtraEditors.LabelControl()
        Me.txtKullanici = New DevExpress.XtraEditors.TextEdit()
        Me.lblTarih = New DevExpress.XtraEditors.LabelControl()
        Me.lblKod = New DevExpress.XtraEditors.LabelControl()
        Me.txtKod = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarih = New DevExpress.XtraEditors.DateEdit()
        Me.lblCins = New DevExpress.XtraEditors.LabelControl()
        Me.txtCins = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtKullanici.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblKullanici
        '
        Me.lblKullanici.Appearance.Font = New System.Drawing.Font("Poppins", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKullanici.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblKullanici.Appearance.Options.UseFont = True
        Me.lblKullanici.Appearance.Options.UseForeColor = True
        Me.lblKullanici.Location = New System.Drawing.Point(17, 103)
        Me.lblKullanici.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKullanici.Name = "lblKullanici"
        Me.lblKullanici.Size = New System.Drawing.Size(89, 23)
        Me.lblKullanici.TabIndex = 85
        Me.lblKullanici.Text = "Kullanıcı Kodu"
        '
        'txtKullanici
        '
        Me.txtKullanici.EditValue = ""
        Me.txtKullanici.EnterMoveNextControl = True
        Me.txtKullanici.Location = New System.Drawing.Point(123, 103)
        Me.txtKullanici.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKullanici.Name = "txtKullanici"
        Me.txtKullanici.Properties.AllowFocused = False
        Me.txtKullanici.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKullanici.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKullanici.Properties.Appearance.Options.UseBackColor = True
        Me.txtKullanici.Properties.Appearance.Options.UseBorderColor = True
        Me.txtKullanici.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.LightYellow
        Me.txtKullanici.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtKullanici.Properties.AutoHeight = False
        Me.txtKullanici.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtKullanici.Properties.MaxLength = 80
        Me.txtKullanici.Properties.ReadOnly = True
        Me.txtKullanici.Size = New System.Drawing.Size(274, 22)
        Me.txtKullanici.TabIndex = 84
        '
        'lblTarih
        '
        Me.lblTarih.Appearance.Font = New System.Drawing.Font("Poppins", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblTarih.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblTarih.Appearance.Options.UseFont = True
        Me.lblTarih.Appearance.Options.UseForeColor = True
        Me.lblTarih.Location = New System.Drawing.Point(17, 73)
        Me.lblTarih.Margin = New System.Windows.Forms.Padding(4)
        Me.lblTarih.Name = "lblTarih"
        Me.lblTarih.Size = New System.Drawing.Size(32, 23)
        Me.lblTarih.TabIndex = 83
        Me.lblTarih.Text = "Tarih"
        '
        'lblKod
        '
        Me.lblKod.Appearance.Font = New System.Drawing.Font("Poppins", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblKod.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblKod.Appearance.Options.UseFont = True
        Me.lblKod.Appearance.Options.UseForeColor = True
        Me.lblKod.Location = New System.Drawing.Point(17, 13)
        Me.lblKod.Margin = New System.Windows.Forms.Padding(4)
        Me.lblKod.Name = "lblKod"
        Me.lblKod.Size = New System.Drawing.Size(64, 23)
        Me.lblKod.TabIndex = 81
        Me.lblKod.Text = "Stok Kodu"
        '
        'txtKod
        '
        Me.txtKod.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtKod.EditValue = ""
        Me.txtKod.EnterMoveNextControl = True
        Me.txtKod.Location = New System.Drawing.Point(123, 13)
        Me.txtKod.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKod.Name = "txtKod"
        Me.txtKod.Properties.AllowFocused = False
        Me.txtKod.Properties.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtKod.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtKod.Properties.AllowMouseWheel = False
        Me.txtKod.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtKod.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtKod.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtKod.Properties.Appearance.Options.UseBorderColor = True
        Me.txtKod.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.LightYellow
        Me.txtKod.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtKod.Properties.AutoHeight = False
        Me.txtKod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtKod.Properties.ContextImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtKod.Properties.MaxLength = 80
        Me.txtKod.Properties.ReadOnly = True
        Me.txtKod.Properties.ShowNullValuePrompt = DevExpress.XtraEditors.ShowNullValuePromptOptions.Never
        Me.txtKod.Size = New System.Drawing.Size(274, 22)
        Me.txtKod.TabIndex = 80
        '
        'txtTarih
        '
        Me.txtTarih.EditValue = ""
        Me.txtTarih.Location = New System.Drawing.Point(123, 73)
        Me.txtTarih.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTarih.Name = "txtTarih"
        Me.txtTarih.Properties.AllowFocused = False
        Me.txtTarih.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtTarih.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTarih.Properties.Appearance.Options.UseBackColor = True
        Me.txtTarih.Properties.Appearance.Options.UseBorderColor = True
        Me.txtTarih.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.LightYellow
        Me.txtTarih.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtTarih.Properties.AutoHeight = False
        Me.txtTarih.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtTarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtTarih.Properties.DisplayFormat.FormatString = ""
        Me.txtTarih.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTarih.Properties.EditFormat.FormatString = ""
        Me.txtTarih.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtTarih.Properties.MaskSettings.Set("mask", "")
        Me.txtTarih.Properties.MaxLength = 80
        Me.txtTarih.Properties.ReadOnly = True
        Me.txtTarih.Size = New System.Drawing.Size(274, 22)
        Me.txtTarih.TabIndex = 82
        '
        'lblCins
        '
        Me.lblCins.Appearance.Font = New System.Drawing.Font("Poppins", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblCins.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.lblCins.Appearance.Options.UseFont = True
        Me.lblCins.Appearance.Options.UseForeColor = True
        Me.lblCins.Location = New System.Drawing.Point(17, 43)
        Me.lblCins.Margin = New System.Windows.Forms.Padding(4)
        Me.lblCins.Name = "lblCins"
        Me.lblCins.Size = New System.Drawing.Size(62, 23)
        Me.lblCins.TabIndex = 87
        Me.lblCins.Text = "Stok Cinsi"
        '
        'txtCins
        '
        Me.txtCins.EditValue = ""
        Me.txtCins.EnterMoveNextControl = True
        Me.txtCins.Location = New System.Drawing.Point(123, 43)
        Me.txtCins.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCins.Name = "txtCins"
        Me.txtCins.Properties.AllowFocused = False
        Me.txtCins.Properties.AllowMouseWheel = False
        Me.txtCins.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtCins.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCins.Properties.Appearance.Options.UseBackColor = True
        Me.txtCins.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCins.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.LightYellow
        Me.txtCins.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtCins.Properties.AutoHeight = False
        Me.txtCins.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCins.Properties.MaxLength = 80
        Me.txtCins.Properties.ReadOnly = True
        Me.txtCins.Size = New System.Drawing.Size(274, 22)
        Me.txtCins.TabIndex = 86
        '
        'FrmSonKayit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 136)
        Me.Controls.Add(Me.lblCins)
        Me.Controls.Add(Me.txtCins)
        Me.Controls.Add(Me.lblKullanici)
        Me.Controls.Add(Me.txtKullanici)
        Me.Controls.Add(Me.lblTarih)
        Me.Controls.Add(Me.lblKod)
        Me.Controls.Add(Me.txtKod)
        Me.Controls.Add(Me.txtTarih)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmSonKayit.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSonKayit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Son Kayıt Bilgi"
        CType(Me.txtKullanici.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKullanici As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKullanici As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTarih As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblKod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTarih As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblCins As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCins As DevExpress.XtraEditors.TextEdit
End Class
