Partial Class FrmDetayStk
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.GridColumn12.AppearanceHeader.Options.UseFont = True
        Me.GridColumn12.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "Tarih"
        Me.GridColumn12.FieldName = "STKHARTAR"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", "{0:n0} Adet")})
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn13.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn13.AppearanceHeader.Options.UseFont = True
        Me.GridColumn13.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "Vade Tarihi"
        Me.GridColumn13.DisplayFormat.FormatString = "d"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn13.FieldName = "STKHARVADETAR"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 13
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn14.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn14.AppearanceHeader.Options.UseFont = True
        Me.GridColumn14.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "Evrak No"
        Me.GridColumn14.FieldName = "STKFISEVRAKNO1"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn15.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn15.AppearanceHeader.Options.UseFont = True
        Me.GridColumn15.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Depo"
        Me.GridColumn15.FieldName = "STKHARANADEPO"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 4
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn16.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn16.AppearanceHeader.Options.UseFont = True
        Me.GridColumn16.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "Karşı Depo"
        Me.GridColumn16.FieldName = "STKHARKARDEPO"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 5
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn17.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn17.AppearanceHeader.Options.UseFont = True
        Me.GridColumn17.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "İade Mi ?"
        Me.GridColumn17.FieldName = "STKHARIADE"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 6
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn18.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn18.AppearanceHeader.Options.UseFont = True
        Me.GridColumn18.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Firma Kodu"
        Me.GridColumn18.FieldName = "STKFISCARKOD"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 7
        Me.GridColumn18.Width = 95
        '
        'GridColumn31
        '
        Me.GridColumn31.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn31.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn31.AppearanceHeader.Options.UseFont = True
        Me.GridColumn31.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn31.Caption = "Firma Ünvanı"
        Me.GridColumn31.FieldName = "CARUNVAN"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 8
        Me.GridColumn31.Width = 201
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn32.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn32.AppearanceHeader.Options.UseFont = True
        Me.GridColumn32.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn32.Caption = "Fiyat"
        Me.GridColumn32.DisplayFormat.FormatString = "n2"
        Me.GridColumn32.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn32.FieldName = "STKHARFIYAT"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 9
        '
        'colGIRENs
        '
        Me.colGIRENs.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.colGIRENs.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.colGIRENs.AppearanceHeader.Options.UseFont = True
        Me.colGIRENs.AppearanceHeader.Options.UseForeColor = True
        Me.colGIRENs.AppearanceHeader.Options.UseTextOptions = True
        Me.colGIRENs.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGIRENs.Caption = "Miktar"
        Me.colGIRENs.FieldName = "GIREN"
        Me.colGIRENs.Name = "colGIRENs"
        Me.colGIRENs.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", "{0:n2}")})
        Me.colGIRENs.Visible = True
        Me.colGIRENs.VisibleIndex = 10
        '
        'colGIREN2s
        '
        Me.colGIREN2s.Caption = "Miktar 2"
        Me.colGIREN2s.FieldName = "GIREN2"
        Me.colGIREN2s.Name = "colGIREN2s"
        Me.colGIREN2s.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN2", "{0:N2}")})
        Me.colGIREN2s.Visible = True
        Me.colGIREN2s.VisibleIndex = 11
        '
        'GridColumn34
        '
        Me.GridColumn34.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn34.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn34.AppearanceHeader.Options.UseFont = True
        Me.GridColumn34.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn34.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn34.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn34.Caption = "Kdv Oranı"
        Me.GridColumn34.DisplayFormat.FormatString = "n2"
        Me.GridColumn34.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn34.FieldName = "STKHARKDVYUZ"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 14
        '
        'GridColumn35
        '
        Me.GridColumn35.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn35.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn35.AppearanceHeader.Options.UseFont = True
        Me.GridColumn35.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn35.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn35.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn35.Caption = "Kdv Matrahı"
        Me.GridColumn35.DisplayFormat.FormatString = "n2"
        Me.GridColumn35.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn35.FieldName = "STKHARKDVMATRAH"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVMATRAH", "{0:n2}")})
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 16
        '
        'GridColumn36
        '
        Me.GridColumn36.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn36.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn36.AppearanceHeader.Options.UseFont = True
        Me.GridColumn36.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn36.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn36.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn36.Caption = "Kdv Tutarı"
        Me.GridColumn36.DisplayFormat.FormatString = "n2"
        Me.GridColumn36.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn36.FieldName = "STKHARKDVTUTAR"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVTUTAR", "{0:n2}")})
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 15
        '
        'GridColumn37
        '
        Me.GridColumn37.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn37.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn37.AppearanceHeader.Options.UseFont = True
        Me.GridColumn37.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn37.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn37.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn37.Caption = "Tutar"
        Me.GridColumn37.DisplayFormat.FormatString = "n2"
        Me.GridColumn37.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn37.FieldName = "STKHARTUTAR"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARTUTAR", "{0:n2}")})
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 17
        '
        'GridColumn38
        '
        Me.GridColumn38.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn38.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn38.AppearanceHeader.Options.UseFont = True
        Me.GridColumn38.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn38.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn38.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn38.Caption = "Masraf Merkezi"
        Me.GridColumn38.FieldName = "STKHARMASMER"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 12
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn39.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn39.AppearanceHeader.Options.UseFont = True
        Me.GridColumn39.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.Caption = "Parti No"
        Me.GridColumn39.FieldName = "STKHARPARTINO"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 18
        '
        'GridColumn40
        '
        Me.GridColumn40.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn40.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn40.AppearanceHeader.Options.UseFont = True
        Me.GridColumn40.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn40.Caption = "En"
        Me.GridColumn40.DisplayFormat.FormatString = "n2"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "STKHAREBTEN"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 19
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn41.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn41.AppearanceHeader.Options.UseFont = True
        Me.GridColumn41.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn41.Caption = "Boy"
        Me.GridColumn41.DisplayFormat.FormatString = "N2"
        Me.GridColumn41.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn41.FieldName = "STKHAREBTBOY"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 20
        '
        'GridColumn42
        '
        Me.GridColumn42.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn42.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn42.AppearanceHeader.Options.UseFont = True
        Me.GridColumn42.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn42.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn42.Caption = "Yükseklik"
        Me.GridColumn42.DisplayFormat.FormatString = "n2"
        Me.GridColumn42.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn42.FieldName = "Yükseklik"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 21
        '
        'GridColumn83
        '
        Me.GridColumn83.Caption = "Döviz Kodu"
        Me.GridColumn83.FieldName = "STKHARDOVKOD"
        Me.GridColumn83.Name = "GridColumn83"
        Me.GridColumn83.Visible = True
        Me.GridColumn83.VisibleIndex = 22
        '
        'GridColumn84
        '
        Me.GridColumn84.Caption = "Döviz Türü"
        Me.GridColumn84.FieldName = "STKHARDOVTUR"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 23
        '
        'GridColumn85
        '
        Me.GridColumn85.Caption = "Döviz Fiyatı"
        Me.GridColumn85.DisplayFormat.FormatString = "n4"
        Me.GridColumn85.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn85.FieldName = "STKHARDOVFIYAT"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVFIYAT", "{0:n4}")})
        Me.GridColumn85.Visible = True
        Me.GridColumn85.VisibleIndex = 24
        '
        'GridColumn86
        '
        Me.GridColumn86.Caption = "Döviz Tutarı"
        Me.GridColumn86.DisplayFormat.FormatString = "n4"
        Me.GridColumn86.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn86.FieldName = "STKHARDOVTUTAR"
        Me.GridColumn86.Name = "GridColumn86"
        Me.GridColumn86.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVTUTAR", "{0:n4}")})
        Me.GridColumn86.Visible = True
        Me.GridColumn86.VisibleIndex = 25
        '
        'TabNavigationPage3
        '
        Me.TabNavigationPage3.Caption = "Üretim"
        Me.TabNavigationPage3.Controls.Add(Me.GridControl11)
        Me.TabNavigationPage3.Name = "TabNavigationPage3"
        Me.TabNavigationPage3.Size = New System.Drawing.Size(1455, 468)
        '
        'GridControl11
        '
        Me.GridControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl11.Location = New System.Drawing.Point(0, 0)
        Me.GridControl11.MainView = Me.GridView11
        Me.GridControl11.Name = "GridControl11"
        Me.GridControl11.Size = New System.Drawing.Size(1455, 468)
        Me.GridControl11.TabIndex = 3
        Me.GridControl11.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView11})
        '
        'GridView11
        '
        Me.GridView11.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView11.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView11.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView11.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView11.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView11.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView11.ColumnPanelRowHeight = 35
        Me.GridView11.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn110, Me.GridColumn112, Me.GridColumn113, Me.GridColumn114, Me.GridColumn115, Me.GridColumn116, Me.GridColumn117, Me.GridColumn118, Me.GridColumn119, Me.GridColumn120, Me.GridColumn121, Me.GridColumn122, Me.GridColumn123, Me.GridColumn124, Me.GridColumn125, Me.GridColumn126, Me.GridColumn127, Me.GridColumn128, Me.GridColumn129, Me.GridColumn130, Me.GridColumn131, Me.GridColumn132, Me.GridColumn133, Me.GridColumn134, Me.GridColumn135, Me.GridColumn136})
        Me.GridView11.GridControl = Me.GridControl11
        Me.GridView11.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", Me.GridColumn122, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", Me.GridColumn113, "{0:n0} Adet")})
        Me.GridView11.Name = "GridView11"
        Me.GridView11.OptionsBehavior.Editable = False
        Me.GridView11.OptionsView.ColumnAutoWidth = False
        Me.GridView11.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView11.OptionsView.ShowAutoFilterRow = True
        Me.GridView11.OptionsView.ShowFooter = True
        Me.GridView11.OptionsView.ShowGroupPanel = False
        '
        'GridColumn110
        '
        Me.GridColumn110.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn110.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn110.AppearanceHeader.Options.UseFont = True
        Me.GridColumn110.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn110.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn110.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn110.Caption = "Ref.No"
        Me.GridColumn110.FieldName = "REFNO"
        Me.GridColumn110.Name = "GridColumn110"
        Me.GridColumn110.Visible = True
        Me.GridColumn110.VisibleIndex = 0
        '
        'GridColumn112
        '
        Me.GridColumn112.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn112.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn112.AppearanceHeader.Options.UseFont = True
        Me.GridColumn112.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn112.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn112.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn112.Caption = "Kaynak"
        Me.GridColumn112.FieldName = "Kaynak"
        Me.GridColumn112.Name = "GridColumn112"
        Me.GridColumn112.Visible = True
        Me.GridColumn112.VisibleIndex = 1
        '
        'GridColumn113
        '
        Me.GridColumn113.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn113.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn113.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn113.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn113.AppearanceHeader.Options.UseFont = True
        Me.GridColumn113.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn113.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn113.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn113.Caption = "Tarih"
        Me.GridColumn113.FieldName = "STKHARTAR"
        Me.GridColumn113.Name = "GridColumn113"
        Me.GridColumn113.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", "{0:n0} Adet")})
        Me.GridColumn113.Visible = True
        Me.GridColumn113.VisibleIndex = 2
        '
        'GridColumn114
        '
        Me.GridColumn114.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn114.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn114.AppearanceHeader.Options.UseFont = True
        Me.GridColumn114.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn114.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn114.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn114.Caption = "Vade Tarihi"
        Me.GridColumn114.DisplayFormat.FormatString = "d"
        Me.GridColumn114.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn114.FieldName = "STKHARVADETAR"
        Me.GridColumn114.Name = "GridColumn114"
        Me.GridColumn114.Visible = True
        Me.GridColumn114.VisibleIndex = 13
        '
        'GridColumn115
        '
        Me.GridColumn115.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn115.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn115.AppearanceHeader.Options.UseFont = True
        Me.GridColumn115.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn115.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn115.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn115.Caption = "Evrak No"
        Me.GridColumn115.FieldName = "STKFISEVRAKNO1"
        Me.GridColumn115.Name = "GridColumn115"
        Me.GridColumn115.Visible = True
        Me.GridColumn115.VisibleIndex = 3
        '
        'GridColumn116
        '
        Me.GridColumn116.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn116.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn116.AppearanceHeader.Options.UseFont = True
        Me.GridColumn116.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn116.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn116.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn116.Caption = "Depo"
        Me.GridColumn116.FieldName = "STKHARANADEPO"
        Me.GridColumn116.Name = "GridColumn116"
        Me.GridColumn116.Visible = True
        Me.GridColumn116.VisibleIndex = 4
        '
        'GridColumn117
        '
        Me.GridColumn117.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn117.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn117.AppearanceHeader.Options.UseFont = True
        Me.GridColumn117.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn117.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn117.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn117.Caption = "Karşı Depo"
        Me.GridColumn117.FieldName = "STKHARKARDEPO"
        Me.GridColumn117.Name = "GridColumn117"
        Me.GridColumn117.Visible = True
        Me.GridColumn117.VisibleIndex = 5
        '
        'GridColumn118
        '
        Me.GridColumn118.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn118.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn118.AppearanceHeader.Options.UseFont = True
        Me.GridColumn118.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn118.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn118.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn118.Caption = "İade Mi ?"
        Me.GridColumn118.FieldName = "STKHARIADE"
        Me.GridColumn118.Name = "GridColumn118"
        Me.GridColumn118.Visible = True
        Me.GridColumn118.VisibleIndex = 6
        '
        'GridColumn119
        '
        Me.GridColumn119.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn119.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn119.AppearanceHeader.Options.UseFont = True
        Me.GridColumn119.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn119.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn119.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn119.Caption = "Firma Kodu"
        Me.GridColumn119.FieldName = "STKFISCARKOD"
        Me.GridColumn119.Name = "GridColumn119"
        Me.GridColumn119.Visible = True
        Me.GridColumn119.VisibleIndex = 7
        Me.GridColumn119.Width = 95
        '
        'GridColumn120
        '
        Me.GridColumn120.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn120.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn120.AppearanceHeader.Options.UseFont = True
        Me.GridColumn120.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn120.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn120.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn120.Caption = "Firma Ünvanı"
        Me.GridColumn120.FieldName = "CARUNVAN"
        Me.GridColumn120.Name = "GridColumn120"
        Me.GridColumn120.Visible = True
        Me.GridColumn120.VisibleIndex = 8
        Me.GridColumn120.Width = 201
        '
        'GridColumn121
        '
        Me.GridColumn121.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn121.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn121.AppearanceHeader.Options.UseFont = True
        Me.GridColumn121.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn121.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn121.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn121.Caption = "Fiyat"
        Me.GridColumn121.DisplayFormat.FormatString = "n2"
        Me.GridColumn121.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn121.FieldName = "STKHARFIYAT"
        Me.GridColumn121.Name = "GridColumn121"
        Me.GridColumn121.Visible = True
        Me.GridColumn121.VisibleIndex = 9
        '
        'GridColumn122
        '
        Me.GridColumn122.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn122.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn122.AppearanceHeader.Options.UseFont = True
        Me.GridColumn122.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn122.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn122.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn122.Caption = "Miktar"
        Me.GridColumn122.DisplayFormat.FormatString = "n2"
        Me.GridColumn122.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn122.FieldName = "GIREN"
        Me.GridColumn122.Name = "GridColumn122"
        Me.GridColumn122.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", "{0:n2}")})
        Me.GridColumn122.Visible = True
        Me.GridColumn122.VisibleIndex = 10
        '
        'GridColumn123
        '
        Me.GridColumn123.Caption = "Miktar 2"
        Me.GridColumn123.DisplayFormat.FormatString = "N2"
        Me.GridColumn123.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn123.FieldName = "GIREN2"
        Me.GridColumn123.Name = "GridColumn123"
        Me.GridColumn123.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN2", "{0:N2}")})
        Me.GridColumn123.Visible = True
        Me.GridColumn123.VisibleIndex = 11
        '
        'GridColumn124
        '
        Me.GridColumn124.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn124.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn124.AppearanceHeader.Options.UseFont = True
        Me.GridColumn124.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn124.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn124.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn124.Caption = "Kdv Oranı"
        Me.GridColumn124.DisplayFormat.FormatString = "n2"
        Me.GridColumn124.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn124.FieldName = "STKHARKDVYUZ"
        Me.GridColumn124.Name = "GridColumn124"
        Me.GridColumn124.Visible = True
        Me.GridColumn124.VisibleIndex = 14
        '
        'GridColumn125
        '
        Me.GridColumn125.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn125.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn125.AppearanceHeader.Options.UseFont = True
        Me.GridColumn125.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn125.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn125.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn125.Caption = "Kdv Matrahı"
        Me.GridColumn125.DisplayFormat.FormatString = "n2"
        Me.GridColumn125.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn125.FieldName = "STKHARKDVMATRAH"
        Me.GridColumn125.Name = "GridColumn125"
        Me.GridColumn125.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVMATRAH", "{0:n2}")})
        Me.GridColumn125.Visible = True
        Me.GridColumn125.VisibleIndex = 16
        '
        'GridColumn126
        '
        Me.GridColumn126.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn126.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn126.AppearanceHeader.Options.UseFont = True
        Me.GridColumn126.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn126.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn126.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn126.Caption = "Kdv Tutarı"
        Me.GridColumn126.DisplayFormat.FormatString = "n2"
        Me.GridColumn126.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn126.FieldName = "STKHARKDVTUTAR"
        Me.GridColumn126.Name = "GridColumn126"
        Me.GridColumn126.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVTUTAR", "{0:n2}")})
        Me.GridColumn126.Visible = True
        Me.GridColumn126.VisibleIndex = 15
        '
        'GridColumn127
        '
        Me.GridColumn127.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn127.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn127.AppearanceHeader.Options.UseFont = True
        Me.GridColumn127.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn127.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn127.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn127.Caption = "Tutar"
        Me.GridColumn127.DisplayFormat.FormatString = "n2"
        Me.GridColumn127.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn127.FieldName = "STKHARTUTAR"
        Me.GridColumn127.Name = "GridColumn127"
        Me.GridColumn127.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARTUTAR", "{0:n2}")})
        Me.GridColumn127.Visible = True
        Me.GridColumn127.VisibleIndex = 17
        '
        'GridColumn128
        '
        Me.GridColumn128.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn128.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn128.AppearanceHeader.Options.UseFont = True
        Me.GridColumn128.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn128.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn128.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn128.Caption = "Masraf Merkezi"
        Me.GridColumn128.FieldName = "STKHARMASMER"
        Me.GridColumn128.Name = "GridColumn128"
        Me.GridColumn128.Visible = True
        Me.GridColumn128.VisibleIndex = 12
        '
        'GridColumn129
        '
        Me.GridColumn129.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn129.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn129.AppearanceHeader.Options.UseFont = True
        Me.GridColumn129.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn129.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn129.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn129.Caption = "Parti No"
        Me.GridColumn129.FieldName = "STKHARPARTINO"
        Me.GridColumn129.Name = "GridColumn129"
        Me.GridColumn129.Visible = True
        Me.GridColumn129.VisibleIndex = 18
        '
        'GridColumn130
        '
        Me.GridColumn130.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn130.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn130.AppearanceHeader.Options.UseFont = True
        Me.GridColumn130.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn130.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn130.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn130.Caption = "En"
        Me.GridColumn130.DisplayFormat.FormatString = "n2"
        Me.GridColumn130.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn130.FieldName = "STKHAREBTEN"
        Me.GridColumn130.Name = "GridColumn130"
        Me.GridColumn130.Visible = True
        Me.GridColumn130.VisibleIndex = 19
        '
        'GridColumn131
        '
        Me.GridColumn131.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn131.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn131.AppearanceHeader.Options.UseFont = True
        Me.GridColumn131.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn131.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn131.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn131.Caption = "Boy"
        Me.GridColumn131.DisplayFormat.FormatString = "N2"
        Me.GridColumn131.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn131.FieldName = "STKHAREBTBOY"
        Me.GridColumn131.Name = "GridColumn131"
        Me.GridColumn131.Visible = True
        Me.GridColumn131.VisibleIndex = 20
        '
        'GridColumn132
        '
        Me.GridColumn132.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn132.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn132.AppearanceHeader.Options.UseFont = True
        Me.GridColumn132.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn132.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn132.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn132.Caption = "Yükseklik"
        Me.GridColumn132.DisplayFormat.FormatString = "n2"
        Me.GridColumn132.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn132.FieldName = "Yükseklik"
        Me.GridColumn132.Name = "GridColumn132"
        Me.GridColumn132.Visible = True
        Me.GridColumn132.VisibleIndex = 21
        '
        'GridColumn133
        '
        Me.GridColumn133.Caption = "Döviz Kodu"
        Me.GridColumn133.FieldName = "STKHARDOVKOD"
        Me.GridColumn133.Name = "GridColumn133"
        Me.GridColumn133.Visible = True
        Me.GridColumn133.VisibleIndex = 22
        '
        'GridColumn134
        '
        Me.GridColumn134.Caption = "Döviz Türü"
        Me.GridColumn134.FieldName = "STKHARDOVTUR"
        Me.GridColumn134.Name = "GridColumn134"
        Me.GridColumn134.Visible = True
        Me.GridColumn134.VisibleIndex = 23
        '
        'GridColumn135
        '
        Me.GridColumn135.Caption = "Döviz Fiyatı"
        Me.GridColumn135.DisplayFormat.FormatString = "n4"
        Me.GridColumn135.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn135.FieldName = "STKHARDOVFIYAT"
        Me.GridColumn135.Name = "GridColumn135"
        Me.GridColumn135.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVFIYAT", "{0:n4}")})
        Me.GridColumn135.Visible = True
        Me.GridColumn135.VisibleIndex = 24
        '
        'GridColumn136
        '
        Me.GridColumn136.Caption = "Döviz Tutarı"
        Me.GridColumn136.DisplayFormat.FormatString = "n4"
        Me.GridColumn136.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn136.FieldName = "STKHARDOVTUTAR"
        Me.GridColumn136.Name = "GridColumn136"
        Me.GridColumn136.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVTUTAR", "{0:n4}")})
        Me.GridColumn136.Visible = True
        Me.GridColumn136.VisibleIndex = 25
        '
        'TabNavigationPage4
        '
        Me.TabNavigationPage4.Caption = "Depolar Arası Trasfer"
        Me.TabNavigationPage4.Controls.Add(Me.GridControl12)
        Me.TabNavigationPage4.Name = "TabNavigationPage4"
        Me.TabNavigationPage4.Size = New System.Drawing.Size(1455, 468)
        '
        'GridControl12
        '
        Me.GridControl12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl12.Location = New System.Drawing.Point(0, 0)
        Me.GridControl12.MainView = Me.GridView12
        Me.GridControl12.Name = "GridControl12"
        Me.GridControl12.Size = New System.Drawing.Size(1455, 468)
        Me.GridControl12.TabIndex = 4
        Me.GridControl12.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView12})
        '
        'GridView12
        '
        Me.GridView12.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView12.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView12.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView12.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView12.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView12.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView12.ColumnPanelRowHeight = 35
        Me.GridView12.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn137, Me.GridColumn138, Me.GridColumn139, Me.GridColumn140, Me.GridColumn141, Me.GridColumn142, Me.GridColumn143, Me.GridColumn144, Me.GridColumn145, Me.GridColumn146, Me.GridColumn147, Me.GridColumn148, Me.GridColumn149, Me.GridColumn150, Me.GridColumn151, Me.GridColumn152, Me.GridColumn153, Me.GridColumn154, Me.GridColumn155, Me.GridColumn156, Me.GridColumn157, Me.GridColumn158, Me.GridColumn159, Me.GridColumn160, Me.GridColumn161, Me.GridColumn162})
        Me.GridView12.GridControl = Me.GridControl12
        Me.GridView12.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", Me.GridColumn148, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", Me.GridColumn139, "{0:n0} Adet")})
        Me.GridView12.Name = "GridView12"
        Me.GridView12.OptionsBehavior.Editable = False
        Me.GridView12.OptionsView.ColumnAutoWidth = False
        Me.GridView12.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView12.OptionsView.ShowAutoFilterRow = True
        Me.GridView12.OptionsView.ShowFooter = True
        Me.GridView12.OptionsView.ShowGroupPanel = False
        '
        'GridColumn137
        '
        Me.GridColumn137.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn137.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn137.AppearanceHeader.Options.UseFont = True
        Me.GridColumn137.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn137.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn137.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn137.Caption = "Ref.No"
        Me.GridColumn137.FieldName = "REFNO"
        Me.GridColumn137.Name = "GridColumn137"
        Me.GridColumn137.Visible = True
        Me.GridColumn137.VisibleIndex = 0
        '
        'GridColumn138
        '
        Me.GridColumn138.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn138.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn138.AppearanceHeader.Options.UseFont = True
        Me.GridColumn138.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn138.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn138.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn138.Caption = "Kaynak"
        Me.GridColumn138.FieldName = "Kaynak"
        Me.GridColumn138.Name = "GridColumn138"
        Me.GridColumn138.Visible = True
        Me.GridColumn138.VisibleIndex = 1
        '
        'GridColumn139
        '
        Me.GridColumn139.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn139.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn139.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn139.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn139.AppearanceHeader.Options.UseFont = True
        Me.GridColumn139.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn139.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn139.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn139.Caption = "Tarih"
        Me.GridColumn139.FieldName = "STKHARTAR"
        Me.GridColumn139.Name = "GridColumn139"
        Me.GridColumn139.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", "{0:n0} Adet")})
        Me.GridColumn139.Visible = True
        Me.GridColumn139.VisibleIndex = 2
        '
        'GridColumn140
        '
        Me.GridColumn140.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn140.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn140.AppearanceHeader.Options.UseFont = True
        Me.GridColumn140.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn140.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn140.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn140.Caption = "Vade Tarihi"
        Me.GridColumn140.DisplayFormat.FormatString = "d"
        Me.GridColumn140.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn140.FieldName = "STKHARVADETAR"
        Me.GridColumn140.Name = "GridColumn140"
        Me.GridColumn140.Visible = True
        Me.GridColumn140.VisibleIndex = 13
        '
        'GridColumn141
        '
        Me.GridColumn141.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn141.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn141.AppearanceHeader.Options.UseFont = True
        Me.GridColumn141.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn141.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn141.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn141.Caption = "Evrak No"
        Me.GridColumn141.FieldName = "STKFISEVRAKNO1"
        Me.GridColumn141.Name = "GridColumn141"
        Me.GridColumn141.Visible = True
        Me.GridColumn141.VisibleIndex = 3
        '
        'GridColumn142
        '
        Me.GridColumn142.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn142.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn142.AppearanceHeader.Options.UseFont = True
        Me.GridColumn142.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn142.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn142.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn142.Caption = "Depo"
        Me.GridColumn142.FieldName = "STKHARANADEPO"
        Me.GridColumn142.Name = "GridColumn142"
        Me.GridColumn142.Visible = True
        Me.GridColumn142.VisibleIndex = 4
        '
        'GridColumn143
        '
        Me.GridColumn143.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn143.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn143.AppearanceHeader.Options.UseFont = True
        Me.GridColumn143.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn143.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn143.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn143.Caption = "Karşı Depo"
        Me.GridColumn143.FieldName = "STKHARKARDEPO"
        Me.GridColumn143.Name = "GridColumn143"
        Me.GridColumn143.Visible = True
        Me.GridColumn143.VisibleIndex = 5
        '
        'GridColumn144
        '
        Me.GridColumn144.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn144.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn144.AppearanceHeader.Options.UseFont = True
        Me.GridColumn144.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn144.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn144.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn144.Caption = "İade Mi ?"
        Me.GridColumn144.FieldName = "STKHARIADE"
        Me.GridColumn144.Name = "GridColumn144"
        Me.GridColumn144.Visible = True
        Me.GridColumn144.VisibleIndex = 6
        '
        'GridColumn145
        '
        Me.GridColumn145.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn145.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn145.AppearanceHeader.Options.UseFont = True
        Me.GridColumn145.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn145.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn145.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn145.Caption = "Firma Kodu"
        Me.GridColumn145.FieldName = "STKFISCARKOD"
        Me.GridColumn145.Name = "GridColumn145"
        Me.GridColumn145.Visible = True
        Me.GridColumn145.VisibleIndex = 7
        Me.GridColumn145.Width = 95
        '
        'GridColumn146
        '
        Me.GridColumn146.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn146.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn146.AppearanceHeader.Options.UseFont = True
        Me.GridColumn146.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn146.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn146.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn146.Caption = "Firma Ünvanı"
        Me.GridColumn146.FieldName = "CARUNVAN"
        Me.GridColumn146.Name = "GridColumn146"
        Me.GridColumn146.Visible = True
        Me.GridColumn146.VisibleIndex = 8
        Me.GridColumn146.Width = 201
        '
        'GridColumn147
        '
        Me.GridColumn147.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn147.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn147.AppearanceHeader.Options.UseFont = True
        Me.GridColumn147.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn147.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn147.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn147.Caption = "Fiyat"
        Me.GridColumn147.DisplayFormat.FormatString = "n2"
        Me.GridColumn147.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn147.FieldName = "STKHARFIYAT"
        Me.GridColumn147.Name = "GridColumn147"
        Me.GridColumn147.Visible = True
        Me.GridColumn147.VisibleIndex = 9
        '
        'GridColumn148
        '
        Me.GridColumn148.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn148.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn148.AppearanceHeader.Options.UseFont = True
        Me.GridColumn148.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn148.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn148.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn148.Caption = "Miktar"
        Me.GridColumn148.DisplayFormat.FormatString = "n2"
        Me.GridColumn148.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn148.FieldName = "GIREN"
        Me.GridColumn148.Name = "GridColumn148"
        Me.GridColumn148.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", "{0:n2}")})
        Me.GridColumn148.Visible = True
        Me.GridColumn148.VisibleIndex = 10
        '
        'GridColumn149
        '
        Me.GridColumn149.Caption = "Miktar 2"
        Me.GridColumn149.DisplayFormat.FormatString = "N2"
        Me.GridColumn149.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn149.FieldName = "GIREN2"
        Me.GridColumn149.Name = "GridColumn149"
        Me.GridColumn149.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN2", "{0:N2}")})
        Me.GridColumn149.Visible = True
        Me.GridColumn149.VisibleIndex = 11
        '
        'GridColumn150
        '
        Me.GridColumn150.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn150.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn150.AppearanceHeader.Options.UseFont = True
        Me.GridColumn150.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn150.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn150.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn150.Caption = "Kdv Oranı"
        Me.GridColumn150.DisplayFormat.FormatString = "n2"
        Me.GridColumn150.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn150.FieldName = "STKHARKDVYUZ"
        Me.GridColumn150.Name = "GridColumn150"
        Me.GridColumn150.Visible = True
        Me.GridColumn150.VisibleIndex = 14
        '
        'GridColumn151
        '
        Me.GridColumn151.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn151.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn151.AppearanceHeader.Options.UseFont = True
        Me.GridColumn151.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn151.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn151.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn151.Caption = "Kdv Matrahı"
        Me.GridColumn151.DisplayFormat.FormatString = "n2"
        Me.GridColumn151.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn151.FieldName = "STKHARKDVMATRAH"
        Me.GridColumn151.Name = "GridColumn151"
        Me.GridColumn151.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVMATRAH", "{0:n2}")})
        Me.GridColumn151.Visible = True
        Me.GridColumn151.VisibleIndex = 16
        '
        'GridColumn152
        '
        Me.GridColumn152.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn152.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn152.AppearanceHeader.Options.UseFont = True
        Me.GridColumn152.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn152.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn152.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    End Sub

End Class
