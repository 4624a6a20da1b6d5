Partial Class FrmRprStkFiyat
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRprStkFiyat))
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabKriterler = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtAciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAciklama3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAciklama5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtAciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.lblAciklama4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAciklama1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAciklama2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.CheckedListBoxFiyTip = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkBakiyesizler = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBakiyeli = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalismayanKartlar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalisanKartlar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEksiBakiye = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.txtOzelKod21 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzKod21 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzKod23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzKod22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkCinsi2 = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod24 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod25 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzKod25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod24 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtStkKod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod22 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod23 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkCinsi = New DevExpress.XtraEditors.TextEdit()
        Me.lblOzKod11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzKod13 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzKod12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod15 = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzKod14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOzelKod14 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzKod15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStkKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod12 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod11 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtOzelKod13 = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabRapor = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDetay = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKOZKOD5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSTKACIK5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secPicture = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnFiyatTipiTumunuIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatisFiyatlariniIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlisFiyatlariniIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFiyatTipiTumunuKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnListe = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTemizle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnFisTipiTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFisTipiTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemCinsiTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemCinsiTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemTipiTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIslemTipiTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulTumIsaretle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnModulTumKaldir = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.tabKriterler.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.CheckedListBoxFiyTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.chkBakiyesizler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBakiyeli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalismayanKartlar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalisanKartlar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEksiBakiye.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtOzelKod21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkCinsi2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOzelKod13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRapor.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDetay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabKriterler
        Me.XtraTabControl1.Size = New System.Drawing.Size(937, 446)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabKriterler, Me.tabRapor})
        '
        'tabKriterler
        '
        Me.tabKriterler.Controls.Add(Me.GroupControl2)
        Me.tabKriterler.Controls.Add(Me.GroupControl5)
        Me.tabKriterler.Controls.Add(Me.GroupControl3)
        Me.tabKriterler.Controls.Add(Me.GroupControl4)
        Me.tabKriterler.Controls.Add(Me.GroupControl1)
        Me.tabKriterler.ImageOptions.Image = CType(resources.GetObject("tabKriterler.ImageOptions.Image"), System.Drawing.Image)
        Me.tabKriterler.Name = "tabKriterler"
        Me.tabKriterler.Size = New System.Drawing.Size(935, 420)
        Me.tabKriterler.Text = "Kriterler"
        '
        'GroupControl2
        '
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtAciklama1)
        Me.GroupControl2.Controls.Add(Me.lblAciklama3)
        Me.GroupControl2.Controls.Add(Me.txtAciklama2)
        Me.GroupControl2.Controls.Add(Me.txtAciklama3)
        Me.GroupControl2.Controls.Add(Me.lblAciklama5)
        Me.GroupControl2.Controls.Add(Me.txtAciklama4)
        Me.GroupControl2.Controls.Add(Me.txtAciklama5)
        Me.GroupControl2.Controls.Add(Me.lblAciklama4)
        Me.GroupControl2.Controls.Add(Me.lblAciklama1)
        Me.GroupControl2.Controls.Add(Me.lblAciklama2)
        Me.GroupControl2.Location = New System.Drawing.Point(11, 232)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(332, 158)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Açıklamalar"
        '
        'txtAciklama1
        '
        Me.txtAciklama1.EditValue = ""
        Me.txtAciklama1.EnterMoveNextControl = True
        Me.txtAciklama1.Location = New System.Drawing.Point(83, 26)
        Me.txtAciklama1.Name = "txtAciklama1"
        Me.txtAciklama1.Properties.AutoHeight = False
        Me.txtAciklama1.Properties.MaxLength = 80
        Me.txtAciklama1.Size = New System.Drawing.Size(238, 20)
        Me.txtAciklama1.TabIndex = 0
        Me.txtAciklama1.Tag = "1"
        '
        'lblAciklama3
        '
        Me.lblAciklama3.Location = New System.Drawing.Point(11, 81)
        Me.lblAciklama3.Name = "lblAciklama3"
        Me.lblAciklama3.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama3.TabIndex = 18
        Me.lblAciklama3.Text = "Açıklama 3"
        '
        'txtAciklama2
        '
        Me.txtAciklama2.EditValue = ""
        Me.txtAciklama2.EnterMoveNextControl = True
        Me.txtAciklama2.Location = New System.Drawing.Point(83, 52)
        Me.txtAciklama2.Name = "txtAciklama2"
        Me.txtAciklama2.Properties.AutoHeight = False
        Me.txtAciklama2.Properties.MaxLength = 80
        Me.txtAciklama2.Size = New System.Drawing.Size(238, 20)
        Me.txtAciklama2.TabIndex = 1
        Me.txtAciklama2.Tag = "2"
        '
        'txtAciklama3
        '
        Me.txtAciklama3.EditValue = ""
        Me.txtAciklama3.EnterMoveNextControl = True
        Me.txtAciklama3.Location = New System.Drawing.Point(83, 78)
        Me.txtAciklama3.Name = "txtAciklama3"
        Me.txtAciklama3.Properties.AutoHeight = False
        Me.txtAciklama3.Properties.MaxLength = 80
        Me.txtAciklama3.Size = New System.Drawing.Size(238, 20)
        Me.txtAciklama3.TabIndex = 2
        Me.txtAciklama3.Tag = "3"
        '
        'lblAciklama5
        '
        Me.lblAciklama5.Location = New System.Drawing.Point(11, 133)
        Me.lblAciklama5.Name = "lblAciklama5"
        Me.lblAciklama5.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama5.TabIndex = 18
        Me.lblAciklama5.Text = "Açıklama 5"
        '
        'txtAciklama4
        '
        Me.txtAciklama4.EditValue = ""
        Me.txtAciklama4.EnterMoveNextControl = True
        Me.txtAciklama4.Location = New System.Drawing.Point(83, 104)
        Me.txtAciklama4.Name = "txtAciklama4"
        Me.txtAciklama4.Properties.AutoHeight = False
        Me.txtAciklama4.Properties.MaxLength = 80
        Me.txtAciklama4.Size = New System.Drawing.Size(238, 20)
        Me.txtAciklama4.TabIndex = 3
        Me.txtAciklama4.Tag = "4"
        '
        'txtAciklama5
        '
        Me.txtAciklama5.EditValue = ""
        Me.txtAciklama5.EnterMoveNextControl = True
        Me.txtAciklama5.Location = New System.Drawing.Point(83, 130)
        Me.txtAciklama5.Name = "txtAciklama5"
        Me.txtAciklama5.Properties.AutoHeight = False
        Me.txtAciklama5.Properties.MaxLength = 80
        Me.txtAciklama5.Size = New System.Drawing.Size(238, 20)
        Me.txtAciklama5.TabIndex = 4
        Me.txtAciklama5.Tag = "5"
        '
        'lblAciklama4
        '
        Me.lblAciklama4.Location = New System.Drawing.Point(11, 107)
        Me.lblAciklama4.Name = "lblAciklama4"
        Me.lblAciklama4.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama4.TabIndex = 18
        Me.lblAciklama4.Text = "Açıklama 4"
        '
        'lblAciklama1
        '
        Me.lblAciklama1.Location = New System.Drawing.Point(11, 29)
        Me.lblAciklama1.Name = "lblAciklama1"
        Me.lblAciklama1.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama1.TabIndex = 17
        Me.lblAciklama1.Text = "Açıklama 1"
        '
        'lblAciklama2
        '
        Me.lblAciklama2.Location = New System.Drawing.Point(11, 55)
        Me.lblAciklama2.Name = "lblAciklama2"
        Me.lblAciklama2.Size = New System.Drawing.Size(50, 13)
        Me.lblAciklama2.TabIndex = 18
        Me.lblAciklama2.Text = "Açıklama 2"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.CheckedListBoxFiyTip)
        Me.GroupControl5.Location = New System.Drawing.Point(687, 13)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(233, 377)
        Me.GroupControl5.TabIndex = 4
        Me.GroupControl5.Text = "Fiyat Tipi"
        '
        'CheckedListBoxFiyTip
        '
        Me.CheckedListBoxFiyTip.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CheckedListBoxFiyTip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBoxFiyTip.Location = New System.Drawing.Point(2, 22)
        Me.CheckedListBoxFiyTip.MultiColumn = True
        Me.CheckedListBoxFiyTip.Name = "CheckedListBoxFiyTip"
        Me.BarManager1.SetPopupContextMenu(Me.CheckedListBoxFiyTip, Me.PopupMenu1)
        Me.CheckedListBoxFiyTip.Size = New System.Drawing.Size(229, 353)
        Me.CheckedListBoxFiyTip.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.chkBakiyesizler)
        Me.GroupControl3.Controls.Add(Me.chkBakiyeli)
        Me.GroupControl3.Controls.Add(Me.chkCalismayanKartlar)
        Me.GroupControl3.Controls.Add(Me.chkCalisanKartlar)
        Me.GroupControl3.Controls.Add(Me.chkEksiBakiye)
        Me.GroupControl3.Location = New System.Drawing.Point(349, 232)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(332, 158)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Detay"
        '
        'chkBakiyesizler
        '
        Me.chkBakiyesizler.EditValue = True
        Me.chkBakiyesizler.EnterMoveNextControl = True
        Me.chkBakiyesizler.Location = New System.Drawing.Point(165, 84)
        Me.chkBakiyesizler.Name = "chkBakiyesizler"
        Me.chkBakiyesizler.Properties.Caption = "Bakiyesizler"
        Me.chkBakiyesizler.Size = New System.Drawing.Size(130, 20)
        Me.chkBakiyesizler.TabIndex = 4
        '
        'chkBakiyeli
        '
        Me.chkBakiyeli.EditValue = True
        Me.chkBakiyeli.EnterMoveNextControl = True
        Me.chkBakiyeli.Location = New System.Drawing.Point(165, 58)
        Me.chkBakiyeli.Name = "chkBakiyeli"
        Me.chkBakiyeli.Properties.Caption = "Bakiyeli"
        Me.chkBakiyeli.Size = New System.Drawing.Size(130, 20)
        Me.chkBakiyeli.TabIndex = 3
        '
        'chkCalismayanKartlar
        '
        Me.chkCalismayanKartlar.EditValue = True
        Me.chkCalismayanKartlar.EnterMoveNextControl = True
        Me.chkCalismayanKartlar.Location = New System.Drawing.Point(11, 58)
        Me.chkCalismayanKartlar.Name = "chkCalismayanKartlar"
        Me.chkCalismayanKartlar.Properties.Caption = "Çalışmayan Kartlar"
        Me.chkCalismayanKartlar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkCalismayanKartlar.Size = New System.Drawing.Size(130, 20)
        Me.chkCalismayanKartlar.TabIndex = 1
        '
        'chkCalisanKartlar
        '
        Me.chkCalisanKartlar.EditValue = True
        Me.chkCalisanKartlar.EnterMoveNextControl = True
        Me.chkCalisanKartlar.Location = New System.Drawing.Point(11, 32)
        Me.chkCalisanKartlar.Name = "chkCalisanKartlar"
        Me.chkCalisanKartlar.Properties.Caption = "Çalışan Kartlar"
        Me.chkCalisanKartlar.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkCalisanKartlar.Size = New System.Drawing.Size(130, 20)
        Me.chkCalisanKartlar.TabIndex = 0
        '
        'chkEksiBakiye
        '
        Me.chkEksiBakiye.EditValue = True
        Me.chkEksiBakiye.EnterMoveNextControl = True
        Me.chkEksiBakiye.Location = New System.Drawing.Point(165, 32)
        Me.chkEksiBakiye.Name = "chkEksiBakiye"
        Me.chkEksiBakiye.Properties.Caption = "Eksi Bakiye"
        Me.chkEksiBakiye.Size = New System.Drawing.Size(130, 20)
        Me.chkEksiBakiye.TabIndex = 2
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod21)
        Me.GroupControl4.Controls.Add(Me.lblOzKod21)
        Me.GroupControl4.Controls.Add(Me.lblOzKod23)
        Me.GroupControl4.Controls.Add(Me.LabelControl4)
        Me.GroupControl4.Controls.Add(Me.lblOzKod22)
        Me.GroupControl4.Controls.Add(Me.txtStkCinsi2)
        Me.GroupControl4.Controls.Add(Me.lblOzKod24)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod25)
        Me.GroupControl4.Controls.Add(Me.lblOzKod25)
        Me.GroupControl4.Controls.Add(Me.LabelControl13)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod24)
        Me.GroupControl4.Controls.Add(Me.txtStkKod2)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod22)
        Me.GroupControl4.Controls.Add(Me.txtOzelKod23)
        Me.GroupControl4.Location = New System.Drawing.Point(349, 13)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(332, 213)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "2. Kriterler"
        '
        'txtOzelKod21
        '
        Me.txtOzelKod21.EditValue = ""
        Me.txtOzelKod21.EnterMoveNextControl = True
        Me.txtOzelKod21.Location = New System.Drawing.Point(85, 79)
        Me.txtOzelKod21.Name = "txtOzelKod21"
        Me.txtOzelKod21.Properties.AutoHeight = False
        Me.txtOzelKod21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod21.Properties.MaxLength = 40
        Me.txtOzelKod21.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod21.TabIndex = 2
        Me.txtOzelKod21.Tag = "1"
        '
        'lblOzKod21
        '
        Me.lblOzKod21.Location = New System.Drawing.Point(13, 82)
        Me.lblOzKod21.Name = "lblOzKod21"
        Me.lblOzKod21.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod21.TabIndex = 7
        Me.lblOzKod21.Text = "Özel Kod 1"
        '
        'lblOzKod23
        '
        Me.lblOzKod23.Location = New System.Drawing.Point(13, 134)
        Me.lblOzKod23.Name = "lblOzKod23"
        Me.lblOzKod23.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod23.TabIndex = 8
        Me.lblOzKod23.Text = "Özel Kod 3"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 29)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Stok Kodu"
        '
        'lblOzKod22
        '
        Me.lblOzKod22.Location = New System.Drawing.Point(13, 108)
        Me.lblOzKod22.Name = "lblOzKod22"
        Me.lblOzKod22.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod22.TabIndex = 9
        Me.lblOzKod22.Text = "Özel Kod 2"
        '
        'txtStkCinsi2
        '
        Me.txtStkCinsi2.EnterMoveNextControl = True
        Me.txtStkCinsi2.Location = New System.Drawing.Point(85, 53)
        Me.txtStkCinsi2.Name = "txtStkCinsi2"
        Me.txtStkCinsi2.Size = New System.Drawing.Size(236, 22)
        Me.txtStkCinsi2.TabIndex = 1
        '
        'lblOzKod24
        '
        Me.lblOzKod24.Location = New System.Drawing.Point(13, 160)
        Me.lblOzKod24.Name = "lblOzKod24"
        Me.lblOzKod24.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod24.TabIndex = 10
        Me.lblOzKod24.Text = "Özel Kod 4"
        '
        'txtOzelKod25
        '
        Me.txtOzelKod25.EditValue = ""
        Me.txtOzelKod25.EnterMoveNextControl = True
        Me.txtOzelKod25.Location = New System.Drawing.Point(85, 183)
        Me.txtOzelKod25.Name = "txtOzelKod25"
        Me.txtOzelKod25.Properties.AutoHeight = False
        Me.txtOzelKod25.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod25.Properties.MaxLength = 40
        Me.txtOzelKod25.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod25.TabIndex = 6
        Me.txtOzelKod25.Tag = "5"
        '
        'lblOzKod25
        '
        Me.lblOzKod25.Location = New System.Drawing.Point(13, 186)
        Me.lblOzKod25.Name = "lblOzKod25"
        Me.lblOzKod25.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod25.TabIndex = 11
        Me.lblOzKod25.Text = "Özel Kod 5"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl13.TabIndex = 5
        Me.LabelControl13.Text = "Stok Cinsi"
        '
        'txtOzelKod24
        '
        Me.txtOzelKod24.EditValue = ""
        Me.txtOzelKod24.EnterMoveNextControl = True
        Me.txtOzelKod24.Location = New System.Drawing.Point(85, 157)
        Me.txtOzelKod24.Name = "txtOzelKod24"
        Me.txtOzelKod24.Properties.AutoHeight = False
        Me.txtOzelKod24.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod24.Properties.MaxLength = 40
        Me.txtOzelKod24.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod24.TabIndex = 5
        Me.txtOzelKod24.Tag = "4"
        '
        'txtStkKod2
        '
        Me.txtStkKod2.EditValue = ""
        Me.txtStkKod2.EnterMoveNextControl = True
        Me.txtStkKod2.Location = New System.Drawing.Point(85, 26)
        Me.txtStkKod2.Name = "txtStkKod2"
        Me.txtStkKod2.Properties.AutoHeight = False
        EditorButtonImageOptions8.Image = CType(resources.GetObject("EditorButtonImageOptions4.Image"), System.Drawing.Image)
        Me.txtStkKod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtStkKod2.Properties.MaxLength = 40
        Me.txtStkKod2.Size = New System.Drawing.Size(166, 20)
        Me.txtStkKod2.TabIndex = 0
        Me.txtStkKod2.Tag = "2"
        '
        'txtOzelKod22
        '
        Me.txtOzelKod22.EditValue = ""
        Me.txtOzelKod22.EnterMoveNextControl = True
        Me.txtOzelKod22.Location = New System.Drawing.Point(85, 105)
        Me.txtOzelKod22.Name = "txtOzelKod22"
        Me.txtOzelKod22.Properties.AutoHeight = False
        Me.txtOzelKod22.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod22.Properties.MaxLength = 40
        Me.txtOzelKod22.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod22.TabIndex = 3
        Me.txtOzelKod22.Tag = "2"
        '
        'txtOzelKod23
        '
        Me.txtOzelKod23.EditValue = ""
        Me.txtOzelKod23.EnterMoveNextControl = True
        Me.txtOzelKod23.Location = New System.Drawing.Point(85, 131)
        Me.txtOzelKod23.Name = "txtOzelKod23"
        Me.txtOzelKod23.Properties.AutoHeight = False
        Me.txtOzelKod23.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod23.Properties.MaxLength = 40
        Me.txtOzelKod23.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod23.TabIndex = 4
        Me.txtOzelKod23.Tag = "3"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.txtStkCinsi)
        Me.GroupControl1.Controls.Add(Me.lblOzKod11)
        Me.GroupControl1.Controls.Add(Me.lblOzKod13)
        Me.GroupControl1.Controls.Add(Me.lblOzKod12)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod15)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.lblOzKod14)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod14)
        Me.GroupControl1.Controls.Add(Me.lblOzKod15)
        Me.GroupControl1.Controls.Add(Me.txtStkKod)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod12)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod11)
        Me.GroupControl1.Controls.Add(Me.txtOzelKod13)
        Me.GroupControl1.Location = New System.Drawing.Point(11, 13)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(332, 213)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "1. Kriterler"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 29)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Stok Kodu"
        '
        'txtStkCinsi
        '
        Me.txtStkCinsi.EnterMoveNextControl = True
        Me.txtStkCinsi.Location = New System.Drawing.Point(85, 53)
        Me.txtStkCinsi.Name = "txtStkCinsi"
        Me.txtStkCinsi.Size = New System.Drawing.Size(236, 22)
        Me.txtStkCinsi.TabIndex = 1
        '
        'lblOzKod11
        '
        Me.lblOzKod11.Location = New System.Drawing.Point(13, 82)
        Me.lblOzKod11.Name = "lblOzKod11"
        Me.lblOzKod11.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod11.TabIndex = 6
        Me.lblOzKod11.Text = "Özel Kod 1"
        '
        'lblOzKod13
        '
        Me.lblOzKod13.Location = New System.Drawing.Point(13, 134)
        Me.lblOzKod13.Name = "lblOzKod13"
        Me.lblOzKod13.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod13.TabIndex = 6
        Me.lblOzKod13.Text = "Özel Kod 3"
        '
        'lblOzKod12
        '
        Me.lblOzKod12.Location = New System.Drawing.Point(13, 108)
        Me.lblOzKod12.Name = "lblOzKod12"
        Me.lblOzKod12.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod12.TabIndex = 6
        Me.lblOzKod12.Text = "Özel Kod 2"
        '
        'txtOzelKod15
        '
        Me.txtOzelKod15.EditValue = ""
        Me.txtOzelKod15.EnterMoveNextControl = True
        Me.txtOzelKod15.Location = New System.Drawing.Point(85, 183)
        Me.txtOzelKod15.Name = "txtOzelKod15"
        Me.txtOzelKod15.Properties.AutoHeight = False
        Me.txtOzelKod15.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod15.Properties.MaxLength = 40
        Me.txtOzelKod15.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod15.TabIndex = 6
        Me.txtOzelKod15.Tag = "5"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 56)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "Stok Cinsi"
        '
        'lblOzKod14
        '
        Me.lblOzKod14.Location = New System.Drawing.Point(13, 160)
        Me.lblOzKod14.Name = "lblOzKod14"
        Me.lblOzKod14.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod14.TabIndex = 6
        Me.lblOzKod14.Text = "Özel Kod 4"
        '
        'txtOzelKod14
        '
        Me.txtOzelKod14.EditValue = ""
        Me.txtOzelKod14.EnterMoveNextControl = True
        Me.txtOzelKod14.Location = New System.Drawing.Point(85, 157)
        Me.txtOzelKod14.Name = "txtOzelKod14"
        Me.txtOzelKod14.Properties.AutoHeight = False
        Me.txtOzelKod14.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod14.Properties.MaxLength = 40
        Me.txtOzelKod14.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod14.TabIndex = 5
        Me.txtOzelKod14.Tag = "4"
        '
        'lblOzKod15
        '
        Me.lblOzKod15.Location = New System.Drawing.Point(13, 186)
        Me.lblOzKod15.Name = "lblOzKod15"
        Me.lblOzKod15.Size = New System.Drawing.Size(51, 13)
        Me.lblOzKod15.TabIndex = 6
        Me.lblOzKod15.Text = "Özel Kod 5"
        '
        'txtStkKod
        '
        Me.txtStkKod.EditValue = ""
        Me.txtStkKod.EnterMoveNextControl = True
        Me.txtStkKod.Location = New System.Drawing.Point(85, 26)
        Me.txtStkKod.Name = "txtStkKod"
        Me.txtStkKod.Properties.AutoHeight = False
        EditorButtonImageOptions13.Image = CType(resources.GetObject("EditorButtonImageOptions9.Image"), System.Drawing.Image)
        Me.txtStkKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtStkKod.Properties.MaxLength = 40
        Me.txtStkKod.Size = New System.Drawing.Size(166, 20)
        Me.txtStkKod.TabIndex = 0
        Me.txtStkKod.Tag = "1"
        '
        'txtOzelKod12
        '
        Me.txtOzelKod12.EditValue = ""
        Me.txtOzelKod12.EnterMoveNextControl = True
        Me.txtOzelKod12.Location = New System.Drawing.Point(85, 105)
        Me.txtOzelKod12.Name = "txtOzelKod12"
        Me.txtOzelKod12.Properties.AutoHeight = False
        Me.txtOzelKod12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod12.Properties.MaxLength = 40
        Me.txtOzelKod12.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod12.TabIndex = 3
        Me.txtOzelKod12.Tag = "2"
        '
        'txtOzelKod11
        '
        Me.txtOzelKod11.EditValue = ""
        Me.txtOzelKod11.EnterMoveNextControl = True
        Me.txtOzelKod11.Location = New System.Drawing.Point(85, 79)
        Me.txtOzelKod11.Name = "txtOzelKod11"
        Me.txtOzelKod11.Properties.AutoHeight = False
        Me.txtOzelKod11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod11.Properties.MaxLength = 40
        Me.txtOzelKod11.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod11.TabIndex = 2
        Me.txtOzelKod11.Tag = "1"
        '
        'txtOzelKod13
        '
        Me.txtOzelKod13.EditValue = ""
        Me.txtOzelKod13.EnterMoveNextControl = True
        Me.txtOzelKod13.Location = New System.Drawing.Point(85, 131)
        Me.txtOzelKod13.Name = "txtOzelKod13"
        Me.txtOzelKod13.Properties.AutoHeight = False
        Me.txtOzelKod13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtOzelKod13.Properties.MaxLength = 40
        Me.txtOzelKod13.Size = New System.Drawing.Size(236, 20)
        Me.txtOzelKod13.TabIndex = 4
        Me.txtOzelKod13.Tag = "3"
        '
        'tabRapor
        '
        Me.tabRapor.Controls.Add(Me.GridControl1)
        Me.tabRapor.ImageOptions.Image = CType(resources.GetObject("tabRapor.ImageOptions.Image"), System.Drawing.Image)
        Me.tabRapor.Name = "tabRapor"
        Me.tabRapor.Size = New System.Drawing.Size(935, 420)
        Me.tabRapor.Text = "Rapor"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridViewDetay
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secPicture})
        Me.GridControl1.Size = New System.Drawing.Size(935, 420)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDetay})
        '
        'GridViewDetay
        '
        Me.GridViewDetay.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn9, Me.GridColumn8, Me.colSTKOZKOD1, Me.colSTKOZKOD2, Me.colSTKOZKOD3, Me.colSTKOZKOD4, Me.colSTKOZKOD5, Me.colSTKACIK1, Me.colSTKACIK2, Me.colSTKACIK3, Me.colSTKACIK4, Me.colSTKACIK5, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn10, Me.GridColumn11})
        Me.GridViewDetay.GridControl = Me.GridControl1
        Me.GridViewDetay.Name = "GridViewDetay"
        Me.GridViewDetay.OptionsView.ColumnAutoWidth = False
        Me.GridViewDetay.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Stok Kodu"
        Me.GridColumn1.FieldName = "STKKOD"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "STKKOD", "{0} Adet")})
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Stok Cinsi"
        Me.GridColumn2.FieldName = "STKCINSI"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Stok Cinsi 2"
        Me.GridColumn9.FieldName = "STKCINSI2"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Stok Cinsi 3"
        Me.GridColumn8.FieldName = "STKCINSI3"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'colSTKOZKOD1
        '
        Me.colSTKOZKOD1.Caption = "Stok Özel Kod 1"
        Me.colSTKOZKOD1.FieldName = "STKOZKOD1"
        Me.colSTKOZKOD1.Name = "colSTKOZKOD1"
        Me.colSTKOZKOD1.Visible = True
        Me.colSTKOZKOD1.VisibleIndex = 2
        '
        'colSTKOZKOD2
        '
        Me.colSTKOZKOD2.Caption = "Stok Özel Kod 2"
        Me.colSTKOZKOD2.FieldName = "STKOZKOD2"
        Me.colSTKOZKOD2.Name = "colSTKOZKOD2"
        Me.colSTKOZKOD2.Visible = True
        Me.colSTKOZKOD2.VisibleIndex = 3
        '
        'colSTKOZKOD3
        '
        Me.colSTKOZKOD3.Caption = "Stok Özel Kod 3"
        Me.colSTKOZKOD3.FieldName = "STKOZKOD3"
        Me.colSTKOZKOD3.Name = "colSTKOZKOD3"
        Me.colSTKOZKOD3.Visible = True
        Me.colSTKOZKOD3.VisibleIndex = 4
        '
        'colSTKOZKOD4
        '
        Me.colSTKOZKOD4.Caption = "Stok Özel Kod 4"
        Me.colSTKOZKOD4.FieldName = "STKOZKOD4"
        Me.colSTKOZKOD4.Name = "colSTKOZKOD4"
        Me.colSTKOZKOD4.Visible = True
        Me.colSTKOZKOD4.VisibleIndex = 5
        '
        'colSTKOZKOD5
        '
        Me.colSTKOZKOD5.Caption = "Stok Özel Kod 5"
        Me.colSTKOZKOD5.FieldName = "STKOZKOD5"
        Me.colSTKOZKOD5.Name = "colSTKOZKOD5"
        Me.colSTKOZKOD5.Visible = True
        Me.colSTKOZKOD5.VisibleIndex = 6
        '
        'colSTKACIK1
        '
        Me.colSTKACIK1.Caption = "Açıklama 1"
        Me.colSTKACIK1.FieldName = "STKACIK1"
        Me.colSTKACIK1.Name = "colSTKACIK1"
        Me.colSTKACIK1.Visible = True
        Me.colSTKACIK1.VisibleIndex = 7
        '
        'colSTKACIK2
        '
        Me.colSTKACIK2.Caption = "Açıklama 2"
        Me.colSTKACIK2.FieldName = "STKACIK2"
        Me.colSTKACIK2.Name = "colSTKACIK2"
        Me.colSTKACIK2.Visible = True
        Me.colSTKACIK2.VisibleIndex = 8
        '
        'colSTKACIK3
        '
        Me.colSTKACIK3.Caption = "Açıklama 3"
        Me.colSTKACIK3.FieldName = "STKACIK3"
        Me.colSTKACIK3.Name = "colSTKACIK3"
        Me.colSTKACIK3.Visible = True
        Me.colSTKACIK3.VisibleIndex = 9
        '
        'colSTKACIK4
        '
        Me.colSTKACIK4.Caption = "Açıklama 4"
        Me.colSTKACIK4.FieldName = "STKACIK4"
        Me.colSTKACIK4.Name = "colSTKACIK4"
        Me.colSTKACIK4.Visible = True
        Me.colSTKACIK4.VisibleIndex = 10
        '
        'colSTKACIK5
        '
        Me.colSTKACIK5.Caption = "Açıklama 5"
        Me.colSTKACIK5.FieldName = "STKACIK5"
        Me.colSTKACIK5.Name = "colSTKACIK5"
        Me.colSTKACIK5.Visible = True
        Me.colSTKACIK5.VisibleIndex = 11
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Reyon Kodu"
        Me.GridColumn3.FieldName = "STKREYKODU"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Raf Kodu"
        Me.GridColumn4.FieldName = "STKRAFKODU"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GTIP Kodu"
        Me.GridColumn5.FieldName = "STKDISGTIPKOD"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Grup Kodu"
        Me.GridColumn6.FieldName = "STKGRUPKOD"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Sinyal Seviyesi"
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "STKKRITIKSEVIYE"
        Me.GridColumn7.GroupFormat.FormatString = "n2"
        Me.GridColumn7.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 12
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Optimal Seviye"
        Me.GridColumn10.DisplayFormat.FormatString = "n2"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.FieldName = "STKOPTIMALSEVIYE"
        Me.GridColumn10.GroupFormat.FormatString = "n2"
        Me.GridColumn10.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 13
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Bakiye"
        Me.GridColumn11.DisplayFormat.FormatString = "n2"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "STKBAKIYE"
        Me.GridColumn11.GroupFormat.FormatString = "n2"
        Me.GridColumn11.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 14
        '
        'secPicture
        '
        Me.secPicture.Name = "secPicture"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnListe, Me.btnTemizle, Me.btnKapat, Me.btnDisaVer, Me.btnYazdir, Me.btnFisTipiTumIsaretle, Me.btnFisTipiTumKaldir, Me.BarButtonItem1, Me.BarButtonItem2, Me.btnIslemCinsiTumIsaretle, Me.btnIslemCinsiTumKaldir, Me.btnIslemTipiTumIsaretle, Me.btnIslemTipiTumKaldir, Me.btnModulTumIsaretle, Me.btnModulTumKaldir, Me.btnFiyatTipiTumunuIsaretle, Me.btnFiyatTipiTumunuKaldir, Me.btnSatisFiyatlariniIsaretle, Me.btnAlisFiyatlariniIsaretle})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 19
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFiyatTipiTumunuIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatisFiyatlariniIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAlisFiyatlariniIsaretle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFiyatTipiTumunuKaldir)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'btnFiyatTipiTumunuIsaretle
        '
        Me.btnFiyatTipiTumunuIsaretle.Caption = "Tümünü İşaretle"
        Me.btnFiyatTipiTumunuIsaretle.Id = 15
        Me.btnFiyatTipiTumunuIsaretle.ImageOptions.Image = CType(resources.GetObject("btnFiyatTipiTumunuIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFiyatTipiTumunuIsaretle.Name = "btnFiyatTipiTumunuIsaretle"
        Me.btnFiyatTipiTumunuIsaretle.Tag = "FiyatTipiTumunuIsaretle"
        '
        'btnSatisFiyatlariniIsaretle
        '
        Me.btnSatisFiyatlariniIsaretle.Caption = "Satış Fiyatlarını İşaretle"
        Me.btnSatisFiyatlariniIsaretle.Id = 17
        Me.btnSatisFiyatlariniIsaretle.ImageOptions.Image = CType(resources.GetObject("btnSatisFiyatlariniIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSatisFiyatlariniIsaretle.Name = "btnSatisFiyatlariniIsaretle"
        Me.btnSatisFiyatlariniIsaretle.Tag = "SatisFiyatlariniIsaretle"
        '
        'btnAlisFiyatlariniIsaretle
        '
        Me.btnAlisFiyatlariniIsaretle.Caption = "Alış Fiyatlarını İşaretle"
        Me.btnAlisFiyatlariniIsaretle.Id = 18
        Me.btnAlisFiyatlariniIsaretle.ImageOptions.Image = CType(resources.GetObject("btnAlisFiyatlariniIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnAlisFiyatlariniIsaretle.Name = "btnAlisFiyatlariniIsaretle"
        Me.btnAlisFiyatlariniIsaretle.Tag = "AlisFiyatlariniIsaretle"
        '
        'btnFiyatTipiTumunuKaldir
        '
        Me.btnFiyatTipiTumunuKaldir.Caption = "Tümünü Kaldır"
        Me.btnFiyatTipiTumunuKaldir.Id = 16
        Me.btnFiyatTipiTumunuKaldir.ImageOptions.Image = My.Resources.Resources.close_16x16
        Me.btnFiyatTipiTumunuKaldir.ImageOptions.LargeImage = My.Resources.Resources.close_32x32
        Me.btnFiyatTipiTumunuKaldir.Name = "btnFiyatTipiTumunuKaldir"
        Me.btnFiyatTipiTumunuKaldir.Tag = "FiyatTipiTumunuKaldir"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnListe, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTemizle, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnListe
        '
        Me.btnListe.Caption = "Listele"
        Me.btnListe.Id = 0
        Me.btnListe.ImageOptions.Image = CType(resources.GetObject("btnListe.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListe.ImageOptions.LargeImage = CType(resources.GetObject("btnListe.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnListe.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnListe.Name = "btnListe"
        '
        'btnTemizle
        '
        Me.btnTemizle.Caption = "Temizle"
        Me.btnTemizle.Id = 1
        Me.btnTemizle.ImageOptions.Image = CType(resources.GetObject("btnTemizle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTemizle.ImageOptions.LargeImage = CType(resources.GetObject("btnTemizle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTemizle.Name = "btnTemizle"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 3
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 4
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnYazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 2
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
        Me.barDockControlTop.Size = New System.Drawing.Size(937, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 479)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(937, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 446)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(937, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 446)
        '
        'btnFisTipiTumIsaretle
        '
        Me.btnFisTipiTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnFisTipiTumIsaretle.Id = 5
        Me.btnFisTipiTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnFisTipiTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisTipiTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnFisTipiTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisTipiTumIsaretle.Name = "btnFisTipiTumIsaretle"
        Me.btnFisTipiTumIsaretle.Tag = "FisTipiIsaretle"
        '
        'btnFisTipiTumKaldir
        '
        Me.btnFisTipiTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnFisTipiTumKaldir.Id = 6
        Me.btnFisTipiTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnFisTipiTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFisTipiTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnFisTipiTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFisTipiTumKaldir.Name = "btnFisTipiTumKaldir"
        Me.btnFisTipiTumKaldir.Tag = "FisTipiKaldir"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Id = 7
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 8
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'btnIslemCinsiTumIsaretle
        '
        Me.btnIslemCinsiTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnIslemCinsiTumIsaretle.Id = 9
        Me.btnIslemCinsiTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnIslemCinsiTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemCinsiTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemCinsiTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemCinsiTumIsaretle.Name = "btnIslemCinsiTumIsaretle"
        Me.btnIslemCinsiTumIsaretle.Tag = "islemtipikaldir"
        '
        'btnIslemCinsiTumKaldir
        '
        Me.btnIslemCinsiTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnIslemCinsiTumKaldir.Id = 10
        Me.btnIslemCinsiTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnIslemCinsiTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemCinsiTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemCinsiTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemCinsiTumKaldir.Name = "btnIslemCinsiTumKaldir"
        '
        'btnIslemTipiTumIsaretle
        '
        Me.btnIslemTipiTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnIslemTipiTumIsaretle.Id = 11
        Me.btnIslemTipiTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnIslemTipiTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemTipiTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemTipiTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemTipiTumIsaretle.Name = "btnIslemTipiTumIsaretle"
        Me.btnIslemTipiTumIsaretle.Tag = "IslemCinsiIsaretle"
        '
        'btnIslemTipiTumKaldir
        '
        Me.btnIslemTipiTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnIslemTipiTumKaldir.Id = 12
        Me.btnIslemTipiTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnIslemTipiTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIslemTipiTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnIslemTipiTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIslemTipiTumKaldir.Name = "btnIslemTipiTumKaldir"
        Me.btnIslemTipiTumKaldir.Tag = "IslemCinsiKaldir"
        '
        'btnModulTumIsaretle
        '
        Me.btnModulTumIsaretle.Caption = "Tümünü İşaretle"
        Me.btnModulTumIsaretle.Id = 13
        Me.btnModulTumIsaretle.ImageOptions.Image = CType(resources.GetObject("btnModulTumIsaretle.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModulTumIsaretle.ImageOptions.LargeImage = CType(resources.GetObject("btnModulTumIsaretle.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModulTumIsaretle.Name = "btnModulTumIsaretle"
        Me.btnModulTumIsaretle.Tag = "ModulIsaretle"
        '
        'btnModulTumKaldir
        '
        Me.btnModulTumKaldir.Caption = "Tümünü Kaldır"
        Me.btnModulTumKaldir.Id = 14
        Me.btnModulTumKaldir.ImageOptions.Image = CType(resources.GetObject("btnModulTumKaldir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnModulTumKaldir.ImageOptions.LargeImage = CType(resources.GetObject("btnModulTumKaldir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnModulTumKaldir.Name = "btnModulTumKaldir"
        Me.btnModulTumKaldir.Tag = "ModulKaldir"
        '
        'FrmRprStkFiyat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 479)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = My.Resources.Resources.boreport2_16x16
        Me.Name = "FrmRprStkFiyat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Fiyat Listesi"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabKriterler.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtAciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.CheckedListBoxFiyTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.chkBakiyesizler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBakiyeli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalismayanKartlar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalisanKartlar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEksiBakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtOzelKod21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkCinsi2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtStkCinsi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOzelKod13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRapor.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDetay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
