Partial Class FrmPartiKarti
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPartiKarti))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.txtdurum = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkartkodu = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtmodul = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcalflag = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtpartibitis = New DevExpress.XtraEditors.DateEdit()
        Me.txtpartibaslama = New DevExpress.XtraEditors.DateEdit()
        Me.txtpartiaciklama = New DevExpress.XtraEditors.TextEdit()
        Me.lbl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPartiKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtagirlik = New DevExpress.XtraEditors.TextEdit()
        Me.txthacim = New DevExpress.XtraEditors.TextEdit()
        Me.txtyukseklik = New DevExpress.XtraEditors.TextEdit()
        Me.txtboy = New DevExpress.XtraEditors.TextEdit()
        Me.txten = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtozkod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblozkod4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblozkod5 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnKaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPartiListesi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetayBilgi = New DevExpress.XtraBars.BarSubItem()
        Me.btnKayitBilgi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIlk = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOnceki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSonraki = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.btnSon = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.lblaciklama5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblaciklama4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblaciklama3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblaciklama2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblaciklama1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaciklama5 = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkartkodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmodul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcalflag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpartibitis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpartibitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpartibaslama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpartibaslama.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpartiaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartiKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtagirlik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthacim.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyukseklik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtboy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txten.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.txtdurum)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.txtkartkodu)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtmodul)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtcalflag)
        Me.GroupControl2.Controls.Add(Me.LabelControl21)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.txtpartibitis)
        Me.GroupControl2.Controls.Add(Me.txtpartibaslama)
        Me.GroupControl2.Controls.Add(Me.txtpartiaciklama)
        Me.GroupControl2.Controls.Add(Me.lbl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtPartiKod)
        Me.GroupControl2.Location = New System.Drawing.Point(14, 15)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(514, 167)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Parti Bilgileri"
        '
        'txtdurum
        '
        Me.txtdurum.EditValue = "Yeni Kart"
        Me.txtdurum.Enabled = False
        Me.txtdurum.EnterMoveNextControl = True
        Me.txtdurum.Location = New System.Drawing.Point(403, 35)
        Me.txtdurum.Name = "txtdurum"
        Me.txtdurum.Properties.AllowFocused = False
        Me.txtdurum.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtdurum.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtdurum.Properties.Appearance.Options.UseBackColor = True
        Me.txtdurum.Properties.Appearance.Options.UseForeColor = True
        Me.txtdurum.Size = New System.Drawing.Size(106, 22)
        Me.txtdurum.TabIndex = 991001
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Parti Kodu"
        '
        'txtkartkodu
        '
        Me.txtkartkodu.EnterMoveNextControl = True
        Me.txtkartkodu.Location = New System.Drawing.Point(94, 139)
        Me.txtkartkodu.Name = "txtkartkodu"
        Me.txtkartkodu.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtkartkodu.Properties.Appearance.Options.UseBackColor = True
        Me.txtkartkodu.Properties.AutoHeight = False
        Me.txtkartkodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtkartkodu.Properties.MaxLength = 40
        Me.txtkartkodu.Size = New System.Drawing.Size(322, 20)
        Me.txtkartkodu.TabIndex = 6
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(15, 64)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Parti Açıklaması"
        '
        'txtmodul
        '
        Me.txtmodul.EnterMoveNextControl = True
        Me.txtmodul.Location = New System.Drawing.Point(94, 87)
        Me.txtmodul.Name = "txtmodul"
        Me.txtmodul.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtmodul.Properties.Appearance.Options.UseBackColor = True
        Me.txtmodul.Properties.AutoHeight = False
        Me.txtmodul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtmodul.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Modül")})
        Me.txtmodul.Properties.DisplayMember = "MODUL"
        Me.txtmodul.Properties.NullText = ""
        Me.txtmodul.Properties.ValueMember = "ITEMNO"
        Me.txtmodul.Size = New System.Drawing.Size(100, 20)
        Me.txtmodul.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(15, 89)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(35, 13)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "Kaynak"
        '
        'txtcalflag
        '
        Me.txtcalflag.EnterMoveNextControl = True
        Me.txtcalflag.Location = New System.Drawing.Point(308, 87)
        Me.txtcalflag.Name = "txtcalflag"
        Me.txtcalflag.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtcalflag.Properties.Appearance.Options.UseBackColor = True
        Me.txtcalflag.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtcalflag.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ITEMNO", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DURUM", "Durum")})
        Me.txtcalflag.Properties.DisplayMember = "DURUM"
        Me.txtcalflag.Properties.NullText = "1-İzin Ver"
        Me.txtcalflag.Properties.ValueMember = "ITEMNO"
        Me.txtcalflag.Size = New System.Drawing.Size(108, 22)
        Me.txtcalflag.TabIndex = 3
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(212, 89)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl21.TabIndex = 0
        Me.LabelControl21.Text = "Çalışma Kontrolü"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(15, 116)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Başlama Tarihi"
        '
        'txtpartibitis
        '
        Me.txtpartibitis.EditValue = Nothing
        Me.txtpartibitis.EnterMoveNextControl = True
        Me.txtpartibitis.Location = New System.Drawing.Point(308, 113)
        Me.txtpartibitis.Name = "txtpartibitis"
        Me.txtpartibitis.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtpartibitis.Properties.Appearance.Options.UseBackColor = True
        Me.txtpartibitis.Properties.AutoHeight = False
        EditorButtonImageOptions2.Image = CType(resources.GetObject("EditorButtonImageOptions1.Image"), System.Drawing.Image)
        Me.txtpartibitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtpartibitis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtpartibitis.Size = New System.Drawing.Size(108, 20)
        Me.txtpartibitis.TabIndex = 5
        '
        'txtpartibaslama
        '
        Me.txtpartibaslama.EditValue = Nothing
        Me.txtpartibaslama.EnterMoveNextControl = True
        Me.txtpartibaslama.Location = New System.Drawing.Point(94, 113)
        Me.txtpartibaslama.Name = "txtpartibaslama"
        Me.txtpartibaslama.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtpartibaslama.Properties.Appearance.Options.UseBackColor = True
        Me.txtpartibaslama.Properties.AutoHeight = False
        EditorButtonImageOptions3.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.txtpartibaslama.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtpartibaslama.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtpartibaslama.Size = New System.Drawing.Size(100, 20)
        Me.txtpartibaslama.TabIndex = 4
        '
        'txtpartiaciklama
        '
        Me.txtpartiaciklama.EnterMoveNextControl = True
        Me.txtpartiaciklama.Location = New System.Drawing.Point(94, 61)
        Me.txtpartiaciklama.Name = "txtpartiaciklama"
        Me.txtpartiaciklama.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtpartiaciklama.Properties.Appearance.Options.UseBackColor = True
        Me.txtpartiaciklama.Size = New System.Drawing.Size(415, 22)
        Me.txtpartiaciklama.TabIndex = 1
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(15, 142)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(47, 13)
        Me.lbl3.TabIndex = 0
        Me.lbl3.Text = "Kart Kodu"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(212, 116)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl4.TabIndex = 0
        Me.LabelControl4.Text = "Bitiş Tarihi"
        '
        'txtPartiKod
        '
        Me.txtPartiKod.EnterMoveNextControl = True
        Me.txtPartiKod.Location = New System.Drawing.Point(94, 35)
        Me.txtPartiKod.Name = "txtPartiKod"
        Me.txtPartiKod.Properties.Appearance.BackColor = System.Drawing.SystemColors.Info
        Me.txtPartiKod.Properties.Appearance.Options.UseBackColor = True
        Me.txtPartiKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtPartiKod.Properties.MaxLength = 40
        Me.txtPartiKod.Size = New System.Drawing.Size(303, 22)
        Me.txtPartiKod.TabIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.txtagirlik)
        Me.GroupControl3.Controls.Add(Me.txthacim)
        Me.GroupControl3.Controls.Add(Me.txtyukseklik)
        Me.GroupControl3.Controls.Add(Me.txtboy)
        Me.GroupControl3.Controls.Add(Me.txten)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.LabelControl15)
        Me.GroupControl3.Controls.Add(Me.LabelControl16)
        Me.GroupControl3.Location = New System.Drawing.Point(534, 188)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(292, 163)
        Me.GroupControl3.TabIndex = 3
        Me.GroupControl3.Text = "Ebat Bilgileri"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(12, 38)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(12, 13)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Text = "En"
        '
        'txtagirlik
        '
        Me.txtagirlik.EditValue = ""
        Me.txtagirlik.EnterMoveNextControl = True
        Me.txtagirlik.Location = New System.Drawing.Point(76, 139)
        Me.txtagirlik.Name = "txtagirlik"
        Me.txtagirlik.Properties.DisplayFormat.FormatString = "n2"
        Me.txtagirlik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtagirlik.Properties.EditFormat.FormatString = "n2"
        Me.txtagirlik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtagirlik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtagirlik.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtagirlik.Properties.MaskSettings.Set("mask", "n2")
        Me.txtagirlik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtagirlik.Size = New System.Drawing.Size(211, 22)
        Me.txtagirlik.TabIndex = 4
        '
        'txthacim
        '
        Me.txthacim.EditValue = ""
        Me.txthacim.EnterMoveNextControl = True
        Me.txthacim.Location = New System.Drawing.Point(76, 113)
        Me.txthacim.Name = "txthacim"
        Me.txthacim.Properties.DisplayFormat.FormatString = "n2"
        Me.txthacim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthacim.Properties.EditFormat.FormatString = "n2"
        Me.txthacim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txthacim.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txthacim.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txthacim.Properties.MaskSettings.Set("mask", "n2")
        Me.txthacim.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txthacim.Size = New System.Drawing.Size(211, 22)
        Me.txthacim.TabIndex = 3
        '
        'txtyukseklik
        '
        Me.txtyukseklik.EditValue = ""
        Me.txtyukseklik.EnterMoveNextControl = True
        Me.txtyukseklik.Location = New System.Drawing.Point(76, 87)
        Me.txtyukseklik.Name = "txtyukseklik"
        Me.txtyukseklik.Properties.DisplayFormat.FormatString = "n2"
        Me.txtyukseklik.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtyukseklik.Properties.EditFormat.FormatString = "n2"
        Me.txtyukseklik.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtyukseklik.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtyukseklik.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtyukseklik.Properties.MaskSettings.Set("mask", "n2")
        Me.txtyukseklik.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtyukseklik.Size = New System.Drawing.Size(211, 22)
        Me.txtyukseklik.TabIndex = 2
        '
        'txtboy
        '
        Me.txtboy.EditValue = ""
        Me.txtboy.EnterMoveNextControl = True
        Me.txtboy.Location = New System.Drawing.Point(76, 61)
        Me.txtboy.Name = "txtboy"
        Me.txtboy.Properties.DisplayFormat.FormatString = "n2"
        Me.txtboy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtboy.Properties.EditFormat.FormatString = "n2"
        Me.txtboy.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtboy.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtboy.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtboy.Properties.MaskSettings.Set("mask", "n2")
        Me.txtboy.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtboy.Size = New System.Drawing.Size(211, 22)
        Me.txtboy.TabIndex = 1
        '
        'txten
        '
        Me.txten.EditValue = "0"
        Me.txten.EnterMoveNextControl = True
        Me.txten.Location = New System.Drawing.Point(76, 35)
        Me.txten.Name = "txten"
        Me.txten.Properties.DisplayFormat.FormatString = "n"
        Me.txten.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txten.Properties.EditFormat.FormatString = "n"
        Me.txten.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txten.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txten.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txten.Properties.MaskSettings.Set("mask", "n")
        Me.txten.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txten.Size = New System.Drawing.Size(211, 22)
        Me.txten.TabIndex = 0
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(12, 88)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl13.TabIndex = 0
        Me.LabelControl13.Text = "Yükseklik"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(12, 62)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl14.TabIndex = 0
        Me.LabelControl14.Text = "Boy"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(12, 114)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl15.TabIndex = 0
        Me.LabelControl15.Text = "Hacim"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(12, 140)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "Ağırlık"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.txtozkod1)
        Me.GroupControl1.Controls.Add(Me.txtozkod5)
        Me.GroupControl1.Controls.Add(Me.lblozkod1)
        Me.GroupControl1.Controls.Add(Me.txtozkod4)
        Me.GroupControl1.Controls.Add(Me.lblozkod3)
        Me.GroupControl1.Controls.Add(Me.txtozkod2)
        Me.GroupControl1.Controls.Add(Me.lblozkod2)
        Me.GroupControl1.Controls.Add(Me.txtozkod3)
        Me.GroupControl1.Controls.Add(Me.lblozkod4)
        Me.GroupControl1.Controls.Add(Me.lblozkod5)
        Me.GroupControl1.Location = New System.Drawing.Point(534, 15)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(292, 167)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "Özel Kodlar"
        '
        'txtozkod1
        '
        Me.txtozkod1.EnterMoveNextControl = True
        Me.txtozkod1.Location = New System.Drawing.Point(76, 35)
        Me.txtozkod1.Name = "txtozkod1"
        Me.txtozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod1.Properties.MaxLength = 40
        Me.txtozkod1.Size = New System.Drawing.Size(211, 22)
        Me.txtozkod1.TabIndex = 0
        '
        'txtozkod5
        '
        Me.txtozkod5.EnterMoveNextControl = True
        Me.txtozkod5.Location = New System.Drawing.Point(76, 139)
        Me.txtozkod5.Name = "txtozkod5"
        Me.txtozkod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod5.Properties.MaxLength = 40
        Me.txtozkod5.Size = New System.Drawing.Size(211, 22)
        Me.txtozkod5.TabIndex = 4
        '
        'lblozkod1
        '
        Me.lblozkod1.Location = New System.Drawing.Point(12, 38)
        Me.lblozkod1.Name = "lblozkod1"
        Me.lblozkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod1.TabIndex = 0
        Me.lblozkod1.Text = "Özel Kod 1"
        '
        'txtozkod4
        '
        Me.txtozkod4.EnterMoveNextControl = True
        Me.txtozkod4.Location = New System.Drawing.Point(76, 113)
        Me.txtozkod4.Name = "txtozkod4"
        Me.txtozkod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod4.Properties.MaxLength = 40
        Me.txtozkod4.Size = New System.Drawing.Size(211, 22)
        Me.txtozkod4.TabIndex = 3
        '
        'lblozkod3
        '
        Me.lblozkod3.Location = New System.Drawing.Point(12, 90)
        Me.lblozkod3.Name = "lblozkod3"
        Me.lblozkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod3.TabIndex = 0
        Me.lblozkod3.Text = "Özel Kod 3"
        '
        'txtozkod2
        '
        Me.txtozkod2.EnterMoveNextControl = True
        Me.txtozkod2.Location = New System.Drawing.Point(76, 61)
        Me.txtozkod2.Name = "txtozkod2"
        Me.txtozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod2.Properties.MaxLength = 40
        Me.txtozkod2.Size = New System.Drawing.Size(211, 22)
        Me.txtozkod2.TabIndex = 1
        '
        'lblozkod2
        '
        Me.lblozkod2.Location = New System.Drawing.Point(12, 64)
        Me.lblozkod2.Name = "lblozkod2"
        Me.lblozkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod2.TabIndex = 0
        Me.lblozkod2.Text = "Özel Kod 2"
        '
        'txtozkod3
        '
        Me.txtozkod3.EnterMoveNextControl = True
        Me.txtozkod3.Location = New System.Drawing.Point(76, 87)
        Me.txtozkod3.Name = "txtozkod3"
        Me.txtozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.LButton Or System.Windows.Forms.Keys.MButton Or System.Windows.Forms.Keys.Back Or System.Windows.Forms.Keys.Alt), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod3.Properties.MaxLength = 40
        Me.txtozkod3.Size = New System.Drawing.Size(211, 22)
        Me.txtozkod3.TabIndex = 2
        '
        'lblozkod4
        '
        Me.lblozkod4.Location = New System.Drawing.Point(12, 116)
        Me.lblozkod4.Name = "lblozkod4"
        Me.lblozkod4.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod4.TabIndex = 0
        Me.lblozkod4.Text = "Özel Kod 4"
        '
        'lblozkod5
        '
        Me.lblozkod5.Location = New System.Drawing.Point(12, 142)
        Me.lblozkod5.Name = "lblozkod5"
        Me.lblozkod5.Size = New System.Drawing.Size(51, 13)
        Me.lblozkod5.TabIndex = 0
        Me.lblozkod5.Text = "Özel Kod 5"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnKaydet, Me.btnKaydetYeni, Me.btnSil, Me.btnPartiListesi, Me.btnKapat, Me.btnOnceki, Me.btnSonraki, Me.btnYeni, Me.btnSon, Me.btnIlk, Me.btnDetayBilgi, Me.btnKayitBilgi, Me.btnYazdir})
        Me.BarManager1.MaxItemId = 16
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKaydetYeni, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYeni, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSil, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnPartiListesi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYazdir, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDetayBilgi, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.btnIlk, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOnceki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnSonraki, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSon), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Tools"
        '
        'btnKaydet
        '
        Me.btnKaydet.Caption = "Kaydet"
        Me.btnKaydet.Id = 0
        Me.btnKaydet.ImageOptions.Image = CType(resources.GetObject("btnKaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydet.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btnKaydet.Name = "btnKaydet"
        '
        'btnKaydetYeni
        '
        Me.btnKaydetYeni.Caption = "Kaydet && Yeni"
        Me.btnKaydetYeni.Id = 1
        Me.btnKaydetYeni.ImageOptions.Image = CType(resources.GetObject("btnKaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKaydetYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnKaydetYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btnKaydetYeni.Name = "btnKaydetYeni"
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 10
        Me.btnYeni.ImageOptions.Image = CType(resources.GetObject("btnYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYeni.ImageOptions.LargeImage = CType(resources.GetObject("btnYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYeni.Name = "btnYeni"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 2
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnPartiListesi
        '
        Me.btnPartiListesi.Caption = "Liste"
        Me.btnPartiListesi.Id = 3
        Me.btnPartiListesi.ImageOptions.Image = CType(resources.GetObject("btnPartiListesi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPartiListesi.ImageOptions.LargeImage = CType(resources.GetObject("btnPartiListesi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnPartiListesi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.btnPartiListesi.Name = "btnPartiListesi"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 15
        Me.btnYazdir.ImageOptions.Image = CType(resources.GetObject("btnYazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnYazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYazdir.Name = "btnYazdir"
        '
        'btnDetayBilgi
        '
        Me.btnDetayBilgi.Caption = "Detay Bilgi"
        Me.btnDetayBilgi.Id = 13
        Me.btnDetayBilgi.ImageOptions.Image = CType(resources.GetObject("btnDetayBilgi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetayBilgi.ImageOptions.LargeImage = CType(resources.GetObject("btnDetayBilgi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDetayBilgi.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnKayitBilgi)})
        Me.btnDetayBilgi.Name = "btnDetayBilgi"
        '
        'btnKayitBilgi
        '
        Me.btnKayitBilgi.Caption = "Kayıt Bilgisi"
        Me.btnKayitBilgi.Id = 14
        Me.btnKayitBilgi.ImageOptions.Image = CType(resources.GetObject("btnKayitBilgi.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKayitBilgi.ImageOptions.LargeImage = CType(resources.GetObject("btnKayitBilgi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKayitBilgi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F8)
        Me.btnKayitBilgi.Name = "btnKayitBilgi"
        '
        'btnIlk
        '
        Me.btnIlk.Caption = "İlk Parti Kartı"
        Me.btnIlk.Id = 12
        Me.btnIlk.ImageOptions.Image = CType(resources.GetObject("btnIlk.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIlk.ImageOptions.LargeImage = CType(resources.GetObject("btnIlk.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnIlk.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys))
        Me.btnIlk.Name = "btnIlk"
        '
        'btnOnceki
        '
        Me.btnOnceki.Caption = "Önceki"
        Me.btnOnceki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Left
        Me.btnOnceki.Id = 8
        Me.btnOnceki.ImageOptions.Image = CType(resources.GetObject("btnOnceki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOnceki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F11)
        Me.btnOnceki.Name = "btnOnceki"
        '
        'btnSonraki
        '
        Me.btnSonraki.Caption = "Sonraki"
        Me.btnSonraki.CaptionAlignment = DevExpress.XtraBars.BarItemCaptionAlignment.Right
        Me.btnSonraki.Id = 9
        Me.btnSonraki.ImageOptions.Image = CType(resources.GetObject("btnSonraki.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSonraki.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F12)
        Me.btnSonraki.Name = "btnSonraki"
        '
        'btnSon
        '
        Me.btnSon.Caption = "Son Parti Kartı"
        Me.btnSon.Id = 11
        Me.btnSon.ImageOptions.Image = CType(resources.GetObject("btnSon.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSon.ImageOptions.LargeImage = CType(resources.GetObject("btnSon.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSon.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys))
        Me.btnSon.Name = "btnSon"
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
        Me.barDockControlTop.Size = New System.Drawing.Size(954, 33)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 492)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(954, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 33)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 459)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(954, 33)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 459)
        '
        'GroupControl4
        '
        Me.GroupControl4.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl4.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl4.Controls.Add(Me.lblaciklama5)
        Me.GroupControl4.Controls.Add(Me.lblaciklama4)
        Me.GroupControl4.Controls.Add(Me.lblaciklama3)
        Me.GroupControl4.Controls.Add(Me.lblaciklama2)
        Me.GroupControl4.Controls.Add(Me.lblaciklama1)
        Me.GroupControl4.Controls.Add(Me.txtaciklama1)
        Me.GroupControl4.Controls.Add(Me.txtaciklama2)
        Me.GroupControl4.Controls.Add(Me.txtaciklama3)
        Me.GroupControl4.Controls.Add(Me.txtaciklama4)
        Me.GroupControl4.Controls.Add(Me.txtaciklama5)
        Me.GroupControl4.Location = New System.Drawing.Point(14, 188)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(514, 163)
        Me.GroupControl4.TabIndex = 1
        Me.GroupControl4.Text = "Açıklamalar"
        '
        'lblaciklama5
        '
        Me.lblaciklama5.Location = New System.Drawing.Point(15, 140)
        Me.lblaciklama5.Name = "lblaciklama5"
        Me.lblaciklama5.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama5.TabIndex = 0
        Me.lblaciklama5.Text = "Açıklama 5"
        '
        'lblaciklama4
        '
        Me.lblaciklama4.Location = New System.Drawing.Point(15, 114)
        Me.lblaciklama4.Name = "lblaciklama4"
        Me.lblaciklama4.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama4.TabIndex = 0
        Me.lblaciklama4.Text = "Açıklama 4"
        '
        'lblaciklama3
        '
        Me.lblaciklama3.Location = New System.Drawing.Point(15, 88)
        Me.lblaciklama3.Name = "lblaciklama3"
        Me.lblaciklama3.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama3.TabIndex = 0
        Me.lblaciklama3.Text = "Açıklama 3"
        '
        'lblaciklama2
        '
        Me.lblaciklama2.Location = New System.Drawing.Point(15, 62)
        Me.lblaciklama2.Name = "lblaciklama2"
        Me.lblaciklama2.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama2.TabIndex = 0
        Me.lblaciklama2.Text = "Açıklama 2"
        '
        'lblaciklama1
        '
        Me.lblaciklama1.Location = New System.Drawing.Point(15, 38)
        Me.lblaciklama1.Name = "lblaciklama1"
        Me.lblaciklama1.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama1.TabIndex = 0
        Me.lblaciklama1.Text = "Açıklama 1"
        '
        'txtaciklama1
        '
        Me.txtaciklama1.EnterMoveNextControl = True
        Me.txtaciklama1.Location = New System.Drawing.Point(94, 35)
        Me.txtaciklama1.Name = "txtaciklama1"
        Me.txtaciklama1.Properties.MaxLength = 80
        Me.txtaciklama1.Size = New System.Drawing.Size(415, 22)
        Me.txtaciklama1.TabIndex = 0
        '
        'txtaciklama2
        '
        Me.txtaciklama2.EnterMoveNextControl = True
        Me.txtaciklama2.Location = New System.Drawing.Point(94, 59)
        Me.txtaciklama2.Name = "txtaciklama2"
        Me.txtaciklama2.Properties.MaxLength = 80
        Me.txtaciklama2.Size = New System.Drawing.Size(415, 22)
        Me.txtaciklama2.TabIndex = 1
        '
        'txtaciklama3
        '
        Me.txtaciklama3.EnterMoveNextControl = True
        Me.txtaciklama3.Location = New System.Drawing.Point(94, 85)
        Me.txtaciklama3.Name = "txtaciklama3"
        Me.txtaciklama3.Properties.MaxLength = 80
        Me.txtaciklama3.Size = New System.Drawing.Size(415, 22)
        Me.txtaciklama3.TabIndex = 2
        '
        'txtaciklama4
        '
        Me.txtaciklama4.EnterMoveNextControl = True
        Me.txtaciklama4.Location = New System.Drawing.Point(94, 111)
        Me.txtaciklama4.Name = "txtaciklama4"
        Me.txtaciklama4.Properties.MaxLength = 80
        Me.txtaciklama4.Size = New System.Drawing.Size(415, 22)
        Me.txtaciklama4.TabIndex = 3
        '
        'txtaciklama5
        '
        Me.txtaciklama5.EnterMoveNextControl = True
        Me.txtaciklama5.Location = New System.Drawing.Point(94, 137)
        Me.txtaciklama5.Name = "txtaciklama5"
        Me.txtaciklama5.Properties.MaxLength = 80
        Me.txtaciklama5.Size = New System.Drawing.Size(415, 22)
        Me.txtaciklama5.TabIndex = 4
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(954, 459)
        Me.XtraTabControl1.TabIndex = 8
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl4)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(952, 433)
        Me.XtraTabPage1.Text = "Parti Kartı"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.UserDocument1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(952, 433)
        Me.XtraTabPage2.Text = "Doküman"
        '
        'UserDocument1
        '
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(952, 433)
        Me.UserDocument1.TabIndex = 0
        '
        'FrmPartiKarti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 492)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Image = CType(resources.GetObject("FrmPartiKarti.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.Name = "FrmPartiKarti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parti Kartı"
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkartkodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmodul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcalflag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpartibitis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpartibitis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpartibaslama.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpartibaslama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpartiaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartiKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtagirlik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthacim.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyukseklik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtboy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txten.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txtaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
