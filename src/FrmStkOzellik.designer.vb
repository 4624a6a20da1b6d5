<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStkOzellik
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkOzellik))
        Me.GroupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEskiBaslik = New DevExpress.XtraEditors.TextEdit()
        Me.txtOzellikBaslik = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.UrunOzellikGridControl = New DevExpress.XtraGrid.GridControl()
        Me.UrunOzellikGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secOzellik = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colSTKGENOZDEGER = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDeger = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colSTKGENOZDEGER2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKGENOZDEGER3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKGENOZDEGER4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKGENOZDEGER5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.XtraUserControl18 = New ObredexComponents.XtraUserControl1()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSTKGENOZBASLIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.StandaloneBarDockControl1 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl20.SuspendLayout()
        CType(Me.txtEskiBaslik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzellikBaslik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl16.SuspendLayout()
        CType(Me.UrunOzellikGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrunOzellikGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secOzellik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDeger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl20
        '
        Me.GroupControl20.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl20.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl20.Controls.Add(Me.LabelControl54)
        Me.GroupControl20.Controls.Add(Me.txtEskiBaslik)
        Me.GroupControl20.Controls.Add(Me.txtOzellikBaslik)
        Me.GroupControl20.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl20.GroupStyle = DevExpress.Utils.GroupStyle.Title
        Me.GroupControl20.Location = New System.Drawing.Point(0, 29)
        Me.GroupControl20.Name = "GroupControl20"
        Me.GroupControl20.Size = New System.Drawing.Size(853, 70)
        Me.GroupControl20.TabIndex = 4
        Me.GroupControl20.Text = "Özellik Bilgileri"
        '
        'LabelControl54
        '
        Me.LabelControl54.Location = New System.Drawing.Point(6, 43)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl54.TabIndex = 1
        Me.LabelControl54.Text = "Özellik Başlık"
        '
        'txtEskiBaslik
        '
        Me.txtEskiBaslik.EditValue = ""
        Me.txtEskiBaslik.Location = New System.Drawing.Point(666, 34)
        Me.txtEskiBaslik.Name = "txtEskiBaslik"
        Me.txtEskiBaslik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.txtEskiBaslik.Properties.Appearance.Options.UseBackColor = True
        Me.txtEskiBaslik.Properties.MaxLength = 80
        Me.txtEskiBaslik.Size = New System.Drawing.Size(48, 22)
        Me.txtEskiBaslik.TabIndex = 0
        Me.txtEskiBaslik.Tag = ""
        Me.txtEskiBaslik.Visible = False
        '
        'txtOzellikBaslik
        '
        Me.txtOzellikBaslik.EditValue = ""
        Me.txtOzellikBaslik.Location = New System.Drawing.Point(71, 39)
        Me.txtOzellikBaslik.Name = "txtOzellikBaslik"
        Me.txtOzellikBaslik.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.txtOzellikBaslik.Properties.Appearance.Options.UseBackColor = True
        Me.txtOzellikBaslik.Properties.MaxLength = 200
        Me.txtOzellikBaslik.Size = New System.Drawing.Size(250, 22)
        Me.txtOzellikBaslik.TabIndex = 0
        Me.txtOzellikBaslik.Tag = ""
        '
        'GroupControl16
        '
        Me.GroupControl16.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl16.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl16.Controls.Add(Me.UrunOzellikGridControl)
        Me.GroupControl16.Controls.Add(Me.XtraUserControl18)
        Me.GroupControl16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl16.Location = New System.Drawing.Point(0, 99)
        Me.GroupControl16.Name = "GroupControl16"
        Me.GroupControl16.Size = New System.Drawing.Size(853, 525)
        Me.GroupControl16.TabIndex = 3
        Me.GroupControl16.Text = "Stok Özellikleri"
        '
        'UrunOzellikGridControl
        '
        Me.UrunOzellikGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UrunOzellikGridControl.Location = New System.Drawing.Point(2, 50)
        Me.UrunOzellikGridControl.MainView = Me.UrunOzellikGridView
        Me.UrunOzellikGridControl.Name = "UrunOzellikGridControl"
        Me.UrunOzellikGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit4, Me.secOzellik, Me.secDeger})
        Me.UrunOzellikGridControl.Size = New System.Drawing.Size(849, 473)
        Me.UrunOzellikGridControl.TabIndex = 9
        Me.UrunOzellikGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.UrunOzellikGridView})
        '
        'UrunOzellikGridView
        '
        Me.UrunOzellikGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.UrunOzellikGridView.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.UrunOzellikGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.UrunOzellikGridView.Appearance.HeaderPanel.Options.UseForeColor = True
        Me.UrunOzellikGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.UrunOzellikGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UrunOzellikGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn81, Me.colSTKGENOZDEGER, Me.colSTKGENOZDEGER2, Me.colSTKGENOZDEGER3, Me.colSTKGENOZDEGER4, Me.colSTKGENOZDEGER5})
        Me.UrunOzellikGridView.GridControl = Me.UrunOzellikGridControl
        Me.UrunOzellikGridView.IndicatorWidth = 45
        Me.UrunOzellikGridView.Name = "UrunOzellikGridView"
        Me.UrunOzellikGridView.OptionsCustomization.AllowFilter = False
        Me.UrunOzellikGridView.OptionsCustomization.AllowGroup = False
        Me.UrunOzellikGridView.OptionsCustomization.AllowSort = False
        Me.UrunOzellikGridView.OptionsFilter.AllowFilterEditor = False
        Me.UrunOzellikGridView.OptionsMenu.EnableColumnMenu = False
        Me.UrunOzellikGridView.OptionsMenu.EnableFooterMenu = False
        Me.UrunOzellikGridView.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.UrunOzellikGridView.OptionsView.ShowGroupPanel = False
        Me.UrunOzellikGridView.Tag = "Ozellik"
        '
        'GridColumn81
        '
        Me.GridColumn81.Caption = "Özellik"
        Me.GridColumn81.ColumnEdit = Me.secOzellik
        Me.GridColumn81.FieldName = "STKGENOZELLIK"
        Me.GridColumn81.Name = "GridColumn81"
        Me.GridColumn81.Visible = True
        Me.GridColumn81.VisibleIndex = 0
        '
        'secOzellik
        '
        Me.secOzellik.AutoHeight = False
        Me.secOzellik.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secOzellik.MaxLength = 200
        Me.secOzellik.Name = "secOzellik"
        '
        'colSTKGENOZDEGER
        '
        Me.colSTKGENOZDEGER.Caption = "Değer"
        Me.colSTKGENOZDEGER.ColumnEdit = Me.secDeger
        Me.colSTKGENOZDEGER.FieldName = "STKGENOZDEGER"
        Me.colSTKGENOZDEGER.Name = "colSTKGENOZDEGER"
        Me.colSTKGENOZDEGER.Visible = True
        Me.colSTKGENOZDEGER.VisibleIndex = 1
        '
        'secDeger
        '
        Me.secDeger.AutoHeight = False
        Me.secDeger.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDeger.MaxLength = 200
        Me.secDeger.Name = "secDeger"
        '
        'colSTKGENOZDEGER2
        '
        Me.colSTKGENOZDEGER2.Caption = "Değer 2"
        Me.colSTKGENOZDEGER2.ColumnEdit = Me.secDeger
        Me.colSTKGENOZDEGER2.FieldName = "STKGENOZDEGER2"
        Me.colSTKGENOZDEGER2.Name = "colSTKGENOZDEGER2"
        Me.colSTKGENOZDEGER2.Visible = True
        Me.colSTKGENOZDEGER2.VisibleIndex = 2
        '
        'colSTKGENOZDEGER3
        '
        Me.colSTKGENOZDEGER3.Caption = "Değer 3"
        Me.colSTKGENOZDEGER3.ColumnEdit = Me.secDeger
        Me.colSTKGENOZDEGER3.FieldName = "STKGENOZDEGER3"
        Me.colSTKGENOZDEGER3.Name = "colSTKGENOZDEGER3"
        Me.colSTKGENOZDEGER3.Visible = True
        Me.colSTKGENOZDEGER3.VisibleIndex = 3
        '
        'colSTKGENOZDEGER4
        '
        Me.colSTKGENOZDEGER4.Caption = "Değer 4"
        Me.colSTKGENOZDEGER4.ColumnEdit = Me.secDeger
        Me.colSTKGENOZDEGER4.FieldName = "STKGENOZDEGER4"
        Me.colSTKGENOZDEGER4.Name = "colSTKGENOZDEGER4"
        Me.colSTKGENOZDEGER4.Visible = True
        Me.colSTKGENOZDEGER4.VisibleIndex = 4
        '
        'colSTKGENOZDEGER5
        '
        Me.colSTKGENOZDEGER5.Caption = "Değer 5"
        Me.colSTKGENOZDEGER5.ColumnEdit = Me.secDeger
        Me.colSTKGENOZDEGER5.FieldName = "STKGENOZDEGER5"
        Me.colSTKGENOZDEGER5.Name = "colSTKGENOZDEGER5"
        Me.colSTKGENOZDEGER5.Visible = True
        Me.colSTKGENOZDEGER5.VisibleIndex = 5
        '
        'RepositoryItemTextEdit4
        '
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.DisplayFormat.FormatString = "n0"
        Me.RepositoryItemTextEdit4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit4.EditFormat.FormatString = "n0"
        Me.RepositoryItemTextEdit4.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit4.MaxLength = 20
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        '
        'XtraUserControl18
        '
        Me.XtraUserControl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraUserControl18.Location = New System.Drawing.Point(2, 22)
        Me.XtraUserControl18.Margin = New System.Windows.Forms.Padding(4)
        Me.XtraUserControl18.Name = "XtraUserControl18"
        Me.XtraUserControl18.Size = New System.Drawing.Size(849, 28)
        Me.XtraUserControl18.TabIndex = 4
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(288, 624)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Liste"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 22)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(284, 600)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTKGENOZBASLIK})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colSTKGENOZBASLIK
        '
        Me.colSTKGENOZBASLIK.Caption = "Özellik Başlık"
        Me.colSTKGENOZBASLIK.FieldName = "STKGENOZBASLIK"
        Me.colSTKGENOZBASLIK.Name = "colSTKGENOZBASLIK"
        Me.colSTKGENOZBASLIK.Visible = True
        Me.colSTKGENOZBASLIK.VisibleIndex = 0
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.GroupControl16)
        Me.PanelControl1.Controls.Add(Me.GroupControl20)
        Me.PanelControl1.Controls.Add(Me.StandaloneBarDockControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(288, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(853, 624)
        Me.PanelControl1.TabIndex = 6
        '
        'StandaloneBarDockControl1
        '
        Me.StandaloneBarDockControl1.CausesValidation = False
        Me.StandaloneBarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.StandaloneBarDockControl1.Manager = Me.BarManager1
        Me.StandaloneBarDockControl1.Name = "StandaloneBarDockControl1"
        Me.StandaloneBarDockControl1.Size = New System.Drawing.Size(853, 29)
        Me.StandaloneBarDockControl1.Text = "StandaloneBarDockControl1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl1)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnSil, Me.btnYeni, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 4
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar2.Text = "Main menu"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 2
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 1
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1141, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 624)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1141, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 624)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1141, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 624)
        '
        'FrmStkOzellik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1141, 624)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmStkOzellik.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmStkOzellik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Genel Özellikleri"
        CType(Me.GroupControl20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl20.ResumeLayout(False)
        Me.GroupControl20.PerformLayout()
        CType(Me.txtEskiBaslik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzellikBaslik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl16.ResumeLayout(False)
        CType(Me.UrunOzellikGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrunOzellikGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secOzellik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDeger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UrunOzellikGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents UrunOzellikGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn81 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secOzellik As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents colSTKGENOZDEGER As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDeger As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemTextEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents XtraUserControl18 As ObredexComponents.XtraUserControl1
    Friend WithEvents GroupControl20 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtOzellikBaslik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnKaydet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents colSTKGENOZBASLIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtEskiBaslik As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colSTKGENOZDEGER2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKGENOZDEGER3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKGENOZDEGER4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKGENOZDEGER5 As DevExpress.XtraGrid.Columns.GridColumn
End Class
