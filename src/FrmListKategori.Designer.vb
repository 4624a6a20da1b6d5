<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmListKategori
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListKategori))
        Me.TreeListKategori = New DevExpress.XtraTreeList.TreeList()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn7 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn8 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn9 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn10 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn11 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn12 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn13 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn14 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn15 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn20 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTKGRPTEDARIKSURE = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTKGRPMINTEDMIKTAR = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn17 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.colSTKGRPSATINALMALIMIT = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn16 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.secAktifMi = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuGenislet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTumunuDaralt = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAnaKategoriEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAltKategoriEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKategoriSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.TreeListColumn18 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        CType(Me.TreeListKategori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secAktifMi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TreeListKategori
        '
        Me.TreeListKategori.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1, Me.TreeListColumn2, Me.TreeListColumn3, Me.TreeListColumn4, Me.TreeListColumn5, Me.TreeListColumn6, Me.TreeListColumn7, Me.TreeListColumn8, Me.TreeListColumn9, Me.TreeListColumn10, Me.TreeListColumn11, Me.TreeListColumn12, Me.TreeListColumn13, Me.TreeListColumn14, Me.TreeListColumn15, Me.TreeListColumn20, Me.TreeListColumn18, Me.colSTKGRPTEDARIKSURE, Me.colSTKGRPMINTEDMIKTAR, Me.TreeListColumn17, Me.colSTKGRPSATINALMALIMIT, Me.TreeListColumn16})
        Me.TreeListKategori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeListKategori.KeyFieldName = "STKGRPKOD"
        Me.TreeListKategori.Location = New System.Drawing.Point(0, 33)
        Me.TreeListKategori.Name = "TreeListKategori"
        Me.TreeListKategori.OptionsBehavior.PopulateServiceColumns = True
        Me.TreeListKategori.ParentFieldName = "STKGRPUSTKOD"
        Me.TreeListKategori.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secAktifMi})
        Me.TreeListKategori.Size = New System.Drawing.Size(1304, 552)
        Me.TreeListKategori.TabIndex = 0
        '
        'TreeListColumn1
        '
        Me.TreeListColumn1.Caption = "Grup Kodu"
        Me.TreeListColumn1.FieldName = "STKGRPKOD"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.Visible = True
        Me.TreeListColumn1.VisibleIndex = 0
        '
        'TreeListColumn2
        '
        Me.TreeListColumn2.Caption = "Grup Adı"
        Me.TreeListColumn2.FieldName = "STKGRPADI"
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.Visible = True
        Me.TreeListColumn2.VisibleIndex = 1
        '
        'TreeListColumn3
        '
        Me.TreeListColumn3.Caption = "Grup Adı 2"
        Me.TreeListColumn3.FieldName = "STKGRPADI2"
        Me.TreeListColumn3.Name = "TreeListColumn3"
        Me.TreeListColumn3.Visible = True
        Me.TreeListColumn3.VisibleIndex = 2
        '
        'TreeListColumn4
        '
        Me.TreeListColumn4.Caption = "Grup Adı 3"
        Me.TreeListColumn4.FieldName = "STKGRPADI3"
        Me.TreeListColumn4.Name = "TreeListColumn4"
        Me.TreeListColumn4.Visible = True
        Me.TreeListColumn4.VisibleIndex = 3
        '
        'TreeListColumn5
        '
        Me.TreeListColumn5.Caption = "Özel Kod 1"
        Me.TreeListColumn5.FieldName = "STKGRPOZKOD1"
        Me.TreeListColumn5.Name = "TreeListColumn5"
        Me.TreeListColumn5.Visible = True
        Me.TreeListColumn5.VisibleIndex = 4
        '
        'TreeListColumn6
        '
        Me.TreeListColumn6.Caption = "Özel Kod 2"
        Me.TreeListColumn6.FieldName = "STKGRPOZKOD2"
        Me.TreeListColumn6.Name = "TreeListColumn6"
        Me.TreeListColumn6.Visible = True
        Me.TreeListColumn6.VisibleIndex = 5
        '
        'TreeListColumn7
        '
        Me.TreeListColumn7.Caption = "Özel Kod 3"
        Me.TreeListColumn7.FieldName = "STKGRPOZKOD3"
        Me.TreeListColumn7.Name = "TreeListColumn7"
        Me.TreeListColumn7.Visible = True
        Me.TreeListColumn7.VisibleIndex = 6
        '
        'TreeListColumn8
        '
        Me.TreeListColumn8.Caption = "Özel Kod 4"
        Me.TreeListColumn8.FieldName = "STKGRPOZKOD4"
        Me.TreeListColumn8.Name = "TreeListColumn8"
        Me.TreeListColumn8.Visible = True
        Me.TreeListColumn8.VisibleIndex = 7
        '
        'TreeListColumn9
        '
        Me.TreeListColumn9.Caption = "Özel Kod 5"
        Me.TreeListColumn9.FieldName = "STKGRPOZKOD5"
        Me.TreeListColumn9.Name = "TreeListColumn9"
        Me.TreeListColumn9.Visible = True
        Me.TreeListColumn9.VisibleIndex = 8
        '
        'TreeListColumn10
        '
        Me.TreeListColumn10.Caption = "Açıklama 1"
        Me.TreeListColumn10.FieldName = "STKGRPACIK1"
        Me.TreeListColumn10.Name = "TreeListColumn10"
        Me.TreeListColumn10.Visible = True
        Me.TreeListColumn10.VisibleIndex = 9
        '
        'TreeListColumn11
        '
        Me.TreeListColumn11.Caption = "Açıklama 2"
        Me.TreeListColumn11.FieldName = "STKGRPACIK2"
        Me.TreeListColumn11.Name = "TreeListColumn11"
        Me.TreeListColumn11.Visible = True
        Me.TreeListColumn11.VisibleIndex = 10
        '
        'TreeListColumn12
        '
        Me.TreeListColumn12.Caption = "Açıklama 3"
        Me.TreeListColumn12.FieldName = "STKGRPACIK3"
        Me.TreeListColumn12.Name = "TreeListColumn12"
        Me.TreeListColumn12.Visible = True
        Me.TreeListColumn12.VisibleIndex = 11
        '
        'TreeListColumn13
        '
        Me.TreeListColumn13.Caption = "Açıklama 4"
        Me.TreeListColumn13.FieldName = "STKGRPACIK4"
        Me.TreeListColumn13.Name = "TreeListColumn13"
        Me.TreeListColumn13.Visible = True
        Me.TreeListColumn13.VisibleIndex = 12
        '
        'TreeListColumn14
        '
        Me.TreeListColumn14.Caption = "Açıklama 5"
        Me.TreeListColumn14.FieldName = "STKGRPACIK5"
        Me.TreeListColumn14.Name = "TreeListColumn14"
        Me.TreeListColumn14.Visible = True
        Me.TreeListColumn14.VisibleIndex = 13
        '
        'TreeListColumn15
        '
        Me.TreeListColumn15.Caption = "Üst Grup Kodu"
        Me.TreeListColumn15.FieldName = "STKGRPUSTKOD"
        Me.TreeListColumn15.Name = "TreeListColumn15"
        Me.TreeListColumn15.Visible = True
        Me.TreeListColumn15.VisibleIndex = 14
        '
        'TreeListColumn20
        '
        Me.TreeListColumn20.Caption = "Birim"
        Me.TreeListColumn20.FieldName = "STKGRPBIRIM"
        Me.TreeListColumn20.Name = "TreeListColumn20"
        Me.TreeListColumn20.Visible = True
        Me.TreeListColumn20.VisibleIndex = 15
        '
        'colSTKGRPTEDARIKSURE
        '
        Me.colSTKGRPTEDARIKSURE.Caption = "Tedarik Süresi(Gün)"
        Me.colSTKGRPTEDARIKSURE.FieldName = "STKGRPTEDARIKSURE"
        Me.colSTKGRPTEDARIKSURE.Name = "colSTKGRPTEDARIKSURE"
        Me.colSTKGRPTEDARIKSURE.Visible = True
        Me.colSTKGRPTEDARIKSURE.VisibleIndex = 16
        '
        'colSTKGRPMINTEDMIKTAR
        '
        Me.colSTKGRPMINTEDMIKTAR.Caption = "Minimum Tedarik Miktarı"
        Me.colSTKGRPMINTEDMIKTAR.FieldName = "STKGRPMINTEDMIKTAR"
        Me.colSTKGRPMINTEDMIKTAR.Name = "colSTKGRPMINTEDMIKTAR"
        Me.colSTKGRPMINTEDMIKTAR.Visible = True
        Me.colSTKGRPMINTEDMIKTAR.VisibleIndex = 17
        '
        'TreeListColumn17
        '
        Me.TreeListColumn17.Caption = "Kalite Kontrol"
        Me.TreeListColumn17.FieldName = "STKGRPKALKONT"
        Me.TreeListColumn17.Name = "TreeListColumn17"
        Me.TreeListColumn17.Visible = True
        Me.TreeListColumn17.VisibleIndex = 18
        '
        'colSTKGRPSATINALMALIMIT
        '
        Me.colSTKGRPSATINALMALIMIT.Caption = "Satınalma Limit"
        Me.colSTKGRPSATINALMALIMIT.FieldName = "STKGRPSATINALMALIMIT"
        Me.colSTKGRPSATINALMALIMIT.Name = "colSTKGRPSATINALMALIMIT"
        Me.colSTKGRPSATINALMALIMIT.Visible = True
        Me.colSTKGRPSATINALMALIMIT.VisibleIndex = 19
        '
        'TreeListColumn16
        '
        Me.TreeListColumn16.Caption = "Aktif Mi?"
        Me.TreeListColumn16.ColumnEdit = Me.secAktifMi
        Me.TreeListColumn16.FieldName = "STKGRPCALFLAG2"
        Me.TreeListColumn16.Name = "TreeListColumn16"
        Me.TreeListColumn16.Visible = True
        Me.TreeListColumn16.VisibleIndex = 20
        '
        'secAktifMi
        '
        Me.secAktifMi.AutoHeight = False
        Me.secAktifMi.Name = "secAktifMi"
        Me.secAktifMi.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.[False]
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnYenile, Me.btnKapat, Me.btnDisaVer, Me.btnAltKategoriEkle, Me.btnAnaKategoriEkle, Me.btnKategoriSil, Me.btnTumunuGenislet, Me.btnTumunuDaralt})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 9
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuGenislet, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTumunuDaralt, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAnaKategoriEkle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnAltKategoriEkle, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKategoriSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 1
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnTumunuGenislet
        '
        Me.btnTumunuGenislet.Caption = "Tümünü Genişlet"
        Me.btnTumunuGenislet.Id = 7
        Me.btnTumunuGenislet.ImageOptions.Image = CType(resources.GetObject("btnTumunuGenislet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuGenislet.Name = "btnTumunuGenislet"
        '
        'btnTumunuDaralt
        '
        Me.btnTumunuDaralt.Caption = "Tümünü Daralt"
        Me.btnTumunuDaralt.Id = 8
        Me.btnTumunuDaralt.ImageOptions.Image = CType(resources.GetObject("btnTumunuDaralt.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTumunuDaralt.Name = "btnTumunuDaralt"
        '
        'btnAnaKategoriEkle
        '
        Me.btnAnaKategoriEkle.Caption = "Ana Kategori Ekle"
        Me.btnAnaKategoriEkle.Id = 5
        Me.btnAnaKategoriEkle.ImageOptions.Image = CType(resources.GetObject("btnAnaKategoriEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAnaKategoriEkle.Name = "btnAnaKategoriEkle"
        '
        'btnAltKategoriEkle
        '
        Me.btnAltKategoriEkle.Caption = "Alt Kategori Ekle"
        Me.btnAltKategoriEkle.Id = 4
        Me.btnAltKategoriEkle.ImageOptions.Image = CType(resources.GetObject("btnAltKategoriEkle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAltKategoriEkle.Name = "btnAltKategoriEkle"
        '
        'btnKategoriSil
        '
        Me.btnKategoriSil.Caption = "Kategori Sil"
        Me.btnKategoriSil.Id = 6
        Me.btnKategoriSil.ImageOptions.Image = CType(resources.GetObject("btnKategoriSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKategoriSil.Name = "btnKategoriSil"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 2
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1304, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 585)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1304, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 552)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1304, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 552)
        '
        'TreeListColumn18
        '
        Me.TreeListColumn18.Caption = "Muhasebe Kodu"
        Me.TreeListColumn18.FieldName = "STKGRPMUHKOD"
        Me.TreeListColumn18.Name = "TreeListColumn18"
        Me.TreeListColumn18.Visible = True
        Me.TreeListColumn18.VisibleIndex = 21
        '
        'FrmListKategori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1304, 585)
        Me.Controls.Add(Me.TreeListKategori)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = CType(resources.GetObject("FrmListKategori.IconOptions.Image"), System.Drawing.Image)
        Me.Name = "FrmListKategori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kategori Tanım"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TreeListKategori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secAktifMi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TreeListKategori As DevExpress.XtraTreeList.TreeList
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn4 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn5 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn6 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn7 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn8 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn9 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn10 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn11 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn12 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn13 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn14 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn15 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn16 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents secAktifMi As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAltKategoriEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnaKategoriEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKategoriSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumunuGenislet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumunuDaralt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeListColumn20 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSTKGRPTEDARIKSURE As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSTKGRPMINTEDMIKTAR As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn17 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents colSTKGRPSATINALMALIMIT As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn18 As DevExpress.XtraTreeList.Columns.TreeListColumn
End Class
