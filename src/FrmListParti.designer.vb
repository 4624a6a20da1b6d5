<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListParti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListParti))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewPartiBakiyeListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStkKod = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStkCinsi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBulunduguDepolar = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIACIKLAMA1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIACIKLAMA2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIACIKLAMA3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIACIKLAMA4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIACIKLAMA5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPARTIOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secCalismaDurumu = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPartiBakiyeListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secCalismaDurumu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtAra)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl1.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1146, 54)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Filtre"
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.Location = New System.Drawing.Point(0, 24)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txtAra.Size = New System.Drawing.Size(1146, 30)
        Me.txtAra.TabIndex = 0
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Light
        Me.GroupControl2.Location = New System.Drawing.Point(0, 87)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1146, 482)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Liste"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridViewPartiBakiyeListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.secCalismaDurumu})
        Me.GridControl1.Size = New System.Drawing.Size(1146, 458)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPartiBakiyeListesi})
        '
        'GridViewPartiBakiyeListesi
        '
        Me.GridViewPartiBakiyeListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.colStkKod, Me.GridColumn3, Me.colStkCinsi, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.colPARTIBAKIYE, Me.colBulunduguDepolar, Me.colPARTIACIKLAMA1, Me.colPARTIACIKLAMA2, Me.colPARTIACIKLAMA3, Me.colPARTIACIKLAMA4, Me.colPARTIACIKLAMA5, Me.colPARTIOZKOD1, Me.colPARTIOZKOD2, Me.colPARTIOZKOD3, Me.colPARTIOZKOD4, Me.colPARTIOZKOD5, Me.GridColumn2, Me.GridColumn10, Me.GridColumn11})
        Me.GridViewPartiBakiyeListesi.GridControl = Me.GridControl1
        Me.GridViewPartiBakiyeListesi.Name = "GridViewPartiBakiyeListesi"
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Parti Kod"
        Me.GridColumn1.FieldName = "PARTIKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "PARTIKOD", "{0}")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 1
        Me.GridColumn1.Width = 130
        '
        'colStkKod
        '
        Me.colStkKod.Caption = "Kaynak Kodu"
        Me.colStkKod.FieldName = "PARTIKAYKOD"
        Me.colStkKod.Name = "colStkKod"
        Me.colStkKod.Visible = True
        Me.colStkKod.VisibleIndex = 3
        Me.colStkKod.Width = 122
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Parti Açıklama"
        Me.GridColumn3.FieldName = "PARTIACIKLAMA"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 99
        '
        'colStkCinsi
        '
        Me.colStkCinsi.Caption = "Kaynak Adı"
        Me.colStkCinsi.FieldName = "PARTIKAYCINS"
        Me.colStkCinsi.Name = "colStkCinsi"
        Me.colStkCinsi.Visible = True
        Me.colStkCinsi.VisibleIndex = 4
        Me.colStkCinsi.Width = 120
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Kaynak"
        Me.GridColumn4.FieldName = "PARTIKAYPROG"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Width = 97
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "En"
        Me.GridColumn5.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn5.DisplayFormat.FormatString = "n2"
        Me.GridColumn5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn5.FieldName = "PARTIEBTEN"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "n2"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Boy"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "PARTIEBTBOY"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Yükseklik"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "PARTIEBTYUK"
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Hacim"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "PARTIEBTHCM"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Ağırlık"
        Me.GridColumn9.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn9.DisplayFormat.FormatString = "n2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "PARTIEBTAGR"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'colPARTIBAKIYE
        '
        Me.colPARTIBAKIYE.Caption = "Bakiye"
        Me.colPARTIBAKIYE.FieldName = "BAKIYE"
        Me.colPARTIBAKIYE.Name = "colPARTIBAKIYE"
        Me.colPARTIBAKIYE.Visible = True
        Me.colPARTIBAKIYE.VisibleIndex = 0
        '
        'colBulunduguDepolar
        '
        Me.colBulunduguDepolar.Caption = "Bulunduğu Depolar"
        Me.colBulunduguDepolar.FieldName = "BULUNDUGUDEPOLAR"
        Me.colBulunduguDepolar.Name = "colBulunduguDepolar"
        Me.colBulunduguDepolar.Visible = True
        Me.colBulunduguDepolar.VisibleIndex = 5
        Me.colBulunduguDepolar.Width = 130
        '
        'colPARTIACIKLAMA1
        '
        Me.colPARTIACIKLAMA1.Caption = "Açıklama 1"
        Me.colPARTIACIKLAMA1.FieldName = "PARTIACIKLAMA1"
        Me.colPARTIACIKLAMA1.Name = "colPARTIACIKLAMA1"
        Me.colPARTIACIKLAMA1.Visible = True
        Me.colPARTIACIKLAMA1.VisibleIndex = 6
        '
        'colPARTIACIKLAMA2
        '
        Me.colPARTIACIKLAMA2.Caption = "Açıklama 2"
        Me.colPARTIACIKLAMA2.FieldName = "PARTIACIKLAMA2"
        Me.colPARTIACIKLAMA2.Name = "colPARTIACIKLAMA2"
        Me.colPARTIACIKLAMA2.Visible = True
        Me.colPARTIACIKLAMA2.VisibleIndex = 7
        '
        'colPARTIACIKLAMA3
        '
        Me.colPARTIACIKLAMA3.Caption = "Açıklama 3"
        Me.colPARTIACIKLAMA3.FieldName = "PARTIACIKLAMA3"
        Me.colPARTIACIKLAMA3.Name = "colPARTIACIKLAMA3"
        Me.colPARTIACIKLAMA3.Visible = True
        Me.colPARTIACIKLAMA3.VisibleIndex = 8
        '
        'colPARTIACIKLAMA4
        '
        Me.colPARTIACIKLAMA4.Caption = "Açıklama 4"
        Me.colPARTIACIKLAMA4.FieldName = "PARTIACIKLAMA4"
        Me.colPARTIACIKLAMA4.Name = "colPARTIACIKLAMA4"
        Me.colPARTIACIKLAMA4.Visible = True
        Me.colPARTIACIKLAMA4.VisibleIndex = 9
        '
        'colPARTIACIKLAMA5
        '
        Me.colPARTIACIKLAMA5.Caption = "Açıklama 5"
        Me.colPARTIACIKLAMA5.FieldName = "PARTIACIKLAMA5"
        Me.colPARTIACIKLAMA5.Name = "colPARTIACIKLAMA5"
        Me.colPARTIACIKLAMA5.Visible = True
        Me.colPARTIACIKLAMA5.VisibleIndex = 10
        '
        'colPARTIOZKOD1
        '
        Me.colPARTIOZKOD1.Caption = "Özel Kod 1"
        Me.colPARTIOZKOD1.FieldName = "PARTIOZKOD1"
        Me.colPARTIOZKOD1.Name = "colPARTIOZKOD1"
        Me.colPARTIOZKOD1.Visible = True
        Me.colPARTIOZKOD1.VisibleIndex = 11
        '
        'colPARTIOZKOD2
        '
        Me.colPARTIOZKOD2.Caption = "Özel Kod 2"
        Me.colPARTIOZKOD2.FieldName = "PARTIOZKOD2"
        Me.colPARTIOZKOD2.Name = "colPARTIOZKOD2"
        Me.colPARTIOZKOD2.Visible = True
        Me.colPARTIOZKOD2.VisibleIndex = 12
        '
        'colPARTIOZKOD3
        '
        Me.colPARTIOZKOD3.Caption = "Özel Kod 3"
        Me.colPARTIOZKOD3.FieldName = "PARTIOZKOD3"
        Me.colPARTIOZKOD3.Name = "colPARTIOZKOD3"
        Me.colPARTIOZKOD3.Visible = True
        Me.colPARTIOZKOD3.VisibleIndex = 13
        '
        'colPARTIOZKOD4
        '
        Me.colPARTIOZKOD4.Caption = "Özel Kod 4"
        Me.colPARTIOZKOD4.FieldName = "PARTIOZKOD4"
        Me.colPARTIOZKOD4.Name = "colPARTIOZKOD4"
        Me.colPARTIOZKOD4.Visible = True
        Me.colPARTIOZKOD4.VisibleIndex = 14
        '
        'colPARTIOZKOD5
        '
        Me.colPARTIOZKOD5.Caption = "Özel Kod 5"
        Me.colPARTIOZKOD5.FieldName = "PARTIOZKOD5"
        Me.colPARTIOZKOD5.Name = "colPARTIOZKOD5"
        Me.colPARTIOZKOD5.Visible = True
        Me.colPARTIOZKOD5.VisibleIndex = 15
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Başlangıç Tarihi"
        Me.GridColumn2.DisplayFormat.FormatString = "d"
        Me.GridColumn2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn2.FieldName = "PARTIBASTAR"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 16
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Bitiş Tarihi"
        Me.GridColumn10.DisplayFormat.FormatString = "d"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn10.FieldName = "PARTIBITTAR"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 17
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Çalışma Durumu"
        Me.GridColumn11.ColumnEdit = Me.secCalismaDurumu
        Me.GridColumn11.FieldName = "PARTICALFLAG"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 18
        '
        'secCalismaDurumu
        '
        Me.secCalismaDurumu.AutoHeight = False
        Me.secCalismaDurumu.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secCalismaDurumu.Name = "secCalismaDurumu"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeni, Me.btnDuzenle, Me.btnYenile, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MaxItemId = 5
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 0
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Düzenle"
        Me.btnDuzenle.Id = 1
        Me.btnDuzenle.ImageOptions.Image = CType(resources.GetObject("btnDuzenle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDuzenle.ImageOptions.LargeImage = CType(resources.GetObject("btnDuzenle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDuzenle.Name = "btnDuzenle"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 2
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.LargeImage = CType(resources.GetObject("btnYenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 4
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1146, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 569)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1146, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 536)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1146, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 536)
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.Offset = 7
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.Text = "Custom 3"
        '
        'FrmListParti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1146, 569)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListParti.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmListParti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parti Listesi"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPartiBakiyeListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secCalismaDurumu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtAra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStkKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStkCinsi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colPARTIBAKIYE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBulunduguDepolar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIACIKLAMA4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIACIKLAMA5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIOZKOD1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIOZKOD2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIOZKOD3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIOZKOD4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPARTIOZKOD5 As DevExpress.XtraGrid.Columns.GridColumn
    Public WithEvents GridViewPartiBakiyeListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secCalismaDurumu As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
End Class
