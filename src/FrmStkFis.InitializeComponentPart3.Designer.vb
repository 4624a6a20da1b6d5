Partial Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkFis))
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions38 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions39 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions40 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions41 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions42 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions43 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions44 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions45 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions46 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject109 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject110 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions47 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject111 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject112 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject113 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject114 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        ' 
        ' txtstkfisdovkod
        ' 
        EditorButtonImageOptions30.Image = CType(resources.GetObject("EditorButtonImageOptions30.Image"), Image)
        EditorButtonImageOptions31.Image = CType(resources.GetObject("EditorButtonImageOptions31.Image"), Image)
        txtstkfisdovkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject43, SerializableAppearanceObject44, SerializableAppearanceObject45, SerializableAppearanceObject46, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject47, SerializableAppearanceObject48, SerializableAppearanceObject49, SerializableAppearanceObject50, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        txtstkfisdovkod.Properties.MaxLength = 10
        txtstkfisdovkod.Size = New Size(140, 20)
        txtstkfisdovkod.TabIndex = 1
        ' 
        ' LabelControl17
        ' 
        LabelControl17.Location = New Point(11, 41)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New Size(53, 13)
        LabelControl17.TabIndex = 30
        LabelControl17.Text = "Döviz Kodu"
        ' 
        ' txtstkfisdovtur
        ' 
        txtstkfisdovtur.EnterMoveNextControl = True
        txtstkfisdovtur.Location = New Point(92, 62)
        txtstkfisdovtur.Name = "txtstkfisdovtur"
        txtstkfisdovtur.Properties.AutoHeight = False
        EditorButtonImageOptions33.Image = CType(resources.GetObject("EditorButtonImageOptions33.Image"), Image)
        txtstkfisdovtur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject51, SerializableAppearanceObject52, SerializableAppearanceObject53, SerializableAppearanceObject54, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject55, SerializableAppearanceObject56, SerializableAppearanceObject57, SerializableAppearanceObject58, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        txtstkfisdovtur.Properties.MaxLength = 10
        txtstkfisdovtur.Size = New Size(140, 20)
        txtstkfisdovtur.TabIndex = 2
        ' 
        ' LabelControl16
        ' 
        LabelControl16.Location = New Point(11, 17)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New Size(55, 13)
        LabelControl16.TabIndex = 29
        LabelControl16.Text = "Döviz Tarihi"
        ' 
        ' tabBaglantilar
        ' 
        tabBaglantilar.Controls.Add(txtStkFisTipi)
        tabBaglantilar.Controls.Add(LabelControl38)
        tabBaglantilar.Controls.Add(LabelControl30)
        tabBaglantilar.Controls.Add(LabelControl29)
        tabBaglantilar.Controls.Add(LabelControl28)
        tabBaglantilar.Controls.Add(LabelControl27)
        tabBaglantilar.Controls.Add(LabelControl26)
        tabBaglantilar.Controls.Add(LabelControl24)
        tabBaglantilar.Controls.Add(LabelControl23)
        tabBaglantilar.Controls.Add(LabelControl22)
        tabBaglantilar.Controls.Add(txtstkfissevno)
        tabBaglantilar.Controls.Add(txtstkfisisykod)
        tabBaglantilar.Controls.Add(txtstkfisotvflag)
        tabBaglantilar.Controls.Add(txtstkfistrnrefno)
        tabBaglantilar.Controls.Add(txtstkfistrntipi)
        tabBaglantilar.Controls.Add(txtfisfiyatno)
        tabBaglantilar.Controls.Add(txtstkfistrntar)
        tabBaglantilar.Controls.Add(txtstkfiskaynak)
        tabBaglantilar.Controls.Add(txtstkfisrefno)
        tabBaglantilar.Controls.Add(txtstkfisrefno2)
        tabBaglantilar.ImageOptions.Image = CType(resources.GetObject("tabBaglantilar.ImageOptions.Image"), Image)
        tabBaglantilar.Name = "tabBaglantilar"
        tabBaglantilar.Size = New Size(1539, 127)
        tabBaglantilar.Text = "Bağlantı Bilgileri"
        ' 
        ' txtStkFisTipi
        ' 
        txtStkFisTipi.EnterMoveNextControl = True
        txtStkFisTipi.Location = New Point(329, 77)
        txtStkFisTipi.Name = "txtStkFisTipi"
        txtStkFisTipi.Properties.Appearance.Options.UseTextOptions = True
        txtStkFisTipi.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtStkFisTipi.Properties.ReadOnly = True
        txtStkFisTipi.Size = New Size(119, 22)
        txtStkFisTipi.TabIndex = 35
        txtStkFisTipi.Visible = False
        ' 
        ' LabelControl38
        ' 
        LabelControl38.Location = New Point(238, 80)
        LabelControl38.Name = "LabelControl38"
        LabelControl38.Size = New Size(32, 13)
        LabelControl38.TabIndex = 34
        LabelControl38.Text = "Fiş Tipi"
        LabelControl38.Visible = False
        ' 
        ' LabelControl30
        ' 
        LabelControl30.Location = New Point(467, 80)
        LabelControl30.Name = "LabelControl30"
        LabelControl30.Size = New Size(40, 13)
        LabelControl30.TabIndex = 32
        LabelControl30.Text = "Fiyat No"
        LabelControl30.Visible = False
        ' 
        ' LabelControl29
        ' 
        LabelControl29.Location = New Point(465, 32)
        LabelControl29.Name = "LabelControl29"
        LabelControl29.Size = New Size(81, 13)
        LabelControl29.TabIndex = 31
        LabelControl29.Text = "Transfer Ref. No"
        ' 
        ' LabelControl28
        ' 
        LabelControl28.Location = New Point(465, 8)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New Size(70, 13)
        LabelControl28.TabIndex = 30
        LabelControl28.Text = "Transfer Tarihi"
        ' 
        ' LabelControl27
        ' 
        LabelControl27.Location = New Point(238, 56)
        LabelControl27.Name = "LabelControl27"
        LabelControl27.Size = New Size(85, 13)
        LabelControl27.TabIndex = 29
        LabelControl27.Text = "Depo Fiş Ref. No."
        ' 
        ' LabelControl26
        ' 
        LabelControl26.Location = New Point(238, 32)
        LabelControl26.Name = "LabelControl26"
        LabelControl26.Size = New Size(57, 13)
        LabelControl26.TabIndex = 28
        LabelControl26.Text = "Fiş Ref. No."
        ' 
        ' LabelControl24
        ' 
        LabelControl24.Location = New Point(238, 8)
        LabelControl24.Name = "LabelControl24"
        LabelControl24.Size = New Size(64, 13)
        LabelControl24.TabIndex = 27
        LabelControl24.Text = "Kaynak Prog."
        ' 
        ' LabelControl23
        ' 
        LabelControl23.Location = New Point(16, 32)
        LabelControl23.Name = "LabelControl23"
        LabelControl23.Size = New Size(54, 13)
        LabelControl23.TabIndex = 26
        LabelControl23.Text = "İşyeri Kodu"
        ' 
        ' LabelControl22
        ' 
        LabelControl22.Location = New Point(16, 8)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New Size(48, 13)
        LabelControl22.TabIndex = 25
        LabelControl22.Text = "Seviye No"
        ' 
        ' txtstkfissevno
        ' 
        txtstkfissevno.EnterMoveNextControl = True
        txtstkfissevno.Location = New Point(104, 5)
        txtstkfissevno.Name = "txtstkfissevno"
        txtstkfissevno.Properties.ReadOnly = True
        txtstkfissevno.Size = New Size(113, 22)
        txtstkfissevno.TabIndex = 10
        ' 
        ' txtstkfisisykod
        ' 
        txtstkfisisykod.EnterMoveNextControl = True
        txtstkfisisykod.Location = New Point(104, 29)
        txtstkfisisykod.Name = "txtstkfisisykod"
        txtstkfisisykod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 23, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject59, SerializableAppearanceObject60, SerializableAppearanceObject61, SerializableAppearanceObject62, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        txtstkfisisykod.Size = New Size(113, 22)
        txtstkfisisykod.TabIndex = 11
        ' 
        ' txtstkfisotvflag
        ' 
        txtstkfisotvflag.EnterMoveNextControl = True
        txtstkfisotvflag.Location = New Point(14, 58)
        txtstkfisotvflag.Name = "txtstkfisotvflag"
        txtstkfisotvflag.Properties.Caption = "Ötv Uygula"
        txtstkfisotvflag.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        txtstkfisotvflag.Size = New Size(206, 20)
        txtstkfisotvflag.TabIndex = 12
        ' 
        ' txtstkfistrnrefno
        ' 
        txtstkfistrnrefno.EnterMoveNextControl = True
        txtstkfistrnrefno.Location = New Point(556, 29)
        txtstkfistrnrefno.Name = "txtstkfistrnrefno"
        txtstkfistrnrefno.Properties.Appearance.Options.UseTextOptions = True
        txtstkfistrnrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtstkfistrnrefno.Properties.ReadOnly = True
        txtstkfistrnrefno.Size = New Size(87, 22)
        txtstkfistrnrefno.TabIndex = 17
        ' 
        ' txtstkfistrntipi
        ' 
        txtstkfistrntipi.EnterMoveNextControl = True
        txtstkfistrntipi.Location = New Point(463, 53)
        txtstkfistrntipi.Name = "txtstkfistrntipi"
        txtstkfistrntipi.Properties.Caption = "Transfer Edildi mi ?"
        txtstkfistrntipi.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        txtstkfistrntipi.Properties.ReadOnly = True
        txtstkfistrntipi.Size = New Size(180, 20)
        txtstkfistrntipi.TabIndex = 18
        ' 
        ' txtfisfiyatno
        ' 
        txtfisfiyatno.Location = New Point(556, 77)
        txtfisfiyatno.MenuManager = BarManager1
        txtfisfiyatno.Name = "txtfisfiyatno"
        txtfisfiyatno.Size = New Size(87, 22)
        txtfisfiyatno.TabIndex = 19
        txtfisfiyatno.Visible = False
        ' 
        ' txtstkfistrntar
        ' 
        txtstkfistrntar.EditValue = Nothing
        txtstkfistrntar.EnterMoveNextControl = True
        txtstkfistrntar.Location = New Point(556, 5)
        txtstkfistrntar.Name = "txtstkfistrntar"
        txtstkfistrntar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        txtstkfistrntar.Properties.DisplayFormat.FormatString = ""
        txtstkfistrntar.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtstkfistrntar.Properties.EditFormat.FormatString = ""
        txtstkfistrntar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtstkfistrntar.Properties.ReadOnly = True
        txtstkfistrntar.Size = New Size(87, 22)
        txtstkfistrntar.TabIndex = 16
        ' 
        ' txtstkfiskaynak
        ' 
        txtstkfiskaynak.Location = New Point(329, 5)
        txtstkfiskaynak.Name = "txtstkfiskaynak"
        txtstkfiskaynak.Properties.AutoHeight = False
        txtstkfiskaynak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        txtstkfiskaynak.Properties.NullText = ""
        txtstkfiskaynak.Properties.ReadOnly = True
        txtstkfiskaynak.Size = New Size(119, 20)
        txtstkfiskaynak.TabIndex = 13
        ' 
        ' txtstkfisrefno
        ' 
        txtstkfisrefno.Location = New Point(329, 29)
        txtstkfisrefno.Name = "txtstkfisrefno"
        txtstkfisrefno.Properties.Appearance.Options.UseTextOptions = True
        txtstkfisrefno.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtstkfisrefno.Properties.AutoHeight = False
        txtstkfisrefno.Properties.ReadOnly = True
        txtstkfisrefno.Size = New Size(119, 20)
        txtstkfisrefno.TabIndex = 14
        ' 
        ' txtstkfisrefno2
        ' 
        txtstkfisrefno2.Location = New Point(329, 53)
        txtstkfisrefno2.Name = "txtstkfisrefno2"
        txtstkfisrefno2.Properties.Appearance.Options.UseTextOptions = True
        txtstkfisrefno2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtstkfisrefno2.Properties.AutoHeight = False
        EditorButtonImageOptions35.Image = CType(resources.GetObject("EditorButtonImageOptions35.Image"), Image)
        EditorButtonImageOptions36.Image = CType(resources.GetObject("EditorButtonImageOptions36.Image"), Image)
        txtstkfisrefno2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject63, SerializableAppearanceObject64, SerializableAppearanceObject65, SerializableAppearanceObject66, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject67, SerializableAppearanceObject68, SerializableAppearanceObject69, SerializableAppearanceObject70, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        txtstkfisrefno2.Properties.ReadOnly = True
        txtstkfisrefno2.Size = New Size(119, 20)
        txtstkfisrefno2.TabIndex = 15
        ' 
        ' GridControl1
        ' 
        GridControl1.Dock = DockStyle.Fill
        GridControl1.Location = New Point(2, 49)
        GridControl1.MainView = GridViewsStokFisKalem
        GridControl1.Name = "GridControl1"
        GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {SecAnaDepo, SecStok, SecBirim, SecBarkod, SecOzdes, SecBenzer, SecDovizKod, SecDovizTuru, SecDovizTutari, SecOzelKod, SecDovizKuru, SecMasMerKod, secfiytip, secParti, secCarKod, SecKarsiDepo, secFiyat, RepositoryItemTextEdit1, CalcEditN2, RepN2, n5CalcEdit})
        GridControl1.Size = New Size(1537, 344)
        GridControl1.TabIndex = 0
        GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridViewsStokFisKalem})
        ' 
        ' GridViewsStokFisKalem
        ' 
        GridViewsStokFisKalem.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {GridColumn1, GridColumn2, colSTKHARSTKKOD, colSTKHARSTKCINS, GridColumn5, GridColumn6, GridColumn7, GridColumn8, colSTKHARMIKTAR, colSTKHARMIKTAR2, colSTKHARMIKTAR3, GridColumn12, GridColumn13, GridColumn14, GridColumn15, GridColumn16, GridColumn17, GridColumn18, GridColumn19, GridColumn20, GridColumn21, GridColumn22, GridColumn23, GridColumn24, GridColumn25, GridColumn26, GridColumn27, GridColumn28, GridColumn29, GridColumn30, GridColumn31, GridColumn32, GridColumn33, GridColumn34, GridColumn35, GridColumn36, GridColumn37, GridColumn38, GridColumn39, GridColumn40, GridColumn41, GridColumn42, GridColumn43, GridColumn44, GridColumn45, GridColumn46, GridColumn47, GridColumn48, GridColumn49, GridColumn50, GridColumn51, GridColumn52, GridColumn53, GridColumn54, GridColumn55, GridColumn56, GridColumn57, GridColumn58, GridColumn59, GridCARKOD, colCarUnvan})
        GridViewsStokFisKalem.CustomizationFormBounds = New Rectangle(1329, 432, 259, 287)
        GridViewsStokFisKalem.GridControl = GridControl1
        GridViewsStokFisKalem.Name = "GridViewsStokFisKalem"
        GridViewsStokFisKalem.OptionsView.ColumnAutoWidth = False
        GridViewsStokFisKalem.OptionsView.ShowGroupPanel = False
        ' 
        ' GridColumn1
        ' 
        GridColumn1.Caption = "Ana Depo Kodu"
        GridColumn1.ColumnEdit = SecAnaDepo
        GridColumn1.FieldName = "STKHARANADEPO"
        GridColumn1.Name = "GridColumn1"
        GridColumn1.Width = 88
        ' 
        ' SecAnaDepo
        ' 
        SecAnaDepo.AutoHeight = False
        SecAnaDepo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject71, SerializableAppearanceObject72, SerializableAppearanceObject73, SerializableAppearanceObject74, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecAnaDepo.Name = "SecAnaDepo"
        ' 
        ' GridColumn2
        ' 
        GridColumn2.Caption = "Karşı Depo Kodu"
        GridColumn2.ColumnEdit = SecKarsiDepo
        GridColumn2.FieldName = "STKHARKARDEPO"
        GridColumn2.Name = "GridColumn2"
        GridColumn2.Width = 92
        ' 
        ' SecKarsiDepo
        ' 
        SecKarsiDepo.AutoHeight = False
        SecKarsiDepo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions38, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject75, SerializableAppearanceObject76, SerializableAppearanceObject77, SerializableAppearanceObject78, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecKarsiDepo.Name = "SecKarsiDepo"
        ' 
        ' colSTKHARSTKKOD
        ' 
        colSTKHARSTKKOD.Caption = "Stok Kodu"
        colSTKHARSTKKOD.ColumnEdit = SecStok
        colSTKHARSTKKOD.FieldName = "STKHARSTKKOD"
        colSTKHARSTKKOD.Name = "colSTKHARSTKKOD"
        colSTKHARSTKKOD.Visible = True
        colSTKHARSTKKOD.VisibleIndex = 0
        colSTKHARSTKKOD.Width = 101
        ' 
        ' SecStok
        ' 
        SecStok.AutoHeight = False
        SecStok.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions39, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject79, SerializableAppearanceObject80, SerializableAppearanceObject81, SerializableAppearanceObject82, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecStok.Name = "SecStok"
        ' 
        ' colSTKHARSTKCINS
        ' 
        colSTKHARSTKCINS.Caption = "Stok Cinsi"
        colSTKHARSTKCINS.FieldName = "STKHARSTKCINS"
        colSTKHARSTKCINS.Name = "colSTKHARSTKCINS"
        colSTKHARSTKCINS.Visible = True
        colSTKHARSTKCINS.VisibleIndex = 1
        colSTKHARSTKCINS.Width = 90
        ' 
        ' GridColumn5
        ' 
        GridColumn5.Caption = "Birim"
        GridColumn5.ColumnEdit = SecBirim
        GridColumn5.FieldName = "STKHARSTKBRM"
        GridColumn5.Name = "GridColumn5"
        GridColumn5.Visible = True
        GridColumn5.VisibleIndex = 2
        GridColumn5.Width = 84
        ' 
        ' SecBirim
        ' 
        SecBirim.AutoHeight = False
        SecBirim.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions40, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject83, SerializableAppearanceObject84, SerializableAppearanceObject85, SerializableAppearanceObject86, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecBirim.Name = "SecBirim"
        ' 
        ' GridColumn6
        ' 
        GridColumn6.Caption = "Barkod"
        GridColumn6.ColumnEdit = SecBarkod
        GridColumn6.FieldName = "STKHARBARKOD"
        GridColumn6.Name = "GridColumn6"
        GridColumn6.Width = 47
        ' 
        ' SecBarkod
        ' 
        SecBarkod.AutoHeight = False
        EditorButtonImageOptions41.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), Image)
        SecBarkod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions41, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject87, SerializableAppearanceObject88, SerializableAppearanceObject89, SerializableAppearanceObject90, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecBarkod.Name = "SecBarkod"
        ' 
        ' GridColumn7
        ' 
        GridColumn7.Caption = "Özdeş Kod"
        GridColumn7.ColumnEdit = SecOzdes
        GridColumn7.FieldName = "STKHAROZDESKOD"
        GridColumn7.Name = "GridColumn7"
        GridColumn7.Width = 65
        ' 
        ' SecOzdes
        ' 
        SecOzdes.AutoHeight = False
        SecOzdes.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions42, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject91, SerializableAppearanceObject92, SerializableAppearanceObject93, SerializableAppearanceObject94, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecOzdes.Name = "SecOzdes"
        ' 
        ' GridColumn8
        ' 
        GridColumn8.Caption = "Benzer Kod"
        GridColumn8.ColumnEdit = SecBenzer
        GridColumn8.FieldName = "STKHARBENZERKOD"
        GridColumn8.Name = "GridColumn8"
        GridColumn8.Width = 68
        ' 
        ' SecBenzer
        ' 
        SecBenzer.AutoHeight = False
        SecBenzer.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "SecBenzer", -1, True, True, False, EditorButtonImageOptions43, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject95, SerializableAppearanceObject96, SerializableAppearanceObject97, SerializableAppearanceObject98, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecBenzer.Name = "SecBenzer"
        ' 
        ' colSTKHARMIKTAR
        ' 
        colSTKHARMIKTAR.Caption = "Miktar"
        colSTKHARMIKTAR.FieldName = "STKHARMIKTAR"
        colSTKHARMIKTAR.Name = "colSTKHARMIKTAR"
        colSTKHARMIKTAR.Visible = True
        colSTKHARMIKTAR.VisibleIndex = 3
        colSTKHARMIKTAR.Width = 86
        ' 
        ' colSTKHARMIKTAR2
        ' 
        colSTKHARMIKTAR2.Caption = "Miktar 2"
        colSTKHARMIKTAR2.FieldName = "STKHARMIKTAR2"
        colSTKHARMIKTAR2.Name = "colSTKHARMIKTAR2"
        colSTKHARMIKTAR2.Visible = True
        colSTKHARMIKTAR2.VisibleIndex = 4
        colSTKHARMIKTAR2.Width = 92
        ' 
        ' colSTKHARMIKTAR3
        ' 
        colSTKHARMIKTAR3.Caption = "Miktar 3"
        colSTKHARMIKTAR3.FieldName = "STKHARMIKTAR3"
        colSTKHARMIKTAR3.Name = "colSTKHARMIKTAR3"
        colSTKHARMIKTAR3.Visible = True
        colSTKHARMIKTAR3.VisibleIndex = 5
        colSTKHARMIKTAR3.Width = 132
        ' 
        ' GridColumn12
        ' 
        GridColumn12.Caption = "Miktar 4"
        GridColumn12.ColumnEdit = RepN2
        GridColumn12.DisplayFormat.FormatString = "n2"
        GridColumn12.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn12.FieldName = "STKHARMIKTAR4"
        GridColumn12.Name = "GridColumn12"
        ' 
        ' RepN2
        ' 
        RepN2.AutoHeight = False
        RepN2.DisplayFormat.FormatString = "n2"
        RepN2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        RepN2.EditFormat.FormatString = "n2"
        RepN2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        RepN2.Name = "RepN2"
        ' 
        ' GridColumn13
        ' 
        GridColumn13.Caption = "Miktar 5"
        GridColumn13.ColumnEdit = RepN2
        GridColumn13.DisplayFormat.FormatString = "n4"
        GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn13.FieldName = "STKHARMIKTAR5"
        GridColumn13.Name = "GridColumn13"
        ' 
        ' GridColumn14
        ' 
        GridColumn14.Caption = "Fiyat"
        GridColumn14.ColumnEdit = secFiyat
        GridColumn14.DisplayFormat.FormatString = "n2"
        GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn14.FieldName = "STKHARFIYAT"
        GridColumn14.Name = "GridColumn14"
        GridColumn14.Tag = "FIYAT"
        GridColumn14.Visible = True
        GridColumn14.VisibleIndex = 7
        GridColumn14.Width = 38
        ' 
        ' secFiyat
        ' 
        secFiyat.AutoHeight = False
        EditorButtonImageOptions44.Image = CType(resources.GetObject("EditorButtonImageOptions8.Image"), Image)
        secFiyat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions44, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject99, SerializableAppearanceObject100, SerializableAppearanceObject101, SerializableAppearanceObject102, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        secFiyat.DisplayFormat.FormatString = "n2"
        secFiyat.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        secFiyat.EditFormat.FormatString = "n2"
        secFiyat.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        secFiyat.MaskSettings.Set("mask", "n2")
        secFiyat.Name = "secFiyat"
        ' 
        ' GridColumn15
        ' 
        GridColumn15.Caption = "Tutar"
        GridColumn15.ColumnEdit = RepN2
        GridColumn15.DisplayFormat.FormatString = "n2"
        GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn15.FieldName = "STKHARTUTAR"
        GridColumn15.GroupFormat.FormatString = "n2"
        GridColumn15.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn15.Name = "GridColumn15"
        GridColumn15.Tag = "FIYAT"
        GridColumn15.Visible = True
        GridColumn15.VisibleIndex = 10
        GridColumn15.Width = 40
        ' 
        ' GridColumn16
        ' 
        GridColumn16.Caption = "Döviz Kodu"
        GridColumn16.ColumnEdit = SecDovizKod
        GridColumn16.FieldName = "STKHARDOVKOD"
        GridColumn16.Name = "GridColumn16"
        GridColumn16.Tag = "FIYAT"
        GridColumn16.Width = 67
        ' 
        ' SecDovizKod
        ' 
        SecDovizKod.AutoHeight = False
        SecDovizKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions45, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject103, SerializableAppearanceObject104, SerializableAppearanceObject105, SerializableAppearanceObject106, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecDovizKod.Name = "SecDovizKod"
        ' 
        ' GridColumn17
        ' 
        GridColumn17.Caption = "Döviz Türü"
        GridColumn17.ColumnEdit = SecDovizTuru
        GridColumn17.FieldName = "STKHARDOVTUR"
        GridColumn17.Name = "GridColumn17"
        GridColumn17.Tag = "FIYAT"
        GridColumn17.Width = 65
        ' 
        ' SecDovizTuru
        ' 
        SecDovizTuru.AutoHeight = False
        SecDovizTuru.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions46, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject107, SerializableAppearanceObject108, SerializableAppearanceObject109, SerializableAppearanceObject110, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecDovizTuru.Name = "SecDovizTuru"
        ' 
        ' GridColumn18
        ' 
        GridColumn18.Caption = "Döviz Tutarı"
        GridColumn18.ColumnEdit = n5CalcEdit
        GridColumn18.DisplayFormat.FormatString = "n5"
        GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn18.FieldName = "STKHARDOVTUTAR"
        GridColumn18.GroupFormat.FormatString = "n5"
        GridColumn18.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn18.Name = "GridColumn18"
        GridColumn18.Tag = "FIYAT"
        GridColumn18.Width = 71
        ' 
        ' n5CalcEdit
        ' 
        n5CalcEdit.AutoHeight = False
        n5CalcEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        n5CalcEdit.DisplayFormat.FormatString = "n5"
        n5CalcEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        n5CalcEdit.EditFormat.FormatString = "n5"
        n5CalcEdit.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        n5CalcEdit.MaskSettings.Set("mask", "n5")
        n5CalcEdit.Name = "n5CalcEdit"
        n5CalcEdit.UseMaskAsDisplayFormat = True
        ' 
        ' GridColumn19
        ' 
        GridColumn19.Caption = "Özel Kod"
        GridColumn19.ColumnEdit = SecOzelKod
        GridColumn19.FieldName = "STKHAROZKOD"
        GridColumn19.Name = "GridColumn19"
        GridColumn19.Visible = True
        GridColumn19.VisibleIndex = 11
        GridColumn19.Width = 56
        ' 
        ' SecOzelKod
        ' 
        SecOzelKod.AutoHeight = False
        SecOzelKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions47, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject111, SerializableAppearanceObject112, SerializableAppearanceObject113, SerializableAppearanceObject114, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        SecOzelKod.Name = "SecOzelKod"
        ' 
        ' GridColumn20
        ' 
        GridColumn20.Caption = "Açıklama"
        GridColumn20.FieldName = "STKHARACIKLAMA"
        GridColumn20.Name = "GridColumn20"
        GridColumn20.Visible = True
        GridColumn20.VisibleIndex = 12
        GridColumn20.Width = 55
        ' 
        ' GridColumn21
        ' 
        GridColumn21.Caption = "Kdv (%)"
        GridColumn21.ColumnEdit = CalcEditN2
        GridColumn21.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn21.FieldName = "STKHARKDVYUZ"
        GridColumn21.GroupFormat.FormatString = "n2"
        GridColumn21.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn21.Name = "GridColumn21"
        GridColumn21.Tag = "FIYAT"
        GridColumn21.Visible = True
        GridColumn21.VisibleIndex = 9
        GridColumn21.Width = 54
        ' 
        ' CalcEditN2
        ' 
        CalcEditN2.AutoHeight = False
        CalcEditN2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CalcEditN2.DisplayFormat.FormatString = "n2"
        CalcEditN2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcEditN2.EditFormat.FormatString = "n2"
        CalcEditN2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CalcEditN2.MaskSettings.Set("mask", "n2")
        CalcEditN2.Name = "CalcEditN2"
        CalcEditN2.UseMaskAsDisplayFormat = True
        ' 
        ' GridColumn22
        ' 
        GridColumn22.Caption = "İsk. (%) 1"
        GridColumn22.ColumnEdit = RepN2
        GridColumn22.DisplayFormat.FormatString = "n2"
        GridColumn22.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn22.FieldName = "STKHARISKYUZ1"
        GridColumn22.GroupFormat.FormatString = "n2"
        GridColumn22.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn22.Name = "GridColumn22"
        GridColumn22.Tag = "FIYAT"
        GridColumn22.Visible = True
        GridColumn22.VisibleIndex = 8
        GridColumn22.Width = 63
        ' 
        ' GridColumn23
        ' 
        GridColumn23.Caption = "İsk. (%) 2"
        GridColumn23.ColumnEdit = RepN2
        GridColumn23.DisplayFormat.FormatString = "n2"
        GridColumn23.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn23.FieldName = "STKHARISKYUZ2"
        GridColumn23.GroupFormat.FormatString = "n2"
        GridColumn23.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn23.Name = "GridColumn23"
        GridColumn23.Tag = "FIYAT"
        GridColumn23.Width = 63
        ' 
        ' GridColumn24
        ' 
        GridColumn24.Caption = "İsk. (%) 3"
        GridColumn24.ColumnEdit = RepN2
        GridColumn24.DisplayFormat.FormatString = "n2"
        GridColumn24.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn24.FieldName = "STKHARISKYUZ3"
        GridColumn24.GroupFormat.FormatString = "n2"
        GridColumn24.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn24.Name = "GridColumn24"
        GridColumn24.Tag = "FIYAT"
        GridColumn24.Width = 63
        ' 
        ' GridColumn25
        ' 
        GridColumn25.Caption = "İsk. (%) 4"
        GridColumn25.ColumnEdit = RepN2
        GridColumn25.DisplayFormat.FormatString = "n2"
        GridColumn25.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn25.FieldName = "STKHARISKYUZ4"
    End Sub

End Class
