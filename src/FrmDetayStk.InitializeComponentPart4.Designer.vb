Partial Class FrmDetayStk
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetayStk))
        '
        'GridControl9
        '
        Me.GridControl9.EmbeddedNavigator.Name = ""
        Me.GridControl9.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secFiyTip, Me.sec3})
        Me.GridControl9.Size = New System.Drawing.Size(1453, 479)
        Me.GridControl9.TabIndex = 1
        Me.GridControl9.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9})
        '
        'GridView9
        '
        Me.GridView9.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView9.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn87, Me.GridColumn88, Me.GridColumn89, Me.GridColumn90, Me.GridColumn91, Me.GridColumn92, Me.GridColumn93, Me.GridColumn94, Me.GridColumn95, Me.GridColumn96, Me.GridColumn97, Me.GridColumn98, Me.GridColumn99, Me.GridColumn100, Me.GridColumn101, Me.GridColumn102, Me.GridColumn103, Me.GridColumn104, Me.GridColumn105, Me.GridColumn106, Me.GridColumn107, Me.GridColumn108, Me.GridColumn109, Me.GridColumn111})
        Me.GridView9.GridControl = Me.GridControl9
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsBehavior.Editable = False
        Me.GridView9.OptionsView.ColumnAutoWidth = False
        Me.GridView9.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView9.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView9.OptionsView.RowAutoHeight = True
        Me.GridView9.OptionsView.ShowAutoFilterRow = True
        Me.GridView9.OptionsView.ShowFooter = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.OptionsView.ShowIndicator = False
        '
        'GridColumn87
        '
        Me.GridColumn87.Caption = "Tedarikçi Kodu"
        Me.GridColumn87.FieldName = "SATTEKFISCARKOD"
        Me.GridColumn87.Name = "GridColumn87"
        Me.GridColumn87.OptionsColumn.ReadOnly = True
        Me.GridColumn87.Visible = True
        Me.GridColumn87.VisibleIndex = 0
        '
        'GridColumn88
        '
        Me.GridColumn88.Caption = "Tedarikçi Ünvanı"
        Me.GridColumn88.FieldName = "SATTEKFISCARUNVAN"
        Me.GridColumn88.Name = "GridColumn88"
        Me.GridColumn88.OptionsColumn.ReadOnly = True
        Me.GridColumn88.Visible = True
        Me.GridColumn88.VisibleIndex = 1
        Me.GridColumn88.Width = 117
        '
        'GridColumn89
        '
        Me.GridColumn89.Caption = "Ödeme Şekli"
        Me.GridColumn89.FieldName = "SATTEKFISODEMESEKLI"
        Me.GridColumn89.Name = "GridColumn89"
        Me.GridColumn89.OptionsColumn.ReadOnly = True
        Me.GridColumn89.Visible = True
        Me.GridColumn89.VisibleIndex = 2
        '
        'GridColumn90
        '
        Me.GridColumn90.Caption = "Teslimat Şekli"
        Me.GridColumn90.FieldName = "SATTEKFISTESLIMAT"
        Me.GridColumn90.Name = "GridColumn90"
        Me.GridColumn90.OptionsColumn.ReadOnly = True
        Me.GridColumn90.Visible = True
        Me.GridColumn90.VisibleIndex = 5
        '
        'GridColumn91
        '
        Me.GridColumn91.Caption = "Vade Tarihi"
        Me.GridColumn91.DisplayFormat.FormatString = "d"
        Me.GridColumn91.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn91.FieldName = "SATTEKFISVADETAR"
        Me.GridColumn91.Name = "GridColumn91"
        Me.GridColumn91.OptionsColumn.ReadOnly = True
        Me.GridColumn91.Visible = True
        Me.GridColumn91.VisibleIndex = 4
        '
        'GridColumn92
        '
        Me.GridColumn92.Caption = "Vade"
        Me.GridColumn92.DisplayFormat.FormatString = "n0"
        Me.GridColumn92.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn92.FieldName = "SATTEKFISVADEGUN"
        Me.GridColumn92.Name = "GridColumn92"
        Me.GridColumn92.OptionsColumn.ReadOnly = True
        Me.GridColumn92.Visible = True
        Me.GridColumn92.VisibleIndex = 3
        '
        'GridColumn93
        '
        Me.GridColumn93.Caption = "Döviz Kodu"
        Me.GridColumn93.FieldName = "SATTEKHARDOVKOD"
        Me.GridColumn93.Name = "GridColumn93"
        Me.GridColumn93.OptionsColumn.ReadOnly = True
        Me.GridColumn93.Visible = True
        Me.GridColumn93.VisibleIndex = 8
        Me.GridColumn93.Width = 78
        '
        'GridColumn94
        '
        Me.GridColumn94.Caption = "Döviz Kuru"
        Me.GridColumn94.DisplayFormat.FormatString = "n5"
        Me.GridColumn94.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn94.FieldName = "SATTEKHARDOVKUR"
        Me.GridColumn94.Name = "GridColumn94"
        Me.GridColumn94.OptionsColumn.ReadOnly = True
        Me.GridColumn94.Visible = True
        Me.GridColumn94.VisibleIndex = 7
        Me.GridColumn94.Width = 98
        '
        'GridColumn95
        '
        Me.GridColumn95.Caption = "Teslim Tarihi"
        Me.GridColumn95.DisplayFormat.FormatString = "d"
        Me.GridColumn95.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn95.FieldName = "SATTEKHARTERMINTAR"
        Me.GridColumn95.Name = "GridColumn95"
        Me.GridColumn95.OptionsColumn.ReadOnly = True
        Me.GridColumn95.Visible = True
        Me.GridColumn95.VisibleIndex = 6
        '
        'GridColumn96
        '
        Me.GridColumn96.Caption = "Tedarikçi Miktar"
        Me.GridColumn96.ColumnEdit = Me.sec3
        Me.GridColumn96.DisplayFormat.FormatString = "n2"
        Me.GridColumn96.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn96.FieldName = "SATTEKHARTEDMIKTAR"
        Me.GridColumn96.Name = "GridColumn96"
        Me.GridColumn96.OptionsColumn.ReadOnly = True
        Me.GridColumn96.Visible = True
        Me.GridColumn96.VisibleIndex = 9
        '
        'sec3
        '
        Me.sec3.BeepOnError = True
        Me.sec3.DisplayFormat.FormatString = "n3"
        Me.sec3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.sec3.EditFormat.FormatString = "n3"
        Me.sec3.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.sec3.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.sec3.MaskSettings.Set("mask", "n3")
        Me.sec3.Name = "sec3"
        Me.sec3.NullText = "0,000"
        '
        'GridColumn97
        '
        Me.GridColumn97.Caption = "Fiyat"
        Me.GridColumn97.ColumnEdit = Me.sec3
        Me.GridColumn97.DisplayFormat.FormatString = "N3"
        Me.GridColumn97.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn97.FieldName = "SATTEKHARFIYAT"
        Me.GridColumn97.Name = "GridColumn97"
        Me.GridColumn97.OptionsColumn.ReadOnly = True
        Me.GridColumn97.Visible = True
        Me.GridColumn97.VisibleIndex = 12
        '
        'GridColumn98
        '
        Me.GridColumn98.Caption = "Fiyat 2"
        Me.GridColumn98.ColumnEdit = Me.sec3
        Me.GridColumn98.FieldName = "SATTEKHARFIYAT2"
        Me.GridColumn98.Name = "GridColumn98"
        Me.GridColumn98.OptionsColumn.ReadOnly = True
        '
        'GridColumn99
        '
        Me.GridColumn99.Caption = "Fiyat 3"
        Me.GridColumn99.ColumnEdit = Me.sec3
        Me.GridColumn99.FieldName = "SATTEKHARFIYAT3"
        Me.GridColumn99.Name = "GridColumn99"
        Me.GridColumn99.OptionsColumn.ReadOnly = True
        '
        'GridColumn100
        '
        Me.GridColumn100.Caption = "Fiyat 4"
        Me.GridColumn100.ColumnEdit = Me.sec3
        Me.GridColumn100.FieldName = "SATTEKHARFIYAT4"
        Me.GridColumn100.Name = "GridColumn100"
        Me.GridColumn100.OptionsColumn.ReadOnly = True
        '
        'GridColumn101
        '
        Me.GridColumn101.Caption = "Fiyat 5"
        Me.GridColumn101.ColumnEdit = Me.sec3
        Me.GridColumn101.FieldName = "SATTEKHARFIYAT5"
        Me.GridColumn101.Name = "GridColumn101"
        Me.GridColumn101.OptionsColumn.ReadOnly = True
        '
        'GridColumn102
        '
        Me.GridColumn102.Caption = "Fiyat 6"
        Me.GridColumn102.ColumnEdit = Me.sec3
        Me.GridColumn102.FieldName = "SATTEKHARFIYAT6"
        Me.GridColumn102.Name = "GridColumn102"
        Me.GridColumn102.OptionsColumn.ReadOnly = True
        '
        'GridColumn103
        '
        Me.GridColumn103.Caption = "Fiyat 7"
        Me.GridColumn103.ColumnEdit = Me.sec3
        Me.GridColumn103.FieldName = "SATTEKHARFIYAT7"
        Me.GridColumn103.Name = "GridColumn103"
        Me.GridColumn103.OptionsColumn.ReadOnly = True
        '
        'GridColumn104
        '
        Me.GridColumn104.Caption = "Fiyat 8"
        Me.GridColumn104.ColumnEdit = Me.sec3
        Me.GridColumn104.FieldName = "SATTEKHARFIYAT8"
        Me.GridColumn104.Name = "GridColumn104"
        Me.GridColumn104.OptionsColumn.ReadOnly = True
        '
        'GridColumn105
        '
        Me.GridColumn105.Caption = "Fiyat 9"
        Me.GridColumn105.ColumnEdit = Me.sec3
        Me.GridColumn105.FieldName = "SATTEKHARFIYAT9"
        Me.GridColumn105.Name = "GridColumn105"
        Me.GridColumn105.OptionsColumn.ReadOnly = True
        '
        'GridColumn106
        '
        Me.GridColumn106.Caption = "Fiyat 10"
        Me.GridColumn106.ColumnEdit = Me.sec3
        Me.GridColumn106.FieldName = "SATTEKHARFIYAT10"
        Me.GridColumn106.Name = "GridColumn106"
        Me.GridColumn106.OptionsColumn.ReadOnly = True
        '
        'GridColumn107
        '
        Me.GridColumn107.Caption = "Tutar"
        Me.GridColumn107.DisplayFormat.FormatString = "n2"
        Me.GridColumn107.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn107.FieldName = "SATTEKHARTUTAR"
        Me.GridColumn107.Name = "GridColumn107"
        Me.GridColumn107.OptionsColumn.ReadOnly = True
        Me.GridColumn107.Width = 84
        '
        'GridColumn108
        '
        Me.GridColumn108.Caption = "Fiyat Tipi"
        Me.GridColumn108.ColumnEdit = Me.secFiyTip
        Me.GridColumn108.FieldName = "SATTEKHARFIYTIP"
        Me.GridColumn108.Name = "GridColumn108"
        Me.GridColumn108.Visible = True
        Me.GridColumn108.VisibleIndex = 10
        Me.GridColumn108.Width = 112
        '
        'secFiyTip
        '
        Me.secFiyTip.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.secFiyTip.AutoHeight = False
        Me.secFiyTip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secFiyTip.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("name", "Fiyat Tipi")})
        Me.secFiyTip.Name = "secFiyTip"
        Me.secFiyTip.NullText = "Fiyat Tipi Seçiniz ..."
        '
        'GridColumn109
        '
        Me.GridColumn109.Caption = "Sipariş Miktarı"
        Me.GridColumn109.ColumnEdit = Me.sec3
        Me.GridColumn109.DisplayFormat.FormatString = "n3"
        Me.GridColumn109.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn109.FieldName = "SATTEKHARSIPMIKTAR"
        Me.GridColumn109.Name = "GridColumn109"
        Me.GridColumn109.Visible = True
        Me.GridColumn109.VisibleIndex = 11
        Me.GridColumn109.Width = 84
        '
        'GridColumn111
        '
        Me.GridColumn111.FieldName = "SATAKTNEDEN"
        Me.GridColumn111.Name = "GridColumn111"
        Me.GridColumn111.OptionsColumn.ShowInCustomizationForm = False
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(1453, 479)
        Me.XtraTabPage7.Text = "Talepler"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.AutoScroll = True
        Me.XtraTabPage4.Controls.Add(Me.GridControl7)
        Me.XtraTabPage4.ImageOptions.Image = CType(resources.GetObject("XtraTabPage4.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabPage4.Text = "Talepler"
        '
        'GridControl7
        '
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(0, 0)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.MenuManager = Me.BarManager1
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(1455, 503)
        Me.GridControl7.TabIndex = 1
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'GridView7
        '
        Me.GridView7.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView7.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView7.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView7.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView7.ColumnPanelRowHeight = 35
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn65, Me.GridColumn66, Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74})
        Me.GridView7.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView7.FooterPanelHeight = 35
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsBehavior.Editable = False
        Me.GridView7.OptionsView.ColumnAutoWidth = False
        Me.GridView7.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView7.OptionsView.RowAutoHeight = True
        Me.GridView7.OptionsView.ShowAutoFilterRow = True
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.RowHeight = 25
        Me.GridView7.ViewCaption = "Beklenen Teslimler"
        '
        'GridColumn65
        '
        Me.GridColumn65.Caption = "Talep Tarihi"
        Me.GridColumn65.FieldName = "TALHARTAR"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "TALHARTAR", "{0}")})
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 0
        '
        'GridColumn66
        '
        Me.GridColumn66.Caption = "İstenilenen Tarih"
        Me.GridColumn66.FieldName = "TALHARTALEPTAR"
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 3
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "Talep No"
        Me.GridColumn67.FieldName = "TALHAREVRAKNO"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 2
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "Kart Tipi (1-Depo/2-Cari)"
        Me.GridColumn68.FieldName = "TALHARKARTTIPI"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 4
        Me.GridColumn68.Width = 131
        '
        'GridColumn69
        '
        Me.GridColumn69.Caption = "Kart Kodu"
        Me.GridColumn69.FieldName = "TALHARCARKOD"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 5
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "Kart Ünvanı"
        Me.GridColumn70.FieldName = "TALHARCARUNVAN"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.Visible = True
        Me.GridColumn70.VisibleIndex = 6
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Talep Edilen Adet"
        Me.GridColumn71.DisplayFormat.FormatString = "n2"
        Me.GridColumn71.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn71.FieldName = "TALHARMIKTAR"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TALHARMIKTAR", "{0:n2}")})
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 7
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "Talep Edilen Net KG"
        Me.GridColumn72.DisplayFormat.FormatString = "n2"
        Me.GridColumn72.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn72.FieldName = "TALHARMIKTAR2"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TALHARMIKTAR2", "{0:n2}")})
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 8
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "Talep Edilen Brüt KG"
        Me.GridColumn73.DisplayFormat.FormatString = "n2"
        Me.GridColumn73.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn73.FieldName = "TALHARMIKTAR3"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TALHARMIKTAR3", "{0:n2}")})
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 9
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "Talep Son Durumu"
        Me.GridColumn74.DisplayFormat.FormatString = "n2"
        Me.GridColumn74.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn74.FieldName = "TALHARDURUM"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 1
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabPage2.Text = "Bakiye Dağılımı"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridControl5)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SeparatorControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl6)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControl3)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControl4)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.SeparatorControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.LabelControl5)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1455, 503)
        Me.SplitContainerControl1.SplitterPosition = 529
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'GridControl5
        '
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 26)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.MenuManager = Me.BarManager1
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(529, 477)
        Me.GridControl5.TabIndex = 7
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.ColumnPanelRowHeight = 35
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.Editable = False
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView5.OptionsView.ShowFooter = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        '
        'GridColumn51
        '
        Me.GridColumn51.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn51.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn51.AppearanceHeader.Options.UseFont = True
        Me.GridColumn51.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn51.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn51.Caption = "Dönem"
        Me.GridColumn51.FieldName = "DONEM"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 0
        Me.GridColumn51.Width = 112
        '
        'GridColumn52
        '
        Me.GridColumn52.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn52.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn52.AppearanceHeader.Options.UseFont = True
        Me.GridColumn52.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn52.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn52.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn52.Caption = "Giren"
        Me.GridColumn52.DisplayFormat.FormatString = "n2"
        Me.GridColumn52.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn52.FieldName = "GIREN"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 1
        '
        'GridColumn53
        '
        Me.GridColumn53.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn53.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn53.AppearanceHeader.Options.UseFont = True
        Me.GridColumn53.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn53.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn53.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn53.Caption = "Çıkan"
        Me.GridColumn53.DisplayFormat.FormatString = "n2"
        Me.GridColumn53.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn53.FieldName = "CIKAN"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 2
        '
        'GridColumn54
        '
        Me.GridColumn54.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn54.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn54.AppearanceHeader.Options.UseFont = True
        Me.GridColumn54.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn54.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn54.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn54.Caption = "Bakiye"
        Me.GridColumn54.DisplayFormat.FormatString = "n2"
        Me.GridColumn54.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn54.FieldName = "BAKIYE"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 3
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl2.Location = New System.Drawing.Point(0, 14)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl2.Size = New System.Drawing.Size(529, 12)
        Me.SeparatorControl2.TabIndex = 5
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(145, 14)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "Genel Aylık Bakiye Dağılımı ;"
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 26)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.MenuManager = Me.BarManager1
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(914, 308)
        Me.GridControl3.TabIndex = 0
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.ColumnPanelRowHeight = 35
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.Editable = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'GridColumn43
        '
        Me.GridColumn43.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn43.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn43.AppearanceHeader.Options.UseFont = True
        Me.GridColumn43.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn43.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn43.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn43.Caption = "Depo"
        Me.GridColumn43.FieldName = "STKDEPO"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 0
        Me.GridColumn43.Width = 150
        '
        'GridColumn44
        '
        Me.GridColumn44.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn44.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn44.AppearanceHeader.Options.UseFont = True
        Me.GridColumn44.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn44.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn44.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn44.Caption = "Giren"
        Me.GridColumn44.DisplayFormat.FormatString = "n2"
        Me.GridColumn44.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn44.FieldName = "GIREN"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 1
        '
        'GridColumn45
        '
        Me.GridColumn45.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn45.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn45.AppearanceHeader.Options.UseFont = True
        Me.GridColumn45.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn45.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn45.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn45.Caption = "Çıkan"
        Me.GridColumn45.DisplayFormat.FormatString = "n2"
        Me.GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn45.FieldName = "CIKAN"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 2
        '
        'GridColumn46
        '
        Me.GridColumn46.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn46.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn46.AppearanceHeader.Options.UseFont = True
        Me.GridColumn46.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn46.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn46.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn46.Caption = "Bakiye"
        Me.GridColumn46.DisplayFormat.FormatString = "n2"
        Me.GridColumn46.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn46.FieldName = "BAKIYE"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 3
        '
        'GridControl4
        '
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridControl4.Location = New System.Drawing.Point(0, 334)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.MenuManager = Me.BarManager1
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(914, 169)
        Me.GridControl4.TabIndex = 1
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.ColumnPanelRowHeight = 35
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.Editable = False
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        '
        'GridColumn47
        '
        Me.GridColumn47.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn47.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn47.AppearanceHeader.Options.UseFont = True
        Me.GridColumn47.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn47.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn47.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn47.Caption = "Dönem"
        Me.GridColumn47.FieldName = "DONEM"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 0
        Me.GridColumn47.Width = 112
        '
        'GridColumn48
        '
        Me.GridColumn48.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn48.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn48.AppearanceHeader.Options.UseFont = True
        Me.GridColumn48.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn48.Caption = "Giren"
        Me.GridColumn48.DisplayFormat.FormatString = "n2"
        Me.GridColumn48.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn48.FieldName = "GIREN"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 1
        '
        'GridColumn49
        '
        Me.GridColumn49.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn49.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn49.AppearanceHeader.Options.UseFont = True
        Me.GridColumn49.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn49.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn49.Caption = "Çıkan"
        Me.GridColumn49.DisplayFormat.FormatString = "n2"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "CIKAN"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 2
        '
        'GridColumn50
        '
        Me.GridColumn50.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn50.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn50.AppearanceHeader.Options.UseFont = True
        Me.GridColumn50.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn50.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn50.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn50.Caption = "Bakiye"
        Me.GridColumn50.DisplayFormat.FormatString = "n2"
        Me.GridColumn50.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn50.FieldName = "BAKIYE"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 3
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SeparatorControl1.Location = New System.Drawing.Point(0, 14)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(0)
        Me.SeparatorControl1.Size = New System.Drawing.Size(914, 12)
        Me.SeparatorControl1.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(142, 14)
        Me.LabelControl5.TabIndex = 3
        Me.LabelControl5.Text = "Depo Aylık Bakiye Dağılımı ;"
        '
        'XtraTabPage9
        '
        Me.XtraTabPage9.Controls.Add(Me.XtraTabControl3)
        Me.XtraTabPage9.ImageOptions.Image = CType(resources.GetObject("XtraTabPage9.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage9.Name = "XtraTabPage9"
        Me.XtraTabPage9.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabPage9.Text = "Üretim"
        '
        'XtraTabControl3
        '
        Me.XtraTabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl3.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl3.Name = "XtraTabControl3"
        Me.XtraTabControl3.SelectedTabPage = Me.XtraTabPage10
        Me.XtraTabControl3.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabControl3.TabIndex = 0
        Me.XtraTabControl3.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage10, Me.XtraTabPage11})
        '
        'XtraTabPage10
        '
        Me.XtraTabPage10.Name = "XtraTabPage10"
        Me.XtraTabPage10.Size = New System.Drawing.Size(1453, 479)
        Me.XtraTabPage10.Text = "Üretim Emirleri"
        '
        'XtraTabPage11
        '
        Me.XtraTabPage11.Controls.Add(Me.GridControl10)
        Me.XtraTabPage11.Name = "XtraTabPage11"
        Me.XtraTabPage11.Size = New System.Drawing.Size(1453, 479)
        Me.XtraTabPage11.Text = "Reçete Bileşen"
        '
        'GridControl10
        '
        Me.GridControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl10.Location = New System.Drawing.Point(0, 0)
        Me.GridControl10.MainView = Me.GridView10
        Me.GridControl10.Name = "GridControl10"
        Me.GridControl10.Size = New System.Drawing.Size(1453, 479)
        Me.GridControl10.TabIndex = 1
        Me.GridControl10.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView10})
        '
        'GridView10
        '
        Me.GridView10.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView10.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView10.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colURTRECKOD, Me.colURTRECKEY, Me.colURTRECPARENT, Me.colURTRECSATIRTIP, Me.colURTRECSTKKOD, Me.colURTRECSTKCINS, Me.colURTRECSTKBRM, Me.colURTRECSTKGRUP, Me.colURTRECMIKTAR, Me.colURTRECMIKTAR2, Me.colURTRECMIKTAR3, Me.colURTRECEN, Me.colURTRECBOY, Me.colURTRECKALINLIK, Me.colURTRECKALITE, Me.colURTRECACIKLAMA, Me.colURTRECOPR, Me.colURTRECOPRSURE, Me.colURTRECSETUPSURE, Me.colExpr2, Me.colURTRECACIKLAMA2, Me.colURTRECACIKLAMA3, Me.colURTRECTIPI, Me.colURTRECCALFLAG, Me.colURTRECDEPOKOD, Me.colURTRECMAMKOD, Me.colURTRECMAMCINS, Me.colURTRECMAMBRM, Me.colURTRECMAMMIKTAR, Me.colURTRECOZKOD1, Me.colURTRECOZKOD2, Me.colURTRECOZKOD3, Me.colURTRECOZKOD4, Me.colURTRECOZKOD5, Me.colURTRECREVKOD, Me.colURTRECREVTAR, Me.colURTRECILKKULKOD, Me.colURTRECILKTAR, Me.colURTRECSONKULKOD, Me.colURTRECSONTAR})
        Me.GridView10.GridControl = Me.GridControl10
        Me.GridView10.Name = "GridView10"
        Me.GridView10.OptionsBehavior.ReadOnly = True
        Me.GridView10.OptionsView.ColumnAutoWidth = False
        Me.GridView10.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView10.OptionsView.ShowAutoFilterRow = True
        Me.GridView10.OptionsView.ShowFooter = True
        Me.GridView10.OptionsView.ShowGroupPanel = False
        Me.GridView10.OptionsView.ShowIndicator = False
        '
        'colURTRECKOD
        '
        Me.colURTRECKOD.Caption = "Reçete Kodu"
        Me.colURTRECKOD.FieldName = "URTRECKOD"
        Me.colURTRECKOD.Name = "colURTRECKOD"
        Me.colURTRECKOD.Visible = True
        Me.colURTRECKOD.VisibleIndex = 2
        Me.colURTRECKOD.Width = 77
        '
        'colURTRECKEY
        '
        Me.colURTRECKEY.Caption = "Key"
        Me.colURTRECKEY.FieldName = "URTRECKEY"
        Me.colURTRECKEY.Name = "colURTRECKEY"
        Me.colURTRECKEY.Visible = True
        Me.colURTRECKEY.VisibleIndex = 0
        Me.colURTRECKEY.Width = 57
        '
        'colURTRECPARENT
        '
        Me.colURTRECPARENT.Caption = "Parent"
        Me.colURTRECPARENT.FieldName = "URTRECPARENT"
        Me.colURTRECPARENT.Name = "colURTRECPARENT"
        Me.colURTRECPARENT.Visible = True
        Me.colURTRECPARENT.VisibleIndex = 1
        Me.colURTRECPARENT.Width = 62
        '
        'colURTRECSATIRTIP
        '
        Me.colURTRECSATIRTIP.Caption = "Satır Tipi"
        Me.colURTRECSATIRTIP.FieldName = "URTRECSATIRTIP"
        Me.colURTRECSATIRTIP.Name = "colURTRECSATIRTIP"
        Me.colURTRECSATIRTIP.Visible = True
        Me.colURTRECSATIRTIP.VisibleIndex = 4
        '
        'colURTRECSTKKOD
        '
        Me.colURTRECSTKKOD.Caption = "Bileşen Kodu"
        Me.colURTRECSTKKOD.FieldName = "URTRECSTKKOD"
        Me.colURTRECSTKKOD.Name = "colURTRECSTKKOD"
        Me.colURTRECSTKKOD.Visible = True
        Me.colURTRECSTKKOD.VisibleIndex = 5
        Me.colURTRECSTKKOD.Width = 93
        '
        'colURTRECSTKCINS
        '
        Me.colURTRECSTKCINS.Caption = "Bileşen Cinsi"
        Me.colURTRECSTKCINS.FieldName = "URTRECSTKCINS"
        Me.colURTRECSTKCINS.Name = "colURTRECSTKCINS"
        Me.colURTRECSTKCINS.Visible = True
        Me.colURTRECSTKCINS.VisibleIndex = 6
        Me.colURTRECSTKCINS.Width = 360
        '
        'colURTRECSTKBRM
        '
        Me.colURTRECSTKBRM.Caption = "Birim"
        Me.colURTRECSTKBRM.FieldName = "URTRECSTKBRM"
        Me.colURTRECSTKBRM.Name = "colURTRECSTKBRM"
        Me.colURTRECSTKBRM.Visible = True
        Me.colURTRECSTKBRM.VisibleIndex = 7
        '
        'colURTRECSTKGRUP
        '
        Me.colURTRECSTKGRUP.Caption = "Stok Grubu"
        Me.colURTRECSTKGRUP.FieldName = "URTRECSTKGRUP"
        Me.colURTRECSTKGRUP.Name = "colURTRECSTKGRUP"
        Me.colURTRECSTKGRUP.Visible = True
        Me.colURTRECSTKGRUP.VisibleIndex = 8
        '
        'colURTRECMIKTAR
        '
        Me.colURTRECMIKTAR.Caption = "Miktar"
        Me.colURTRECMIKTAR.DisplayFormat.FormatString = "N2"
        Me.colURTRECMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR.FieldName = "URTRECMIKTAR"
        Me.colURTRECMIKTAR.Name = "colURTRECMIKTAR"
        Me.colURTRECMIKTAR.Visible = True
        Me.colURTRECMIKTAR.VisibleIndex = 9
        '
        'colURTRECMIKTAR2
        '
        Me.colURTRECMIKTAR2.Caption = "Miktar 2"
        Me.colURTRECMIKTAR2.DisplayFormat.FormatString = "N2"
        Me.colURTRECMIKTAR2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR2.FieldName = "URTRECMIKTAR2"
        Me.colURTRECMIKTAR2.Name = "colURTRECMIKTAR2"
        Me.colURTRECMIKTAR2.Visible = True
        Me.colURTRECMIKTAR2.VisibleIndex = 10
        '
        'colURTRECMIKTAR3
        '
        Me.colURTRECMIKTAR3.Caption = "Miktar 3"
        Me.colURTRECMIKTAR3.DisplayFormat.FormatString = "N2"
        Me.colURTRECMIKTAR3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMIKTAR3.FieldName = "URTRECMIKTAR3"
        Me.colURTRECMIKTAR3.Name = "colURTRECMIKTAR3"
        Me.colURTRECMIKTAR3.Visible = True
        Me.colURTRECMIKTAR3.VisibleIndex = 11
        '
        'colURTRECEN
        '
        Me.colURTRECEN.Caption = "En"
        Me.colURTRECEN.DisplayFormat.FormatString = "N2"
        Me.colURTRECEN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECEN.FieldName = "URTRECEN"
        Me.colURTRECEN.Name = "colURTRECEN"
        Me.colURTRECEN.Visible = True
        Me.colURTRECEN.VisibleIndex = 12
        '
        'colURTRECBOY
        '
        Me.colURTRECBOY.Caption = "Boy"
        Me.colURTRECBOY.DisplayFormat.FormatString = "N2"
        Me.colURTRECBOY.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECBOY.FieldName = "URTRECBOY"
        Me.colURTRECBOY.Name = "colURTRECBOY"
        Me.colURTRECBOY.Visible = True
        Me.colURTRECBOY.VisibleIndex = 13
        '
        'colURTRECKALINLIK
        '
        Me.colURTRECKALINLIK.Caption = "Kalınlık"
        Me.colURTRECKALINLIK.DisplayFormat.FormatString = "N2"
        Me.colURTRECKALINLIK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECKALINLIK.FieldName = "URTRECKALINLIK"
        Me.colURTRECKALINLIK.Name = "colURTRECKALINLIK"
        Me.colURTRECKALINLIK.Visible = True
        Me.colURTRECKALINLIK.VisibleIndex = 14
        '
        'colURTRECKALITE
        '
        Me.colURTRECKALITE.Caption = "Kalite"
        Me.colURTRECKALITE.FieldName = "URTRECKALITE"
        Me.colURTRECKALITE.Name = "colURTRECKALITE"
        Me.colURTRECKALITE.Visible = True
        Me.colURTRECKALITE.VisibleIndex = 15
        '
        'colURTRECACIKLAMA
        '
        Me.colURTRECACIKLAMA.Caption = "Açıklama"
        Me.colURTRECACIKLAMA.FieldName = "URTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Name = "colURTRECACIKLAMA"
        Me.colURTRECACIKLAMA.Visible = True
        Me.colURTRECACIKLAMA.VisibleIndex = 16
        '
        'colURTRECOPR
        '
        Me.colURTRECOPR.Caption = "Oparatör"
        Me.colURTRECOPR.FieldName = "URTRECOPR"
        Me.colURTRECOPR.Name = "colURTRECOPR"
        Me.colURTRECOPR.Visible = True
        Me.colURTRECOPR.VisibleIndex = 17
        '
        'colURTRECOPRSURE
        '
        Me.colURTRECOPRSURE.Caption = "Oparatör Süre"
        Me.colURTRECOPRSURE.DisplayFormat.FormatString = "N2"
        Me.colURTRECOPRSURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECOPRSURE.FieldName = "URTRECOPRSURE"
        Me.colURTRECOPRSURE.Name = "colURTRECOPRSURE"
        Me.colURTRECOPRSURE.Visible = True
        Me.colURTRECOPRSURE.VisibleIndex = 18
        '
        'colURTRECSETUPSURE
        '
        Me.colURTRECSETUPSURE.Caption = "Setup Süresi"
        Me.colURTRECSETUPSURE.DisplayFormat.FormatString = "N2"
        Me.colURTRECSETUPSURE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECSETUPSURE.FieldName = "URTRECSETUPSURE"
        Me.colURTRECSETUPSURE.Name = "colURTRECSETUPSURE"
        Me.colURTRECSETUPSURE.Visible = True
        Me.colURTRECSETUPSURE.VisibleIndex = 19
        '
        'colExpr2
        '
        Me.colExpr2.Caption = "Reçete Açıklama"
        Me.colExpr2.FieldName = "RECACIK"
        Me.colExpr2.Name = "colExpr2"
        Me.colExpr2.Visible = True
        Me.colExpr2.VisibleIndex = 3
        '
        'colURTRECACIKLAMA2
        '
        Me.colURTRECACIKLAMA2.Caption = "Açıklama 2"
        Me.colURTRECACIKLAMA2.FieldName = "URTRECACIKLAMA2"
        Me.colURTRECACIKLAMA2.Name = "colURTRECACIKLAMA2"
        Me.colURTRECACIKLAMA2.Visible = True
        Me.colURTRECACIKLAMA2.VisibleIndex = 20
        '
        'colURTRECACIKLAMA3
        '
        Me.colURTRECACIKLAMA3.Caption = "Açıklama 3"
        Me.colURTRECACIKLAMA3.FieldName = "URTRECACIKLAMA3"
        Me.colURTRECACIKLAMA3.Name = "colURTRECACIKLAMA3"
        Me.colURTRECACIKLAMA3.Visible = True
        Me.colURTRECACIKLAMA3.VisibleIndex = 21
        '
        'colURTRECTIPI
        '
        Me.colURTRECTIPI.Caption = "Reçete tipi"
        Me.colURTRECTIPI.FieldName = "URTRECTIPI"
        Me.colURTRECTIPI.Name = "colURTRECTIPI"
        Me.colURTRECTIPI.Visible = True
        Me.colURTRECTIPI.VisibleIndex = 22
        '
        'colURTRECCALFLAG
        '
        Me.colURTRECCALFLAG.Caption = "Çalışma durumu"
        Me.colURTRECCALFLAG.FieldName = "URTRECCALFLAG"
        Me.colURTRECCALFLAG.Name = "colURTRECCALFLAG"
        Me.colURTRECCALFLAG.Visible = True
        Me.colURTRECCALFLAG.VisibleIndex = 23
        '
        'colURTRECDEPOKOD
        '
        Me.colURTRECDEPOKOD.Caption = "Depo Kodu"
        Me.colURTRECDEPOKOD.FieldName = "URTRECDEPOKOD"
        Me.colURTRECDEPOKOD.Name = "colURTRECDEPOKOD"
        Me.colURTRECDEPOKOD.Visible = True
        Me.colURTRECDEPOKOD.VisibleIndex = 24
        '
        'colURTRECMAMKOD
        '
        Me.colURTRECMAMKOD.Caption = "Mamül Kodu"
        Me.colURTRECMAMKOD.FieldName = "URTRECMAMKOD"
        Me.colURTRECMAMKOD.Name = "colURTRECMAMKOD"
        Me.colURTRECMAMKOD.Visible = True
        Me.colURTRECMAMKOD.VisibleIndex = 25
        '
        'colURTRECMAMCINS
        '
        Me.colURTRECMAMCINS.Caption = "Mamül Cinsi"
        Me.colURTRECMAMCINS.FieldName = "URTRECMAMCINS"
        Me.colURTRECMAMCINS.Name = "colURTRECMAMCINS"
        Me.colURTRECMAMCINS.Visible = True
        Me.colURTRECMAMCINS.VisibleIndex = 26
        Me.colURTRECMAMCINS.Width = 299
        '
        'colURTRECMAMBRM
        '
        Me.colURTRECMAMBRM.Caption = "Mamül Birimi"
        Me.colURTRECMAMBRM.FieldName = "URTRECMAMBRM"
        Me.colURTRECMAMBRM.Name = "colURTRECMAMBRM"
        Me.colURTRECMAMBRM.Visible = True
        Me.colURTRECMAMBRM.VisibleIndex = 27
        '
        'colURTRECMAMMIKTAR
        '
        Me.colURTRECMAMMIKTAR.Caption = "Mamül Miktarı"
        Me.colURTRECMAMMIKTAR.DisplayFormat.FormatString = "N2"
        Me.colURTRECMAMMIKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colURTRECMAMMIKTAR.FieldName = "URTRECMAMMIKTAR"
        Me.colURTRECMAMMIKTAR.Name = "colURTRECMAMMIKTAR"
        Me.colURTRECMAMMIKTAR.Visible = True
        Me.colURTRECMAMMIKTAR.VisibleIndex = 28
        '
        'colURTRECOZKOD1
        '
        Me.colURTRECOZKOD1.Caption = "Özel Kod 1"
        Me.colURTRECOZKOD1.FieldName = "URTRECOZKOD1"
        Me.colURTRECOZKOD1.Name = "colURTRECOZKOD1"
        Me.colURTRECOZKOD1.Visible = True
    End Sub

End Class
