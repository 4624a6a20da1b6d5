Partial Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkFis))
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject61 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject62 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions18 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject63 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject64 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        GridColumn25.GroupFormat.FormatString = "n2"
        GridColumn25.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn25.Name = "GridColumn25"
        GridColumn25.Tag = "FIYAT"
        GridColumn25.Width = 63
        '
        'GridColumn26
        '
        GridColumn26.Caption = "İsk. (%) 5"
        GridColumn26.ColumnEdit = Me.RepN2
        GridColumn26.DisplayFormat.FormatString = "n2"
        GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn26.FieldName = "STKHARISKYUZ5"
        GridColumn26.GroupFormat.FormatString = "n2"
        GridColumn26.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn26.Name = "GridColumn26"
        GridColumn26.Tag = "FIYAT"
        GridColumn26.Width = 63
        '
        'GridColumn27
        '
        GridColumn27.Caption = "İsk. (%) 1 Tutarı"
        GridColumn27.ColumnEdit = Me.RepN2
        GridColumn27.DisplayFormat.FormatString = "n2"
        GridColumn27.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn27.FieldName = "STKHARISKYTUT1"
        GridColumn27.GroupFormat.FormatString = "n2"
        GridColumn27.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn27.Name = "GridColumn27"
        GridColumn27.Tag = "FIYAT"
        '
        'GridColumn28
        '
        GridColumn28.Caption = "İsk. (%) 2 Tutarı"
        GridColumn28.ColumnEdit = Me.RepN2
        GridColumn28.DisplayFormat.FormatString = "n2"
        GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn28.FieldName = "STKHARISKYTUT2"
        GridColumn28.GroupFormat.FormatString = "n2"
        GridColumn28.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn28.Name = "GridColumn28"
        GridColumn28.Tag = "FIYAT"
        '
        'GridColumn29
        '
        GridColumn29.Caption = "İsk. (%) 3 Tutarı"
        GridColumn29.ColumnEdit = Me.RepN2
        GridColumn29.DisplayFormat.FormatString = "n2"
        GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn29.FieldName = "STKHARISKYTUT3"
        GridColumn29.GroupFormat.FormatString = "n2"
        GridColumn29.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn29.Name = "GridColumn29"
        GridColumn29.Tag = "FIYAT"
        '
        'GridColumn30
        '
        GridColumn30.Caption = "İsk. (%) 4 Tutarı"
        GridColumn30.ColumnEdit = Me.RepN2
        GridColumn30.DisplayFormat.FormatString = "n2"
        GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn30.FieldName = "STKHARISKYTUT4"
        GridColumn30.GroupFormat.FormatString = "n2"
        GridColumn30.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn30.Name = "GridColumn30"
        GridColumn30.Tag = "FIYAT"
        '
        'GridColumn31
        '
        GridColumn31.Caption = "İsk. (%) 5 Tutarı"
        GridColumn31.ColumnEdit = Me.RepN2
        GridColumn31.DisplayFormat.FormatString = "n2"
        GridColumn31.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn31.FieldName = "STKHARISKYTUT5"
        GridColumn31.GroupFormat.FormatString = "n2"
        GridColumn31.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn31.Name = "GridColumn31"
        GridColumn31.Tag = "FIYAT"
        '
        'GridColumn32
        '
        GridColumn32.Caption = "İskonto 1 Tutarı"
        GridColumn32.DisplayFormat.FormatString = "n2"
        GridColumn32.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn32.FieldName = "STKHARISKGTUT1"
        GridColumn32.GroupFormat.FormatString = "n2"
        GridColumn32.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn32.Name = "GridColumn32"
        GridColumn32.Tag = "FIYAT"
        '
        'GridColumn33
        '
        GridColumn33.Caption = "Kalem İskonto 2 Tutarı"
        GridColumn33.DisplayFormat.FormatString = "n2"
        GridColumn33.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn33.FieldName = "STKHARISKGTUT2"
        GridColumn33.GroupFormat.FormatString = "n2"
        GridColumn33.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn33.Name = "GridColumn33"
        GridColumn33.Tag = "FIYAT"
        '
        'GridColumn34
        '
        GridColumn34.Caption = "Kalem İskonto 3 Tutarı"
        GridColumn34.DisplayFormat.FormatString = "n2"
        GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn34.FieldName = "STKHARISKGTUT3"
        GridColumn34.GroupFormat.FormatString = "n2"
        GridColumn34.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn34.Name = "GridColumn34"
        GridColumn34.Tag = "FIYAT"
        '
        'GridColumn35
        '
        GridColumn35.Caption = "Kalem İskonto 4 Tutarı"
        GridColumn35.DisplayFormat.FormatString = "n2"
        GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn35.FieldName = "STKHARISKGTUT4"
        GridColumn35.GroupFormat.FormatString = "n2"
        GridColumn35.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn35.Name = "GridColumn35"
        GridColumn35.Tag = "FIYAT"
        '
        'GridColumn36
        '
        GridColumn36.Caption = "Kalem İskonto 5 Tutarı"
        GridColumn36.DisplayFormat.FormatString = "n2"
        GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn36.FieldName = "STKHARISKGTUT5"
        GridColumn36.GroupFormat.FormatString = "n2"
        GridColumn36.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn36.Name = "GridColumn36"
        GridColumn36.Tag = "FIYAT"
        '
        'GridColumn37
        '
        GridColumn37.Caption = "Kdv Tutarı"
        GridColumn37.DisplayFormat.FormatString = "n2"
        GridColumn37.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn37.FieldName = "STKHARKDVTUTAR"
        GridColumn37.GroupFormat.FormatString = "n2"
        GridColumn37.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn37.Name = "GridColumn37"
        GridColumn37.Tag = "FIYAT"
        '
        'GridColumn38
        '
        GridColumn38.Caption = "Kdv Eklenmiş Tutar"
        GridColumn38.DisplayFormat.FormatString = "n2"
        GridColumn38.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn38.FieldName = "STKHARTOPLAMTUT"
        GridColumn38.GroupFormat.FormatString = "n2"
        GridColumn38.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn38.Name = "GridColumn38"
        GridColumn38.Tag = "FIYAT"
        '
        'GridColumn39
        '
        GridColumn39.Caption = "Vade Tarihi"
        GridColumn39.DisplayFormat.FormatString = "d"
        GridColumn39.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn39.FieldName = "STKHARVADETAR"
        GridColumn39.GroupFormat.FormatString = "d"
        GridColumn39.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn39.Name = "GridColumn39"
        GridColumn39.Width = 67
        '
        'GridColumn40
        '
        GridColumn40.Caption = "Açıklama 1"
        GridColumn40.DisplayFormat.FormatString = "d"
        GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GridColumn40.FieldName = "STKHARACIKLAMA1"
        GridColumn40.Name = "GridColumn40"
        GridColumn40.Visible = True
        GridColumn40.VisibleIndex = 13
        GridColumn40.Width = 64
        '
        'GridColumn41
        '
        GridColumn41.Caption = "Açıklama 2"
        GridColumn41.FieldName = "STKHARACIKLAMA2"
        GridColumn41.Name = "GridColumn41"
        GridColumn41.Visible = True
        GridColumn41.VisibleIndex = 14
        GridColumn41.Width = 64
        '
        'GridColumn42
        '
        GridColumn42.Caption = "Açıklama 3"
        GridColumn42.FieldName = "STKHARACIKLAMA3"
        GridColumn42.Name = "GridColumn42"
        GridColumn42.Visible = True
        GridColumn42.VisibleIndex = 15
        GridColumn42.Width = 64
        '
        'GridColumn43
        '
        GridColumn43.Caption = "Parti Kodu"
        GridColumn43.ColumnEdit = Me.secParti
        GridColumn43.FieldName = "STKHARPARTINO"
        GridColumn43.Name = "GridColumn43"
        GridColumn43.Visible = True
        GridColumn43.VisibleIndex = 16
        GridColumn43.Width = 63
        '
        'secParti
        '
        Me.secParti.AutoHeight = False
        Me.secParti.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject55, SerializableAppearanceObject56, SerializableAppearanceObject57, SerializableAppearanceObject58, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secParti.Name = "secParti"
        '
        'GridColumn44
        '
        GridColumn44.Caption = "Masraf Merkez"
        GridColumn44.ColumnEdit = Me.SecMasMerKod
        GridColumn44.FieldName = "STKHARMASMER"
        GridColumn44.Name = "GridColumn44"
        GridColumn44.Visible = True
        GridColumn44.VisibleIndex = 17
        GridColumn44.Width = 111
        '
        'SecMasMerKod
        '
        Me.SecMasMerKod.AutoHeight = False
        Me.SecMasMerKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject59, SerializableAppearanceObject60, SerializableAppearanceObject61, SerializableAppearanceObject62, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.SecMasMerKod.Name = "SecMasMerKod"
        '
        'GridColumn45
        '
        GridColumn45.Caption = "Seri No 1"
        GridColumn45.FieldName = "STKHARSERINO1"
        GridColumn45.Name = "GridColumn45"
        GridColumn45.Width = 57
        '
        'GridColumn46
        '
        GridColumn46.Caption = "Seri No 2"
        GridColumn46.FieldName = "STKHARSERINO2"
        GridColumn46.Name = "GridColumn46"
        GridColumn46.Width = 57
        '
        'GridColumn47
        '
        GridColumn47.Caption = "1. Boyut No (Renk)"
        GridColumn47.DisplayFormat.FormatString = "n0"
        GridColumn47.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn47.FieldName = "STKHARRB1"
        GridColumn47.Name = "GridColumn47"
        GridColumn47.Width = 106
        '
        'GridColumn48
        '
        GridColumn48.Caption = "2. Boyut No (Beden)"
        GridColumn48.DisplayFormat.FormatString = "n0"
        GridColumn48.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn48.FieldName = "STKHARRB2"
        GridColumn48.Name = "GridColumn48"
        GridColumn48.Width = 112
        '
        'GridColumn49
        '
        GridColumn49.Caption = "3. Boyut No"
        GridColumn49.DisplayFormat.FormatString = "n0"
        GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn49.FieldName = "STKHARRB3"
        GridColumn49.Name = "GridColumn49"
        GridColumn49.Width = 71
        '
        'GridColumn50
        '
        GridColumn50.Caption = "4. Boyut No"
        GridColumn50.DisplayFormat.FormatString = "n0"
        GridColumn50.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn50.FieldName = "STKHARRB4"
        GridColumn50.Name = "GridColumn50"
        GridColumn50.Width = 71
        '
        'GridColumn51
        '
        GridColumn51.Caption = "5. Boyut No"
        GridColumn51.DisplayFormat.FormatString = "n0"
        GridColumn51.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn51.FieldName = "STKHARRB5"
        GridColumn51.Name = "GridColumn51"
        GridColumn51.Width = 71
        '
        'GridColumn52
        '
        GridColumn52.Caption = "Fiyat Tipi"
        GridColumn52.ColumnEdit = Me.secfiytip
        GridColumn52.FieldName = "STKHARFIYTIP"
        GridColumn52.Name = "GridColumn52"
        GridColumn52.Tag = "FIYAT"
        GridColumn52.Visible = True
        GridColumn52.VisibleIndex = 6
        GridColumn52.Width = 57
        '
        'secfiytip
        '
        Me.secfiytip.AutoHeight = False
        Me.secfiytip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions18, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject63, SerializableAppearanceObject64, SerializableAppearanceObject65, SerializableAppearanceObject66, "Fiyat Listesi", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secfiytip.Name = "secfiytip"
        '
        'GridColumn53
        '
        GridColumn53.Caption = "Döviz Fiyatı"
        GridColumn53.ColumnEdit = Me.n5CalcEdit
        GridColumn53.DisplayFormat.FormatString = "n5"
        GridColumn53.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn53.FieldName = "STKHARDOVFIYAT"
        GridColumn53.GroupFormat.FormatString = "n5"
        GridColumn53.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn53.Name = "GridColumn53"
        GridColumn53.Tag = "FIYAT"
        GridColumn53.Width = 69
        '
        'GridColumn54
        '
        GridColumn54.Caption = "En"
        GridColumn54.ColumnEdit = Me.CalcEditN2
        GridColumn54.DisplayFormat.FormatString = "N2"
        GridColumn54.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn54.FieldName = "STKHAREBTEN"
        GridColumn54.GroupFormat.FormatString = "n2"
        GridColumn54.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn54.Name = "GridColumn54"
        GridColumn54.Width = 28
        '
        'GridColumn55
        '
        GridColumn55.Caption = "Boy"
        GridColumn55.ColumnEdit = Me.CalcEditN2
        GridColumn55.DisplayFormat.FormatString = "N2"
        GridColumn55.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn55.FieldName = "STKHAREBTBOY"
        GridColumn55.GroupFormat.FormatString = "n2"
        GridColumn55.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn55.Name = "GridColumn55"
        GridColumn55.Width = 32
        '
        'GridColumn56
        '
        GridColumn56.Caption = "Kalınlık"
        GridColumn56.ColumnEdit = Me.CalcEditN2
        GridColumn56.DisplayFormat.FormatString = "N2"
        GridColumn56.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn56.FieldName = "STKHAREBTYUK"
        GridColumn56.GroupFormat.FormatString = "n2"
        GridColumn56.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn56.Name = "GridColumn56"
        GridColumn56.Width = 45
        '
        'GridColumn57
        '
        GridColumn57.Caption = "Hacim"
        GridColumn57.ColumnEdit = Me.CalcEditN2
        GridColumn57.DisplayFormat.FormatString = "N2"
        GridColumn57.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn57.FieldName = "STKHAREBTHCM"
        GridColumn57.GroupFormat.FormatString = "n2"
        GridColumn57.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn57.Name = "GridColumn57"
        GridColumn57.Width = 42
        '
        'GridColumn58
        '
        GridColumn58.Caption = "Ağırlık"
        GridColumn58.ColumnEdit = Me.CalcEditN2
        GridColumn58.DisplayFormat.FormatString = "N2"
        GridColumn58.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn58.FieldName = "STKHAREBTAGR"
        GridColumn58.GroupFormat.FormatString = "n2"
        GridColumn58.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn58.Name = "GridColumn58"
        GridColumn58.Width = 42
        '
        'GridColumn59
        '
        GridColumn59.Caption = "Döviz Kuru"
        GridColumn59.ColumnEdit = Me.n5CalcEdit
        GridColumn59.DisplayFormat.FormatString = "n4"
        GridColumn59.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn59.FieldName = "STKHARDOVKUR"
        GridColumn59.GroupFormat.FormatString = "n5"
        GridColumn59.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn59.Name = "GridColumn59"
        GridColumn59.Tag = "FIYAT"
        GridColumn59.Width = 65
        '
        'GridCARKOD
        '
        GridCARKOD.Caption = "Cari Kod"
        GridCARKOD.ColumnEdit = Me.secCarKod
        GridCARKOD.FieldName = "STKHARCARKOD"
        GridCARKOD.Name = "GridCARKOD"
        GridCARKOD.OptionsColumn.ShowInCustomizationForm = False
        GridCARKOD.Visible = True
        GridCARKOD.VisibleIndex = 18
        GridCARKOD.Width = 102
        '
        'secCarKod
        '
        Me.secCarKod.AutoHeight = False
        Me.secCarKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject67, SerializableAppearanceObject68, SerializableAppearanceObject69, SerializableAppearanceObject70, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secCarKod.Name = "secCarKod"
        '
        'colCarUnvan
        '
        Me.colCarUnvan.Caption = "Cari Ünvan"
        Me.colCarUnvan.FieldName = "STKHARCARUNVAN"
        Me.colCarUnvan.Name = "colCarUnvan"
        Me.colCarUnvan.OptionsColumn.AllowEdit = False
        Me.colCarUnvan.Visible = True
        Me.colCarUnvan.VisibleIndex = 19
        '
        'SecDovizTutari
        '
        Me.SecDovizTutari.AutoHeight = False
        Me.SecDovizTutari.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SecDovizTutari.Name = "SecDovizTutari"
        '
        'SecDovizKuru
        '
        Me.SecDovizKuru.AutoHeight = False
        Me.SecDovizKuru.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SecDovizKuru.Name = "SecDovizKuru"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n0"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n0"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.RepositoryItemTextEdit1.MaskSettings.Set("mask", "n2")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.UserStokBakiye1)
        Me.PanelControl2.Controls.Add(Me.GroupControl4)
        Me.PanelControl2.Controls.Add(Me.GroupFiyat)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 581)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1541, 139)
        Me.PanelControl2.TabIndex = 7
        '
        'UserStokBakiye1
        '
        Me.UserStokBakiye1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UserStokBakiye1.Location = New System.Drawing.Point(2, 2)
        Me.UserStokBakiye1.Name = "UserStokBakiye1"
        Me.UserStokBakiye1.Size = New System.Drawing.Size(539, 135)
        Me.UserStokBakiye1.TabIndex = 13
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupControl4.Controls.Add(Me.LabelControl31)
        Me.GroupControl4.Controls.Add(Me.txttopmik2)
        Me.GroupControl4.Controls.Add(Me.txttopmik)
        Me.GroupControl4.Controls.Add(Me.LabelControl35)
        Me.GroupControl4.Controls.Add(Me.txttopmik3)
        Me.GroupControl4.Controls.Add(Me.txttopmik4)
        Me.GroupControl4.Controls.Add(Me.LabelControl34)
        Me.GroupControl4.Controls.Add(Me.txttopmik5)
        Me.GroupControl4.Controls.Add(Me.LabelControl32)
        Me.GroupControl4.Controls.Add(Me.LabelControl33)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl4.Location = New System.Drawing.Point(1037, 2)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(251, 135)
        Me.GroupControl4.TabIndex = 39
        Me.GroupControl4.Text = "Miktar Toplam"
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(27, 14)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl31.TabIndex = 31
        Me.LabelControl31.Text = "Miktar"
        '
        'txttopmik2
        '
        Me.txttopmik2.EditValue = ""
        Me.txttopmik2.EnterMoveNextControl = True
        Me.txttopmik2.Location = New System.Drawing.Point(79, 34)
        Me.txttopmik2.MenuManager = Me.BarManager1
        Me.txttopmik2.Name = "txttopmik2"
        Me.txttopmik2.Properties.AllowFocused = False
        Me.txttopmik2.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopmik2.Properties.Appearance.Options.UseBackColor = True
        Me.txttopmik2.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopmik2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopmik2.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopmik2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik2.Properties.EditFormat.FormatString = "n2"
        Me.txttopmik2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopmik2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopmik2.Properties.MaskSettings.Set("mask", "n2")
        Me.txttopmik2.Properties.NullText = "0,0000"
        Me.txttopmik2.Properties.ReadOnly = True
        Me.txttopmik2.Size = New System.Drawing.Size(153, 22)
        Me.txttopmik2.TabIndex = 21
        '
        'txttopmik
        '
        Me.txttopmik.EditValue = ""
        Me.txttopmik.EnterMoveNextControl = True
        Me.txttopmik.Location = New System.Drawing.Point(79, 10)
        Me.txttopmik.MenuManager = Me.BarManager1
        Me.txttopmik.Name = "txttopmik"
        Me.txttopmik.Properties.AllowFocused = False
        Me.txttopmik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopmik.Properties.Appearance.Options.UseBackColor = True
        Me.txttopmik.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopmik.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopmik.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopmik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik.Properties.EditFormat.FormatString = "n2"
        Me.txttopmik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopmik.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopmik.Properties.MaskSettings.Set("mask", "n2")
        Me.txttopmik.Properties.NullText = "0,0000"
        Me.txttopmik.Properties.ReadOnly = True
        Me.txttopmik.Size = New System.Drawing.Size(153, 22)
        Me.txttopmik.TabIndex = 20
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(27, 110)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl35.TabIndex = 35
        Me.LabelControl35.Text = "Miktar 5"
        '
        'txttopmik3
        '
        Me.txttopmik3.EditValue = ""
        Me.txttopmik3.EnterMoveNextControl = True
        Me.txttopmik3.Location = New System.Drawing.Point(79, 58)
        Me.txttopmik3.MenuManager = Me.BarManager1
        Me.txttopmik3.Name = "txttopmik3"
        Me.txttopmik3.Properties.AllowFocused = False
        Me.txttopmik3.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopmik3.Properties.Appearance.Options.UseBackColor = True
        Me.txttopmik3.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopmik3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopmik3.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopmik3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik3.Properties.EditFormat.FormatString = "n2"
        Me.txttopmik3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik3.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopmik3.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopmik3.Properties.MaskSettings.Set("mask", "n2")
        Me.txttopmik3.Properties.NullText = "0,0000"
        Me.txttopmik3.Properties.ReadOnly = True
        Me.txttopmik3.Size = New System.Drawing.Size(153, 22)
        Me.txttopmik3.TabIndex = 22
        '
        'txttopmik4
        '
        Me.txttopmik4.EditValue = ""
        Me.txttopmik4.EnterMoveNextControl = True
        Me.txttopmik4.Location = New System.Drawing.Point(79, 82)
        Me.txttopmik4.MenuManager = Me.BarManager1
        Me.txttopmik4.Name = "txttopmik4"
        Me.txttopmik4.Properties.AllowFocused = False
        Me.txttopmik4.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopmik4.Properties.Appearance.Options.UseBackColor = True
        Me.txttopmik4.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopmik4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopmik4.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopmik4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik4.Properties.EditFormat.FormatString = "n2"
        Me.txttopmik4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik4.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopmik4.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txttopmik4.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopmik4.Properties.MaskSettings.Set("mask", "n2")
        Me.txttopmik4.Properties.NullText = "0,0000"
        Me.txttopmik4.Properties.ReadOnly = True
        Me.txttopmik4.Size = New System.Drawing.Size(153, 22)
        Me.txttopmik4.TabIndex = 23
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(27, 86)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl34.TabIndex = 34
        Me.LabelControl34.Text = "Miktar 4"
        '
        'txttopmik5
        '
        Me.txttopmik5.EditValue = ""
        Me.txttopmik5.EnterMoveNextControl = True
        Me.txttopmik5.Location = New System.Drawing.Point(79, 106)
        Me.txttopmik5.MenuManager = Me.BarManager1
        Me.txttopmik5.Name = "txttopmik5"
        Me.txttopmik5.Properties.AllowFocused = False
        Me.txttopmik5.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopmik5.Properties.Appearance.Options.UseBackColor = True
        Me.txttopmik5.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopmik5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopmik5.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopmik5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik5.Properties.EditFormat.FormatString = "n2"
        Me.txttopmik5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmik5.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopmik5.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopmik5.Properties.MaskSettings.Set("mask", "n2")
        Me.txttopmik5.Properties.NullText = "0,0000"
        Me.txttopmik5.Properties.ReadOnly = True
        Me.txttopmik5.Size = New System.Drawing.Size(153, 22)
        Me.txttopmik5.TabIndex = 24
        '
        'LabelControl32
        '
        Me.LabelControl32.Location = New System.Drawing.Point(27, 38)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl32.TabIndex = 32
        Me.LabelControl32.Text = "Miktar 2"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(27, 62)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl33.TabIndex = 33
        Me.LabelControl33.Text = "Miktar 3"
        '
        'GroupFiyat
        '
        Me.GroupFiyat.CaptionImageOptions.Image = CType(resources.GetObject("GroupFiyat.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupFiyat.CaptionLocation = DevExpress.Utils.Locations.Left
        Me.GroupFiyat.Controls.Add(Me.LabelControl37)
        Me.GroupFiyat.Controls.Add(Me.LabelControl36)
        Me.GroupFiyat.Controls.Add(Me.txttopdov)
        Me.GroupFiyat.Controls.Add(Me.txttopmal)
        Me.GroupFiyat.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupFiyat.Location = New System.Drawing.Point(1288, 2)
        Me.GroupFiyat.Name = "GroupFiyat"
        Me.GroupFiyat.Size = New System.Drawing.Size(251, 135)
        Me.GroupFiyat.TabIndex = 38
        Me.GroupFiyat.Text = "Toplamlar"
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(27, 38)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl37.TabIndex = 37
        Me.LabelControl37.Text = "Döviz Tutarı"
        '
        'LabelControl36
        '
        Me.LabelControl36.Location = New System.Drawing.Point(27, 14)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl36.TabIndex = 36
        Me.LabelControl36.Text = "Tutar"
        '
        'txttopdov
        '
        Me.txttopdov.EnterMoveNextControl = True
        Me.txttopdov.Location = New System.Drawing.Point(93, 35)
        Me.txttopdov.MenuManager = Me.BarManager1
        Me.txttopdov.Name = "txttopdov"
        Me.txttopdov.Properties.AllowFocused = False
        Me.txttopdov.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txttopdov.Properties.Appearance.Options.UseBackColor = True
        Me.txttopdov.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopdov.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopdov.Properties.DisplayFormat.FormatString = "n5"
        Me.txttopdov.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopdov.Properties.EditFormat.FormatString = "n5"
        Me.txttopdov.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopdov.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopdov.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopdov.Properties.MaskSettings.Set("mask", "n5")
        Me.txttopdov.Properties.NullText = "0,00000"
        Me.txttopdov.Properties.ReadOnly = True
        Me.txttopdov.Size = New System.Drawing.Size(137, 22)
        Me.txttopdov.TabIndex = 26
        '
        'txttopmal
        '
        Me.txttopmal.EnterMoveNextControl = True
        Me.txttopmal.Location = New System.Drawing.Point(93, 11)
        Me.txttopmal.MenuManager = Me.BarManager1
        Me.txttopmal.Name = "txttopmal"
        Me.txttopmal.Properties.AllowFocused = False
        Me.txttopmal.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
    End Sub

End Class
