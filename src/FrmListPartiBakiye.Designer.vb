<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListPartiBakiye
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListPartiBakiye))
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridViewPartiBakiyeListesi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGIRISMIK = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGIRISMIK2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGIRISMIK3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGIRISMIK4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGIRISMIK5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCIKIS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCIKIS2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCIKIS3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCIKIS4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCIKIS5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBAKIYE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBAKIYE2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBAKIYE3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBAKIYE4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBAKIYE5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secDepo = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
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
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAra = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPartiBakiyeListesi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDepo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1192, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 430)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYeni, Me.btnDuzenle, Me.btnYenile, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 5
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDuzenle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.Text = "Main menu"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni Parti"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(1192, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 463)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1192, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 430)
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
        'GridViewPartiBakiyeListesi
        '
        Me.GridViewPartiBakiyeListesi.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.colGIRISMIK, Me.colGIRISMIK2, Me.colGIRISMIK3, Me.colGIRISMIK4, Me.colGIRISMIK5, Me.colCIKIS, Me.colCIKIS2, Me.colCIKIS3, Me.colCIKIS4, Me.colCIKIS5, Me.colBAKIYE, Me.colBAKIYE2, Me.colBAKIYE3, Me.colBAKIYE4, Me.colBAKIYE5, Me.GridColumn5, Me.colPARTIACIKLAMA1, Me.colPARTIACIKLAMA2, Me.colPARTIACIKLAMA3, Me.colPARTIACIKLAMA4, Me.colPARTIACIKLAMA5, Me.colPARTIOZKOD1, Me.colPARTIOZKOD2, Me.colPARTIOZKOD3, Me.colPARTIOZKOD4, Me.colPARTIOZKOD5, Me.GridColumn6, Me.GridColumn7})
        Me.GridViewPartiBakiyeListesi.GridControl = Me.GridControl1
        Me.GridViewPartiBakiyeListesi.Name = "GridViewPartiBakiyeListesi"
        Me.GridViewPartiBakiyeListesi.OptionsView.ColumnAutoWidth = False
        Me.GridViewPartiBakiyeListesi.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Parti No"
        Me.GridColumn1.FieldName = "PARTIKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Kaynak Kodu"
        Me.GridColumn2.FieldName = "PARTIKAYKOD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Kaynak Adı"
        Me.GridColumn3.FieldName = "PARTIKAYCINS"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Birim"
        Me.GridColumn4.FieldName = "PARTIBIRIM"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'colGIRISMIK
        '
        Me.colGIRISMIK.Caption = "Giriş Miktar"
        Me.colGIRISMIK.DisplayFormat.FormatString = "n2"
        Me.colGIRISMIK.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK.FieldName = "GIRISMIK"
        Me.colGIRISMIK.GroupFormat.FormatString = "n2"
        Me.colGIRISMIK.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK.Name = "colGIRISMIK"
        Me.colGIRISMIK.Visible = True
        Me.colGIRISMIK.VisibleIndex = 4
        '
        'colGIRISMIK2
        '
        Me.colGIRISMIK2.Caption = "Giriş Miktar 2"
        Me.colGIRISMIK2.DisplayFormat.FormatString = "n2"
        Me.colGIRISMIK2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK2.FieldName = "GIRISMIK2"
        Me.colGIRISMIK2.GroupFormat.FormatString = "n2"
        Me.colGIRISMIK2.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK2.Name = "colGIRISMIK2"
        Me.colGIRISMIK2.Visible = True
        Me.colGIRISMIK2.VisibleIndex = 7
        Me.colGIRISMIK2.Width = 115
        '
        'colGIRISMIK3
        '
        Me.colGIRISMIK3.Caption = "Giriş Miktar 3"
        Me.colGIRISMIK3.DisplayFormat.FormatString = "n2"
        Me.colGIRISMIK3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK3.FieldName = "GIRISMIK3"
        Me.colGIRISMIK3.GroupFormat.FormatString = "n2"
        Me.colGIRISMIK3.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK3.Name = "colGIRISMIK3"
        Me.colGIRISMIK3.Visible = True
        Me.colGIRISMIK3.VisibleIndex = 10
        Me.colGIRISMIK3.Width = 115
        '
        'colGIRISMIK4
        '
        Me.colGIRISMIK4.Caption = "Giriş Miktar 4"
        Me.colGIRISMIK4.DisplayFormat.FormatString = "n2"
        Me.colGIRISMIK4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK4.FieldName = "GIRISMIK4"
        Me.colGIRISMIK4.GroupFormat.FormatString = "n2"
        Me.colGIRISMIK4.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK4.Name = "colGIRISMIK4"
        Me.colGIRISMIK4.Visible = True
        Me.colGIRISMIK4.VisibleIndex = 13
        Me.colGIRISMIK4.Width = 115
        '
        'colGIRISMIK5
        '
        Me.colGIRISMIK5.Caption = "Giriş Miktar 5"
        Me.colGIRISMIK5.DisplayFormat.FormatString = "n2"
        Me.colGIRISMIK5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK5.FieldName = "GIRISMIK5"
        Me.colGIRISMIK5.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGIRISMIK5.Name = "colGIRISMIK5"
        Me.colGIRISMIK5.Visible = True
        Me.colGIRISMIK5.VisibleIndex = 16
        Me.colGIRISMIK5.Width = 115
        '
        'colCIKIS
        '
        Me.colCIKIS.Caption = "Çıkış Miktar"
        Me.colCIKIS.DisplayFormat.FormatString = "n2"
        Me.colCIKIS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS.FieldName = "CIKIS"
        Me.colCIKIS.GroupFormat.FormatString = "n2"
        Me.colCIKIS.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS.Name = "colCIKIS"
        Me.colCIKIS.Visible = True
        Me.colCIKIS.VisibleIndex = 5
        Me.colCIKIS.Width = 165
        '
        'colCIKIS2
        '
        Me.colCIKIS2.Caption = "Çıkış Miktar 2"
        Me.colCIKIS2.DisplayFormat.FormatString = "n2"
        Me.colCIKIS2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS2.FieldName = "CIKIS2"
        Me.colCIKIS2.GroupFormat.FormatString = "n2"
        Me.colCIKIS2.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS2.Name = "colCIKIS2"
        Me.colCIKIS2.Visible = True
        Me.colCIKIS2.VisibleIndex = 8
        Me.colCIKIS2.Width = 115
        '
        'colCIKIS3
        '
        Me.colCIKIS3.Caption = "Çıkış Miktar 3"
        Me.colCIKIS3.DisplayFormat.FormatString = "n2"
        Me.colCIKIS3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS3.FieldName = "CIKIS3"
        Me.colCIKIS3.GroupFormat.FormatString = "n2"
        Me.colCIKIS3.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS3.Name = "colCIKIS3"
        Me.colCIKIS3.Visible = True
        Me.colCIKIS3.VisibleIndex = 11
        Me.colCIKIS3.Width = 115
        '
        'colCIKIS4
        '
        Me.colCIKIS4.Caption = "Çıkış Miktar 4"
        Me.colCIKIS4.DisplayFormat.FormatString = "n2"
        Me.colCIKIS4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS4.FieldName = "CIKIS4"
        Me.colCIKIS4.GroupFormat.FormatString = "n2"
        Me.colCIKIS4.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS4.Name = "colCIKIS4"
        Me.colCIKIS4.Visible = True
        Me.colCIKIS4.VisibleIndex = 14
        Me.colCIKIS4.Width = 115
        '
        'colCIKIS5
        '
        Me.colCIKIS5.Caption = "Çıkış Miktar 5"
        Me.colCIKIS5.DisplayFormat.FormatString = "n2"
        Me.colCIKIS5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS5.FieldName = "CIKIS5"
        Me.colCIKIS5.GroupFormat.FormatString = "n2"
        Me.colCIKIS5.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCIKIS5.Name = "colCIKIS5"
        Me.colCIKIS5.Visible = True
        Me.colCIKIS5.VisibleIndex = 17
        Me.colCIKIS5.Width = 115
        '
        'colBAKIYE
        '
        Me.colBAKIYE.Caption = "Parti Bakiyesi"
        Me.colBAKIYE.DisplayFormat.FormatString = "n2"
        Me.colBAKIYE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE.FieldName = "PARTIBAKIYE"
        Me.colBAKIYE.Name = "colBAKIYE"
        Me.colBAKIYE.Visible = True
        Me.colBAKIYE.VisibleIndex = 6
        '
        'colBAKIYE2
        '
        Me.colBAKIYE2.Caption = "Parti Bakiyesi 2"
        Me.colBAKIYE2.DisplayFormat.FormatString = "n2"
        Me.colBAKIYE2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE2.FieldName = "BAKIYE2"
        Me.colBAKIYE2.GroupFormat.FormatString = "n2"
        Me.colBAKIYE2.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE2.Name = "colBAKIYE2"
        Me.colBAKIYE2.Visible = True
        Me.colBAKIYE2.VisibleIndex = 9
        Me.colBAKIYE2.Width = 170
        '
        'colBAKIYE3
        '
        Me.colBAKIYE3.Caption = "Parti Bakiyesi 3"
        Me.colBAKIYE3.DisplayFormat.FormatString = "n2"
        Me.colBAKIYE3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE3.FieldName = "BAKIYE3"
        Me.colBAKIYE3.GroupFormat.FormatString = "n2"
        Me.colBAKIYE3.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE3.Name = "colBAKIYE3"
        Me.colBAKIYE3.Visible = True
        Me.colBAKIYE3.VisibleIndex = 12
        Me.colBAKIYE3.Width = 170
        '
        'colBAKIYE4
        '
        Me.colBAKIYE4.Caption = "Parti Bakiyesi 4"
        Me.colBAKIYE4.DisplayFormat.FormatString = "n2"
        Me.colBAKIYE4.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE4.FieldName = "BAKIYE4"
        Me.colBAKIYE4.GroupFormat.FormatString = "n2"
        Me.colBAKIYE4.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE4.Name = "colBAKIYE4"
        Me.colBAKIYE4.Visible = True
        Me.colBAKIYE4.VisibleIndex = 15
        Me.colBAKIYE4.Width = 170
        '
        'colBAKIYE5
        '
        Me.colBAKIYE5.Caption = "Parti Bakiyesi 5"
        Me.colBAKIYE5.DisplayFormat.FormatString = "n2"
        Me.colBAKIYE5.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE5.FieldName = "BAKIYE5"
        Me.colBAKIYE5.GroupFormat.FormatString = "n2"
        Me.colBAKIYE5.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBAKIYE5.Name = "colBAKIYE5"
        Me.colBAKIYE5.Visible = True
        Me.colBAKIYE5.VisibleIndex = 18
        Me.colBAKIYE5.Width = 170
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Depo Kodu"
        Me.GridColumn5.ColumnEdit = Me.secDepo
        Me.GridColumn5.FieldName = "STKHARANADEPO"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 19
        '
        'secDepo
        '
        Me.secDepo.AutoHeight = False
        Me.secDepo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.secDepo.Name = "secDepo"
        '
        'colPARTIACIKLAMA1
        '
        Me.colPARTIACIKLAMA1.Caption = "Açıklama 1"
        Me.colPARTIACIKLAMA1.FieldName = "PARTIACIKLAMA1"
        Me.colPARTIACIKLAMA1.Name = "colPARTIACIKLAMA1"
        Me.colPARTIACIKLAMA1.Visible = True
        Me.colPARTIACIKLAMA1.VisibleIndex = 20
        '
        'colPARTIACIKLAMA2
        '
        Me.colPARTIACIKLAMA2.Caption = "Açıklama 2"
        Me.colPARTIACIKLAMA2.FieldName = "PARTIACIKLAMA2"
        Me.colPARTIACIKLAMA2.Name = "colPARTIACIKLAMA2"
        Me.colPARTIACIKLAMA2.Visible = True
        Me.colPARTIACIKLAMA2.VisibleIndex = 21
        '
        'colPARTIACIKLAMA3
        '
        Me.colPARTIACIKLAMA3.Caption = "Açıklama 3"
        Me.colPARTIACIKLAMA3.FieldName = "PARTIACIKLAMA3"
        Me.colPARTIACIKLAMA3.Name = "colPARTIACIKLAMA3"
        Me.colPARTIACIKLAMA3.Visible = True
        Me.colPARTIACIKLAMA3.VisibleIndex = 22
        '
        'colPARTIACIKLAMA4
        '
        Me.colPARTIACIKLAMA4.Caption = "Açıklama 4"
        Me.colPARTIACIKLAMA4.FieldName = "PARTIACIKLAMA4"
        Me.colPARTIACIKLAMA4.Name = "colPARTIACIKLAMA4"
        Me.colPARTIACIKLAMA4.Visible = True
        Me.colPARTIACIKLAMA4.VisibleIndex = 23
        '
        'colPARTIACIKLAMA5
        '
        Me.colPARTIACIKLAMA5.Caption = "Açıklama 5"
        Me.colPARTIACIKLAMA5.FieldName = "PARTIACIKLAMA5"
        Me.colPARTIACIKLAMA5.Name = "colPARTIACIKLAMA5"
        Me.colPARTIACIKLAMA5.Visible = True
        Me.colPARTIACIKLAMA5.VisibleIndex = 24
        '
        'colPARTIOZKOD1
        '
        Me.colPARTIOZKOD1.Caption = "Özel Kod 1"
        Me.colPARTIOZKOD1.FieldName = "PARTIOZKOD1"
        Me.colPARTIOZKOD1.Name = "colPARTIOZKOD1"
        Me.colPARTIOZKOD1.Visible = True
        Me.colPARTIOZKOD1.VisibleIndex = 25
        '
        'colPARTIOZKOD2
        '
        Me.colPARTIOZKOD2.Caption = "Özel Kod 2"
        Me.colPARTIOZKOD2.FieldName = "PARTIOZKOD2"
        Me.colPARTIOZKOD2.Name = "colPARTIOZKOD2"
        Me.colPARTIOZKOD2.Visible = True
        Me.colPARTIOZKOD2.VisibleIndex = 26
        '
        'colPARTIOZKOD3
        '
        Me.colPARTIOZKOD3.Caption = "Özel Kod 3"
        Me.colPARTIOZKOD3.FieldName = "PARTIOZKOD3"
        Me.colPARTIOZKOD3.Name = "colPARTIOZKOD3"
        Me.colPARTIOZKOD3.Visible = True
        Me.colPARTIOZKOD3.VisibleIndex = 27
        '
        'colPARTIOZKOD4
        '
        Me.colPARTIOZKOD4.Caption = "Özel Kod 4"
        Me.colPARTIOZKOD4.FieldName = "PARTIOZKOD4"
        Me.colPARTIOZKOD4.Name = "colPARTIOZKOD4"
        Me.colPARTIOZKOD4.Visible = True
        Me.colPARTIOZKOD4.VisibleIndex = 28
        '
        'colPARTIOZKOD5
        '
        Me.colPARTIOZKOD5.Caption = "Özel Kod 5"
        Me.colPARTIOZKOD5.FieldName = "PARTIOZKOD5"
        Me.colPARTIOZKOD5.Name = "colPARTIOZKOD5"
        Me.colPARTIOZKOD5.Visible = True
        Me.colPARTIOZKOD5.VisibleIndex = 29
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Başlangıç Tarihi"
        Me.GridColumn6.DisplayFormat.FormatString = "d"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn6.FieldName = "PARTIBASTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 30
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Bitiş Tarihi"
        Me.GridColumn7.DisplayFormat.FormatString = "d"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn7.FieldName = "PARTIBITTAR"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 31
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridViewPartiBakiyeListesi
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.secDepo})
        Me.GridControl1.Size = New System.Drawing.Size(1192, 352)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPartiBakiyeListesi})
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.GridControl1)
        Me.GroupControl2.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.BeforeText
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl2.Location = New System.Drawing.Point(0, 87)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(1192, 376)
        Me.GroupControl2.TabIndex = 4
        Me.GroupControl2.Text = "Liste"
        '
        'txtAra
        '
        Me.txtAra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAra.Location = New System.Drawing.Point(0, 24)
        Me.txtAra.Name = "txtAra"
        Me.txtAra.Properties.AutoHeight = False
        Me.txtAra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.txtAra.Size = New System.Drawing.Size(1192, 30)
        Me.txtAra.TabIndex = 0
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtAra)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl1.Location = New System.Drawing.Point(0, 33)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1192, 54)
        Me.GroupControl1.TabIndex = 5
        Me.GroupControl1.Text = "Filtre"
        '
        'FrmListPartiBakiye
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 463)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListPartiBakiye.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListPartiBakiye"
        Me.Text = "Parti Bakiye Listesi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPartiBakiyeListesi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDepo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtAra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewPartiBakiyeListesi As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtAra As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGIRISMIK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGIRISMIK2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGIRISMIK3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGIRISMIK4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGIRISMIK5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCIKIS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCIKIS2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCIKIS3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCIKIS4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCIKIS5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBAKIYE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBAKIYE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBAKIYE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBAKIYE4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBAKIYE5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDepo As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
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
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
End Class
