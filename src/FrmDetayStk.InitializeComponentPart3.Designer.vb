Partial Class FrmDetayStk
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetayStk))
        Me.GridColumn152.Caption = "Kdv Tutarı"
        Me.GridColumn152.DisplayFormat.FormatString = "n2"
        Me.GridColumn152.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn152.FieldName = "STKHARKDVTUTAR"
        Me.GridColumn152.Name = "GridColumn152"
        Me.GridColumn152.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVTUTAR", "{0:n2}")})
        Me.GridColumn152.Visible = True
        Me.GridColumn152.VisibleIndex = 15
        '
        'GridColumn153
        '
        Me.GridColumn153.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn153.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn153.AppearanceHeader.Options.UseFont = True
        Me.GridColumn153.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn153.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn153.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn153.Caption = "Tutar"
        Me.GridColumn153.DisplayFormat.FormatString = "n2"
        Me.GridColumn153.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn153.FieldName = "STKHARTUTAR"
        Me.GridColumn153.Name = "GridColumn153"
        Me.GridColumn153.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARTUTAR", "{0:n2}")})
        Me.GridColumn153.Visible = True
        Me.GridColumn153.VisibleIndex = 17
        '
        'GridColumn154
        '
        Me.GridColumn154.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn154.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn154.AppearanceHeader.Options.UseFont = True
        Me.GridColumn154.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn154.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn154.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn154.Caption = "Masraf Merkezi"
        Me.GridColumn154.FieldName = "STKHARMASMER"
        Me.GridColumn154.Name = "GridColumn154"
        Me.GridColumn154.Visible = True
        Me.GridColumn154.VisibleIndex = 12
        '
        'GridColumn155
        '
        Me.GridColumn155.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn155.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn155.AppearanceHeader.Options.UseFont = True
        Me.GridColumn155.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn155.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn155.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn155.Caption = "Parti No"
        Me.GridColumn155.FieldName = "STKHARPARTINO"
        Me.GridColumn155.Name = "GridColumn155"
        Me.GridColumn155.Visible = True
        Me.GridColumn155.VisibleIndex = 18
        '
        'GridColumn156
        '
        Me.GridColumn156.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn156.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn156.AppearanceHeader.Options.UseFont = True
        Me.GridColumn156.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn156.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn156.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn156.Caption = "En"
        Me.GridColumn156.DisplayFormat.FormatString = "n2"
        Me.GridColumn156.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn156.FieldName = "STKHAREBTEN"
        Me.GridColumn156.Name = "GridColumn156"
        Me.GridColumn156.Visible = True
        Me.GridColumn156.VisibleIndex = 19
        '
        'GridColumn157
        '
        Me.GridColumn157.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn157.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn157.AppearanceHeader.Options.UseFont = True
        Me.GridColumn157.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn157.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn157.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn157.Caption = "Boy"
        Me.GridColumn157.DisplayFormat.FormatString = "N2"
        Me.GridColumn157.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn157.FieldName = "STKHAREBTBOY"
        Me.GridColumn157.Name = "GridColumn157"
        Me.GridColumn157.Visible = True
        Me.GridColumn157.VisibleIndex = 20
        '
        'GridColumn158
        '
        Me.GridColumn158.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn158.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn158.AppearanceHeader.Options.UseFont = True
        Me.GridColumn158.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn158.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn158.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn158.Caption = "Yükseklik"
        Me.GridColumn158.DisplayFormat.FormatString = "n2"
        Me.GridColumn158.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn158.FieldName = "Yükseklik"
        Me.GridColumn158.Name = "GridColumn158"
        Me.GridColumn158.Visible = True
        Me.GridColumn158.VisibleIndex = 21
        '
        'GridColumn159
        '
        Me.GridColumn159.Caption = "Döviz Kodu"
        Me.GridColumn159.FieldName = "STKHARDOVKOD"
        Me.GridColumn159.Name = "GridColumn159"
        Me.GridColumn159.Visible = True
        Me.GridColumn159.VisibleIndex = 22
        '
        'GridColumn160
        '
        Me.GridColumn160.Caption = "Döviz Türü"
        Me.GridColumn160.FieldName = "STKHARDOVTUR"
        Me.GridColumn160.Name = "GridColumn160"
        Me.GridColumn160.Visible = True
        Me.GridColumn160.VisibleIndex = 23
        '
        'GridColumn161
        '
        Me.GridColumn161.Caption = "Döviz Fiyatı"
        Me.GridColumn161.DisplayFormat.FormatString = "n4"
        Me.GridColumn161.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn161.FieldName = "STKHARDOVFIYAT"
        Me.GridColumn161.Name = "GridColumn161"
        Me.GridColumn161.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVFIYAT", "{0:n4}")})
        Me.GridColumn161.Visible = True
        Me.GridColumn161.VisibleIndex = 24
        '
        'GridColumn162
        '
        Me.GridColumn162.Caption = "Döviz Tutarı"
        Me.GridColumn162.DisplayFormat.FormatString = "n4"
        Me.GridColumn162.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn162.FieldName = "STKHARDOVTUTAR"
        Me.GridColumn162.Name = "GridColumn162"
        Me.GridColumn162.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVTUTAR", "{0:n4}")})
        Me.GridColumn162.Visible = True
        Me.GridColumn162.VisibleIndex = 25
        '
        'TabNavigationPage5
        '
        Me.TabNavigationPage5.Caption = "Devir"
        Me.TabNavigationPage5.Controls.Add(Me.GridControl13)
        Me.TabNavigationPage5.Name = "TabNavigationPage5"
        Me.TabNavigationPage5.Size = New System.Drawing.Size(1455, 468)
        '
        'GridControl13
        '
        Me.GridControl13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl13.Location = New System.Drawing.Point(0, 0)
        Me.GridControl13.MainView = Me.GridView13
        Me.GridControl13.Name = "GridControl13"
        Me.GridControl13.Size = New System.Drawing.Size(1455, 468)
        Me.GridControl13.TabIndex = 5
        Me.GridControl13.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView13})
        '
        'GridView13
        '
        Me.GridView13.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridView13.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView13.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView13.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView13.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView13.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView13.ColumnPanelRowHeight = 35
        Me.GridView13.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn163, Me.GridColumn164, Me.GridColumn165, Me.GridColumn166, Me.GridColumn167, Me.GridColumn168, Me.GridColumn169, Me.GridColumn170, Me.GridColumn171, Me.GridColumn172, Me.GridColumn173, Me.GridColumn174, Me.GridColumn175, Me.GridColumn176, Me.GridColumn177, Me.GridColumn178, Me.GridColumn179, Me.GridColumn180, Me.GridColumn181, Me.GridColumn182, Me.GridColumn183, Me.GridColumn184, Me.GridColumn185, Me.GridColumn186, Me.GridColumn187, Me.GridColumn188})
        Me.GridView13.GridControl = Me.GridControl13
        Me.GridView13.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", Me.GridColumn174, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", Me.GridColumn165, "{0:n0} Adet")})
        Me.GridView13.Name = "GridView13"
        Me.GridView13.OptionsBehavior.Editable = False
        Me.GridView13.OptionsView.ColumnAutoWidth = False
        Me.GridView13.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView13.OptionsView.ShowAutoFilterRow = True
        Me.GridView13.OptionsView.ShowFooter = True
        Me.GridView13.OptionsView.ShowGroupPanel = False
        '
        'GridColumn163
        '
        Me.GridColumn163.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn163.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn163.AppearanceHeader.Options.UseFont = True
        Me.GridColumn163.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn163.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn163.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn163.Caption = "Ref.No"
        Me.GridColumn163.FieldName = "REFNO"
        Me.GridColumn163.Name = "GridColumn163"
        Me.GridColumn163.Visible = True
        Me.GridColumn163.VisibleIndex = 0
        '
        'GridColumn164
        '
        Me.GridColumn164.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn164.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn164.AppearanceHeader.Options.UseFont = True
        Me.GridColumn164.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn164.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn164.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn164.Caption = "Kaynak"
        Me.GridColumn164.FieldName = "Kaynak"
        Me.GridColumn164.Name = "GridColumn164"
        Me.GridColumn164.Visible = True
        Me.GridColumn164.VisibleIndex = 1
        '
        'GridColumn165
        '
        Me.GridColumn165.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn165.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn165.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn165.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn165.AppearanceHeader.Options.UseFont = True
        Me.GridColumn165.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn165.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn165.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn165.Caption = "Tarih"
        Me.GridColumn165.FieldName = "STKHARTAR"
        Me.GridColumn165.Name = "GridColumn165"
        Me.GridColumn165.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKHARTAR", "{0:n0} Adet")})
        Me.GridColumn165.Visible = True
        Me.GridColumn165.VisibleIndex = 2
        '
        'GridColumn166
        '
        Me.GridColumn166.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn166.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn166.AppearanceHeader.Options.UseFont = True
        Me.GridColumn166.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn166.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn166.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn166.Caption = "Vade Tarihi"
        Me.GridColumn166.DisplayFormat.FormatString = "d"
        Me.GridColumn166.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn166.FieldName = "STKHARVADETAR"
        Me.GridColumn166.Name = "GridColumn166"
        Me.GridColumn166.Visible = True
        Me.GridColumn166.VisibleIndex = 13
        '
        'GridColumn167
        '
        Me.GridColumn167.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn167.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn167.AppearanceHeader.Options.UseFont = True
        Me.GridColumn167.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn167.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn167.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn167.Caption = "Evrak No"
        Me.GridColumn167.FieldName = "STKFISEVRAKNO1"
        Me.GridColumn167.Name = "GridColumn167"
        Me.GridColumn167.Visible = True
        Me.GridColumn167.VisibleIndex = 3
        '
        'GridColumn168
        '
        Me.GridColumn168.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn168.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn168.AppearanceHeader.Options.UseFont = True
        Me.GridColumn168.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn168.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn168.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn168.Caption = "Depo"
        Me.GridColumn168.FieldName = "STKHARANADEPO"
        Me.GridColumn168.Name = "GridColumn168"
        Me.GridColumn168.Visible = True
        Me.GridColumn168.VisibleIndex = 4
        '
        'GridColumn169
        '
        Me.GridColumn169.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn169.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn169.AppearanceHeader.Options.UseFont = True
        Me.GridColumn169.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn169.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn169.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn169.Caption = "Karşı Depo"
        Me.GridColumn169.FieldName = "STKHARKARDEPO"
        Me.GridColumn169.Name = "GridColumn169"
        Me.GridColumn169.Visible = True
        Me.GridColumn169.VisibleIndex = 5
        '
        'GridColumn170
        '
        Me.GridColumn170.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn170.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn170.AppearanceHeader.Options.UseFont = True
        Me.GridColumn170.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn170.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn170.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn170.Caption = "İade Mi ?"
        Me.GridColumn170.FieldName = "STKHARIADE"
        Me.GridColumn170.Name = "GridColumn170"
        Me.GridColumn170.Visible = True
        Me.GridColumn170.VisibleIndex = 6
        '
        'GridColumn171
        '
        Me.GridColumn171.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn171.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn171.AppearanceHeader.Options.UseFont = True
        Me.GridColumn171.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn171.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn171.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn171.Caption = "Firma Kodu"
        Me.GridColumn171.FieldName = "STKFISCARKOD"
        Me.GridColumn171.Name = "GridColumn171"
        Me.GridColumn171.Visible = True
        Me.GridColumn171.VisibleIndex = 7
        Me.GridColumn171.Width = 95
        '
        'GridColumn172
        '
        Me.GridColumn172.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn172.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn172.AppearanceHeader.Options.UseFont = True
        Me.GridColumn172.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn172.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn172.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn172.Caption = "Firma Ünvanı"
        Me.GridColumn172.FieldName = "CARUNVAN"
        Me.GridColumn172.Name = "GridColumn172"
        Me.GridColumn172.Visible = True
        Me.GridColumn172.VisibleIndex = 8
        Me.GridColumn172.Width = 201
        '
        'GridColumn173
        '
        Me.GridColumn173.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn173.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn173.AppearanceHeader.Options.UseFont = True
        Me.GridColumn173.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn173.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn173.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn173.Caption = "Fiyat"
        Me.GridColumn173.DisplayFormat.FormatString = "n2"
        Me.GridColumn173.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn173.FieldName = "STKHARFIYAT"
        Me.GridColumn173.Name = "GridColumn173"
        Me.GridColumn173.Visible = True
        Me.GridColumn173.VisibleIndex = 9
        '
        'GridColumn174
        '
        Me.GridColumn174.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn174.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn174.AppearanceHeader.Options.UseFont = True
        Me.GridColumn174.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn174.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn174.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn174.Caption = "Miktar"
        Me.GridColumn174.DisplayFormat.FormatString = "n2"
        Me.GridColumn174.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn174.FieldName = "GIREN"
        Me.GridColumn174.Name = "GridColumn174"
        Me.GridColumn174.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN", "{0:n2}")})
        Me.GridColumn174.Visible = True
        Me.GridColumn174.VisibleIndex = 10
        '
        'GridColumn175
        '
        Me.GridColumn175.Caption = "Miktar 2"
        Me.GridColumn175.DisplayFormat.FormatString = "N2"
        Me.GridColumn175.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn175.FieldName = "GIREN2"
        Me.GridColumn175.Name = "GridColumn175"
        Me.GridColumn175.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GIREN2", "{0:N2}")})
        Me.GridColumn175.Visible = True
        Me.GridColumn175.VisibleIndex = 11
        '
        'GridColumn176
        '
        Me.GridColumn176.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn176.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn176.AppearanceHeader.Options.UseFont = True
        Me.GridColumn176.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn176.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn176.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn176.Caption = "Kdv Oranı"
        Me.GridColumn176.DisplayFormat.FormatString = "n2"
        Me.GridColumn176.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn176.FieldName = "STKHARKDVYUZ"
        Me.GridColumn176.Name = "GridColumn176"
        Me.GridColumn176.Visible = True
        Me.GridColumn176.VisibleIndex = 14
        '
        'GridColumn177
        '
        Me.GridColumn177.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn177.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn177.AppearanceHeader.Options.UseFont = True
        Me.GridColumn177.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn177.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn177.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn177.Caption = "Kdv Matrahı"
        Me.GridColumn177.DisplayFormat.FormatString = "n2"
        Me.GridColumn177.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn177.FieldName = "STKHARKDVMATRAH"
        Me.GridColumn177.Name = "GridColumn177"
        Me.GridColumn177.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVMATRAH", "{0:n2}")})
        Me.GridColumn177.Visible = True
        Me.GridColumn177.VisibleIndex = 16
        '
        'GridColumn178
        '
        Me.GridColumn178.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn178.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn178.AppearanceHeader.Options.UseFont = True
        Me.GridColumn178.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn178.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn178.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn178.Caption = "Kdv Tutarı"
        Me.GridColumn178.DisplayFormat.FormatString = "n2"
        Me.GridColumn178.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn178.FieldName = "STKHARKDVTUTAR"
        Me.GridColumn178.Name = "GridColumn178"
        Me.GridColumn178.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARKDVTUTAR", "{0:n2}")})
        Me.GridColumn178.Visible = True
        Me.GridColumn178.VisibleIndex = 15
        '
        'GridColumn179
        '
        Me.GridColumn179.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn179.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn179.AppearanceHeader.Options.UseFont = True
        Me.GridColumn179.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn179.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn179.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn179.Caption = "Tutar"
        Me.GridColumn179.DisplayFormat.FormatString = "n2"
        Me.GridColumn179.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn179.FieldName = "STKHARTUTAR"
        Me.GridColumn179.Name = "GridColumn179"
        Me.GridColumn179.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARTUTAR", "{0:n2}")})
        Me.GridColumn179.Visible = True
        Me.GridColumn179.VisibleIndex = 17
        '
        'GridColumn180
        '
        Me.GridColumn180.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn180.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn180.AppearanceHeader.Options.UseFont = True
        Me.GridColumn180.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn180.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn180.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn180.Caption = "Masraf Merkezi"
        Me.GridColumn180.FieldName = "STKHARMASMER"
        Me.GridColumn180.Name = "GridColumn180"
        Me.GridColumn180.Visible = True
        Me.GridColumn180.VisibleIndex = 12
        '
        'GridColumn181
        '
        Me.GridColumn181.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn181.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn181.AppearanceHeader.Options.UseFont = True
        Me.GridColumn181.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn181.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn181.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn181.Caption = "Parti No"
        Me.GridColumn181.FieldName = "STKHARPARTINO"
        Me.GridColumn181.Name = "GridColumn181"
        Me.GridColumn181.Visible = True
        Me.GridColumn181.VisibleIndex = 18
        '
        'GridColumn182
        '
        Me.GridColumn182.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn182.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn182.AppearanceHeader.Options.UseFont = True
        Me.GridColumn182.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn182.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn182.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn182.Caption = "En"
        Me.GridColumn182.DisplayFormat.FormatString = "n2"
        Me.GridColumn182.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn182.FieldName = "STKHAREBTEN"
        Me.GridColumn182.Name = "GridColumn182"
        Me.GridColumn182.Visible = True
        Me.GridColumn182.VisibleIndex = 19
        '
        'GridColumn183
        '
        Me.GridColumn183.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn183.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn183.AppearanceHeader.Options.UseFont = True
        Me.GridColumn183.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn183.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn183.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn183.Caption = "Boy"
        Me.GridColumn183.DisplayFormat.FormatString = "N2"
        Me.GridColumn183.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn183.FieldName = "STKHAREBTBOY"
        Me.GridColumn183.Name = "GridColumn183"
        Me.GridColumn183.Visible = True
        Me.GridColumn183.VisibleIndex = 20
        '
        'GridColumn184
        '
        Me.GridColumn184.AppearanceHeader.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GridColumn184.AppearanceHeader.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GridColumn184.AppearanceHeader.Options.UseFont = True
        Me.GridColumn184.AppearanceHeader.Options.UseForeColor = True
        Me.GridColumn184.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn184.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn184.Caption = "Yükseklik"
        Me.GridColumn184.DisplayFormat.FormatString = "n2"
        Me.GridColumn184.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn184.FieldName = "Yükseklik"
        Me.GridColumn184.Name = "GridColumn184"
        Me.GridColumn184.Visible = True
        Me.GridColumn184.VisibleIndex = 21
        '
        'GridColumn185
        '
        Me.GridColumn185.Caption = "Döviz Kodu"
        Me.GridColumn185.FieldName = "STKHARDOVKOD"
        Me.GridColumn185.Name = "GridColumn185"
        Me.GridColumn185.Visible = True
        Me.GridColumn185.VisibleIndex = 22
        '
        'GridColumn186
        '
        Me.GridColumn186.Caption = "Döviz Türü"
        Me.GridColumn186.FieldName = "STKHARDOVTUR"
        Me.GridColumn186.Name = "GridColumn186"
        Me.GridColumn186.Visible = True
        Me.GridColumn186.VisibleIndex = 23
        '
        'GridColumn187
        '
        Me.GridColumn187.Caption = "Döviz Fiyatı"
        Me.GridColumn187.DisplayFormat.FormatString = "n4"
        Me.GridColumn187.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn187.FieldName = "STKHARDOVFIYAT"
        Me.GridColumn187.Name = "GridColumn187"
        Me.GridColumn187.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVFIYAT", "{0:n4}")})
        Me.GridColumn187.Visible = True
        Me.GridColumn187.VisibleIndex = 24
        '
        'GridColumn188
        '
        Me.GridColumn188.Caption = "Döviz Tutarı"
        Me.GridColumn188.DisplayFormat.FormatString = "n4"
        Me.GridColumn188.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn188.FieldName = "STKHARDOVTUTAR"
        Me.GridColumn188.Name = "GridColumn188"
        Me.GridColumn188.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "STKHARDOVTUTAR", "{0:n4}")})
        Me.GridColumn188.Visible = True
        Me.GridColumn188.VisibleIndex = 25
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.StandaloneBarDockControl1)
        Me.GroupControl2.Controls.Add(Me.SimpleButton1)
        Me.GroupControl2.Controls.Add(Me.Panel1)
        Me.GroupControl2.Controls.Add(Me.txtstkcins)
        Me.GroupControl2.Controls.Add(Me.txtstkkod)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.ShowCaption = False
        Me.GroupControl2.Size = New System.Drawing.Size(1457, 127)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Stok Bilgileri"
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(2, 2)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(962, 27)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnExport})
        Me.BarManager1.MaxItemId = 5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1457, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 656)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1457, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 656)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1457, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 656)
        '
        'btnExport
        '
        Me.btnExport.Caption = "Dışa Ver"
        Me.btnExport.Id = 3
        Me.btnExport.ImageOptions.Image = CType(resources.GetObject("btnExport.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExport.ImageOptions.LargeImage = CType(resources.GetObject("btnExport.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnExport.Name = "btnExport"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.Location = New System.Drawing.Point(315, 30)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(128, 30)
        Me.SimpleButton1.TabIndex = 7
        Me.SimpleButton1.Text = "Stok Kartı"
        Me.SimpleButton1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblbrm2)
        Me.Panel1.Controls.Add(Me.txtbakiye2)
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.lblbrm)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.txtbakiye)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(964, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(491, 123)
        Me.Panel1.TabIndex = 6
        '
        'lblbrm2
        '
        Me.lblbrm2.Location = New System.Drawing.Point(432, 38)
        Me.lblbrm2.Name = "lblbrm2"
        Me.lblbrm2.Size = New System.Drawing.Size(40, 13)
        Me.lblbrm2.TabIndex = 4
        Me.lblbrm2.Text = "Bakiye 2"
        '
        'txtbakiye2
        '
        Me.txtbakiye2.Location = New System.Drawing.Point(318, 33)
        Me.txtbakiye2.Name = "txtbakiye2"
        Me.txtbakiye2.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtbakiye2.Properties.Appearance.Options.UseBackColor = True
        Me.txtbakiye2.Properties.AutoHeight = False
        Me.txtbakiye2.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbakiye2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye2.Properties.EditFormat.FormatString = "n2"
        Me.txtbakiye2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtbakiye2.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtbakiye2.Properties.MaskSettings.Set("mask", "n2")
        Me.txtbakiye2.Properties.ReadOnly = True
        Me.txtbakiye2.Properties.UseMaskAsDisplayFormat = True
        Me.txtbakiye2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtbakiye2.Size = New System.Drawing.Size(108, 22)
        Me.txtbakiye2.TabIndex = 5
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(39, 38)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Bakiye"
        '
        'lblbrm
        '
        Me.lblbrm.Location = New System.Drawing.Point(211, 38)
        Me.lblbrm.Name = "lblbrm"
        Me.lblbrm.Size = New System.Drawing.Size(31, 13)
        Me.lblbrm.TabIndex = 2
        Me.lblbrm.Text = "Bakiye"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(260, 38)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Bakiye 2"
        '
        'txtbakiye
        '
        Me.txtbakiye.Location = New System.Drawing.Point(97, 36)
        Me.txtbakiye.Name = "txtbakiye"
        Me.txtbakiye.Properties.Appearance.BackColor = System.Drawing.Color.Snow
        Me.txtbakiye.Properties.Appearance.Options.UseBackColor = True
        Me.txtbakiye.Properties.AutoHeight = False
        Me.txtbakiye.Properties.DisplayFormat.FormatString = "n2"
        Me.txtbakiye.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye.Properties.EditFormat.FormatString = "n2"
        Me.txtbakiye.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtbakiye.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtbakiye.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtbakiye.Properties.MaskSettings.Set("mask", "n2")
        Me.txtbakiye.Properties.ReadOnly = True
        Me.txtbakiye.Properties.UseMaskAsDisplayFormat = True
        Me.txtbakiye.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtbakiye.Size = New System.Drawing.Size(108, 19)
        Me.txtbakiye.TabIndex = 3
        '
        'txtstkcins
        '
        Me.txtstkcins.Location = New System.Drawing.Point(100, 66)
        Me.txtstkcins.Name = "txtstkcins"
        Me.txtstkcins.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtstkcins.Properties.Appearance.Options.UseBackColor = True
        Me.txtstkcins.Properties.AutoHeight = False
        Me.txtstkcins.Properties.ReadOnly = True
        Me.txtstkcins.Size = New System.Drawing.Size(418, 28)
        Me.txtstkcins.TabIndex = 1
        '
        'txtstkkod
        '
        Me.txtstkkod.Location = New System.Drawing.Point(100, 32)
        Me.txtstkkod.Name = "txtstkkod"
        Me.txtstkkod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtstkkod.Properties.Appearance.Options.UseBackColor = True
        Me.txtstkkod.Properties.AutoHeight = False
        Me.txtstkkod.Properties.ReadOnly = True
        Me.txtstkkod.Size = New System.Drawing.Size(209, 28)
        Me.txtstkkod.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(34, 73)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Stok Cinsi"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(34, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Stok Kodu"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 127)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1457, 529)
        Me.XtraTabControl1.TabIndex = 6
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage5, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage2, Me.XtraTabPage9})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.TabPane1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabPage1.Text = "Stok Hareketleri"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.AutoScroll = True
        Me.XtraTabPage5.Controls.Add(Me.GridControl8)
        Me.XtraTabPage5.ImageOptions.Image = CType(resources.GetObject("XtraTabPage5.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabPage5.Text = "Stoka Ait Partiler"
        '
        'GridControl8
        '
        Me.GridControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl8.Location = New System.Drawing.Point(0, 0)
        Me.GridControl8.MainView = Me.GridView8
        Me.GridControl8.MenuManager = Me.BarManager1
        Me.GridControl8.Name = "GridControl8"
        Me.GridControl8.Size = New System.Drawing.Size(1455, 503)
        Me.GridControl8.TabIndex = 0
        Me.GridControl8.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8})
        '
        'GridView8
        '
        Me.GridView8.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView8.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView8.ColumnPanelRowHeight = 35
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn75, Me.GridColumn76})
        Me.GridView8.FooterPanelHeight = 35
        Me.GridView8.GridControl = Me.GridControl8
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsBehavior.Editable = False
        Me.GridView8.OptionsView.ShowAutoFilterRow = True
        Me.GridView8.OptionsView.ShowFooter = True
        Me.GridView8.OptionsView.ShowGroupPanel = False
        Me.GridView8.RowHeight = 35
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "Parti No"
        Me.GridColumn75.FieldName = "PARTIKOD"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PARTIKOD", "{0}")})
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 0
        Me.GridColumn75.Width = 439
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "Açıklama"
        Me.GridColumn76.FieldName = "PARTIACIKLAMA"
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.Visible = True
        Me.GridColumn76.VisibleIndex = 1
        Me.GridColumn76.Width = 573
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.AutoScroll = True
        Me.XtraTabPage3.Controls.Add(Me.XtraTabControl2)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabPage3.Text = "Satınalmalar"
        '
        'XtraTabControl2
        '
        Me.XtraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl2.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage6
        Me.XtraTabControl2.Size = New System.Drawing.Size(1455, 503)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage6, Me.XtraTabPage8, Me.XtraTabPage7})
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.GridControl6)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(1453, 479)
        Me.XtraTabPage6.Text = "Bekleyen Teslimatlar"
        '
        'GridControl6
        '
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 0)
        Me.GridControl6.MainView = Me.GridView6
        Me.GridControl6.MenuManager = Me.BarManager1
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.Size = New System.Drawing.Size(1453, 479)
        Me.GridControl6.TabIndex = 0
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy
        Me.GridView6.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.GridView6.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView6.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView6.ColumnPanelRowHeight = 35
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn59, Me.GridColumn60, Me.GridColumn61, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64})
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView6.FooterPanelHeight = 35
        Me.GridView6.GridControl = Me.GridControl6
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsBehavior.Editable = False
        Me.GridView6.OptionsView.ColumnAutoWidth = False
        Me.GridView6.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView6.OptionsView.RowAutoHeight = True
        Me.GridView6.OptionsView.ShowAutoFilterRow = True
        Me.GridView6.OptionsView.ShowFooter = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.OptionsView.ShowIndicator = False
        Me.GridView6.RowHeight = 25
        Me.GridView6.ViewCaption = "Beklenen Teslimler"
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Sipariş Tarihi"
        Me.GridColumn55.FieldName = "SIPHARTAR"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SIPHARTAR", "{0}")})
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 0
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "Teslim Tarihi"
        Me.GridColumn56.FieldName = "SIPHARTERMINTAR"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 1
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "Talep/Takip No"
        Me.GridColumn57.FieldName = "SIPHARTAKIPNO"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 2
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Tedarikçi Kodu"
        Me.GridColumn58.FieldName = "SIPHARCARKOD"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 3
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Tedarikçi  Ünvanı"
        Me.GridColumn59.FieldName = "SIPHARCARUNVAN"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 4
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "Sipariş Edilen Net KG"
        Me.GridColumn60.DisplayFormat.FormatString = "N2"
        Me.GridColumn60.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn60.FieldName = "Net KG"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Net KG", "{0:n2}")})
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 5
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "Sipariş Edilen Adet"
        Me.GridColumn61.DisplayFormat.FormatString = "n2"
        Me.GridColumn61.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn61.FieldName = "Adet"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Adet", "{0:n2}")})
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 6
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "Teslim Alınan Net KG"
        Me.GridColumn62.DisplayFormat.FormatString = "n2"
        Me.GridColumn62.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn62.FieldName = "TESLIM_NET"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TESLIM_NET", "{0:n2}")})
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 7
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "Teslim Alınan Adet"
        Me.GridColumn63.DisplayFormat.FormatString = "n2"
        Me.GridColumn63.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn63.FieldName = "TESLIM_ADET"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TESLIM_ADET", "{0:n2}")})
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 8
        '
        'GridColumn64
        '
        Me.GridColumn64.Caption = "Kalan Adet"
        Me.GridColumn64.DisplayFormat.FormatString = "n2"
        Me.GridColumn64.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn64.FieldName = "KALAN"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "KALAN", "{0:n2}")})
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 9
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.GridControl9)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(1453, 479)
        Me.XtraTabPage8.Text = "Teklifler"
        '
        'GridControl9
        '
        Me.GridControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl9.Location = New System.Drawing.Point(0, 0)
        Me.GridControl9.MainView = Me.GridView9
        Me.GridControl9.Name = "GridControl9"
    End Sub

End Class
