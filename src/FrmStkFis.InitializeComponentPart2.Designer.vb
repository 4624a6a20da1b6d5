Partial Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkFis))
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject59 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject60 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.TextEdit5.MenuManager = Me.BarManager1
        Me.TextEdit5.Name = "TextEdit5"
        Me.TextEdit5.Size = New System.Drawing.Size(680, 20)
        Me.TextEdit5.TabIndex = 41
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.TextEdit5
        Me.LayoutControlItem37.Location = New System.Drawing.Point(477, 106)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(81, 13)
        '
        'TextEdit6
        '
        Me.TextEdit6.Location = New System.Drawing.Point(593, 116)
        Me.TextEdit6.MenuManager = Me.BarManager1
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Size = New System.Drawing.Size(680, 20)
        Me.TextEdit6.TabIndex = 42
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.TextEdit6
        Me.LayoutControlItem38.Location = New System.Drawing.Point(477, 82)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(81, 13)
        '
        'TextEdit7
        '
        Me.TextEdit7.Location = New System.Drawing.Point(593, 92)
        Me.TextEdit7.MenuManager = Me.BarManager1
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Size = New System.Drawing.Size(680, 20)
        Me.TextEdit7.TabIndex = 43
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.TextEdit7
        Me.LayoutControlItem39.Location = New System.Drawing.Point(477, 58)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(81, 13)
        '
        'TextEdit8
        '
        Me.TextEdit8.Location = New System.Drawing.Point(488, 68)
        Me.TextEdit8.MenuManager = Me.BarManager1
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Size = New System.Drawing.Size(785, 20)
        Me.TextEdit8.TabIndex = 44
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.TextEdit8
        Me.LayoutControlItem40.Location = New System.Drawing.Point(477, 34)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'TextEdit9
        '
        Me.TextEdit9.Location = New System.Drawing.Point(488, 44)
        Me.TextEdit9.MenuManager = Me.BarManager1
        Me.TextEdit9.Name = "TextEdit9"
        Me.TextEdit9.Size = New System.Drawing.Size(785, 20)
        Me.TextEdit9.TabIndex = 45
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.TextEdit9
        Me.LayoutControlItem41.Location = New System.Drawing.Point(477, 10)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(789, 24)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 33)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.tabFisBilgileri
        Me.XtraTabControl1.Size = New System.Drawing.Size(1541, 153)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabFisBilgileri, Me.tabEkBilgiler, Me.tabDovizBilgileri, Me.tabBaglantilar})
        '
        'tabFisBilgileri
        '
        Me.tabFisBilgileri.Controls.Add(Me.txtstkfisevrakno1)
        Me.tabFisBilgileri.Controls.Add(Me.lblCarUnvan)
        Me.tabFisBilgileri.Controls.Add(Me.lblCarKod)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl4)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl3)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl2)
        Me.tabFisBilgileri.Controls.Add(Me.LabelControl1)
        Me.tabFisBilgileri.Controls.Add(Me.GroupControl1)
        Me.tabFisBilgileri.Controls.Add(Me.txtstkfistar)
        Me.tabFisBilgileri.Controls.Add(Me.txtstkfisevrakno2)
        Me.tabFisBilgileri.Controls.Add(Me.txtstkfisevrakno3)
        Me.tabFisBilgileri.Controls.Add(Me.txtstkfiscarkod)
        Me.tabFisBilgileri.Controls.Add(Me.txtstkfiscarunvan)
        Me.tabFisBilgileri.ImageOptions.Image = CType(resources.GetObject("tabFisBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabFisBilgileri.Name = "tabFisBilgileri"
        Me.tabFisBilgileri.Size = New System.Drawing.Size(1539, 127)
        Me.tabFisBilgileri.Text = "Fiş Bilgileri"
        '
        'txtstkfisevrakno1
        '
        Me.txtstkfisevrakno1.EnterMoveNextControl = True
        Me.txtstkfisevrakno1.Location = New System.Drawing.Point(81, 33)
        Me.txtstkfisevrakno1.Name = "txtstkfisevrakno1"
        Me.txtstkfisevrakno1.Properties.MaxLength = 40
        Me.txtstkfisevrakno1.Size = New System.Drawing.Size(154, 22)
        Me.txtstkfisevrakno1.TabIndex = 1
        '
        'lblCarUnvan
        '
        Me.lblCarUnvan.Location = New System.Drawing.Point(265, 36)
        Me.lblCarUnvan.Name = "lblCarUnvan"
        Me.lblCarUnvan.Size = New System.Drawing.Size(55, 13)
        Me.lblCarUnvan.TabIndex = 29
        Me.lblCarUnvan.Text = "Cari Ünvanı"
        '
        'lblCarKod
        '
        Me.lblCarKod.Location = New System.Drawing.Point(265, 10)
        Me.lblCarKod.Name = "lblCarKod"
        Me.lblCarKod.Size = New System.Drawing.Size(46, 13)
        Me.lblCarKod.TabIndex = 27
        Me.lblCarKod.Text = "Cari Kodu"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 88)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "Evrak No 3"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 62)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Evrak No 2"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(9, 36)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "Evrak No 1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl1.TabIndex = 23
        Me.LabelControl1.Text = "Fiş Tarihi"
        '
        'GroupControl1
        '
        Me.GroupControl1.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl1.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl1.Controls.Add(Me.lblOzkod3)
        Me.GroupControl1.Controls.Add(Me.lblOzkod2)
        Me.GroupControl1.Controls.Add(Me.lblOzkod1)
        Me.GroupControl1.Controls.Add(Me.txtstkfisozkod1)
        Me.GroupControl1.Controls.Add(Me.txtstkfisozkod3)
        Me.GroupControl1.Controls.Add(Me.txtstkfisozkod2)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(1246, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(293, 127)
        Me.GroupControl1.TabIndex = 6
        Me.GroupControl1.Text = "Özel Kodlar"
        '
        'lblOzkod3
        '
        Me.lblOzkod3.Location = New System.Drawing.Point(5, 86)
        Me.lblOzkod3.Name = "lblOzkod3"
        Me.lblOzkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod3.TabIndex = 33
        Me.lblOzkod3.Text = "Özel Kod 3"
        '
        'lblOzkod2
        '
        Me.lblOzkod2.Location = New System.Drawing.Point(5, 60)
        Me.lblOzkod2.Name = "lblOzkod2"
        Me.lblOzkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod2.TabIndex = 32
        Me.lblOzkod2.Text = "Özel Kod 2"
        '
        'lblOzkod1
        '
        Me.lblOzkod1.Location = New System.Drawing.Point(5, 34)
        Me.lblOzkod1.Name = "lblOzkod1"
        Me.lblOzkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod1.TabIndex = 31
        Me.lblOzkod1.Text = "Özel Kod 1"
        '
        'txtstkfisozkod1
        '
        Me.txtstkfisozkod1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtstkfisozkod1.EnterMoveNextControl = True
        Me.txtstkfisozkod1.Location = New System.Drawing.Point(107, 31)
        Me.txtstkfisozkod1.Name = "txtstkfisozkod1"
        Me.txtstkfisozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisozkod1.Properties.MaxLength = 10
        Me.txtstkfisozkod1.Size = New System.Drawing.Size(181, 22)
        Me.txtstkfisozkod1.TabIndex = 0
        Me.txtstkfisozkod1.Tag = "1"
        '
        'txtstkfisozkod3
        '
        Me.txtstkfisozkod3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtstkfisozkod3.EnterMoveNextControl = True
        Me.txtstkfisozkod3.Location = New System.Drawing.Point(107, 83)
        Me.txtstkfisozkod3.Name = "txtstkfisozkod3"
        Me.txtstkfisozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisozkod3.Properties.MaxLength = 10
        Me.txtstkfisozkod3.Size = New System.Drawing.Size(181, 22)
        Me.txtstkfisozkod3.TabIndex = 2
        Me.txtstkfisozkod3.Tag = "3"
        '
        'txtstkfisozkod2
        '
        Me.txtstkfisozkod2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtstkfisozkod2.EnterMoveNextControl = True
        Me.txtstkfisozkod2.Location = New System.Drawing.Point(107, 57)
        Me.txtstkfisozkod2.Name = "txtstkfisozkod2"
        Me.txtstkfisozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisozkod2.Properties.MaxLength = 10
        Me.txtstkfisozkod2.Size = New System.Drawing.Size(181, 22)
        Me.txtstkfisozkod2.TabIndex = 1
        Me.txtstkfisozkod2.Tag = "2"
        '
        'txtstkfistar
        '
        Me.txtstkfistar.EditValue = Nothing
        Me.txtstkfistar.EnterMoveNextControl = True
        Me.txtstkfistar.Location = New System.Drawing.Point(81, 7)
        Me.txtstkfistar.Name = "txtstkfistar"
        Me.txtstkfistar.Properties.AutoHeight = False
        EditorButtonImageOptions7.Image = CType(resources.GetObject("EditorButtonImageOptions19.Image"), System.Drawing.Image)
        Me.txtstkfistar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfistar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtstkfistar.Properties.MaxLength = 10
        Me.txtstkfistar.Size = New System.Drawing.Size(154, 20)
        Me.txtstkfistar.TabIndex = 0
        '
        'txtstkfisevrakno2
        '
        Me.txtstkfisevrakno2.EnterMoveNextControl = True
        Me.txtstkfisevrakno2.Location = New System.Drawing.Point(81, 59)
        Me.txtstkfisevrakno2.Name = "txtstkfisevrakno2"
        Me.txtstkfisevrakno2.Properties.MaxLength = 40
        Me.txtstkfisevrakno2.Size = New System.Drawing.Size(154, 22)
        Me.txtstkfisevrakno2.TabIndex = 2
        '
        'txtstkfisevrakno3
        '
        Me.txtstkfisevrakno3.EnterMoveNextControl = True
        Me.txtstkfisevrakno3.Location = New System.Drawing.Point(81, 85)
        Me.txtstkfisevrakno3.Name = "txtstkfisevrakno3"
        Me.txtstkfisevrakno3.Properties.MaxLength = 40
        Me.txtstkfisevrakno3.Size = New System.Drawing.Size(154, 22)
        Me.txtstkfisevrakno3.TabIndex = 3
        '
        'txtstkfiscarkod
        '
        Me.txtstkfiscarkod.EnterMoveNextControl = True
        Me.txtstkfiscarkod.Location = New System.Drawing.Point(351, 7)
        Me.txtstkfiscarkod.Name = "txtstkfiscarkod"
        Me.txtstkfiscarkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfiscarkod.Properties.MaxLength = 40
        Me.txtstkfiscarkod.Size = New System.Drawing.Size(189, 22)
        Me.txtstkfiscarkod.TabIndex = 4
        '
        'txtstkfiscarunvan
        '
        Me.txtstkfiscarunvan.EnterMoveNextControl = True
        Me.txtstkfiscarunvan.Location = New System.Drawing.Point(351, 33)
        Me.txtstkfiscarunvan.Name = "txtstkfiscarunvan"
        Me.txtstkfiscarunvan.Properties.MaxLength = 80
        Me.txtstkfiscarunvan.Properties.ReadOnly = True
        Me.txtstkfiscarunvan.Size = New System.Drawing.Size(355, 22)
        Me.txtstkfiscarunvan.TabIndex = 5
        '
        'tabEkBilgiler
        '
        Me.tabEkBilgiler.Controls.Add(Me.lblaciklama3)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl15)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl14)
        Me.tabEkBilgiler.Controls.Add(Me.lblaciklama2)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl13)
        Me.tabEkBilgiler.Controls.Add(Me.LabelControl12)
        Me.tabEkBilgiler.Controls.Add(Me.lblaciklama1)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfisanadepo)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfiskardepo)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfisaciklama1)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfisaciklama3)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfispartikod)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfisaciklama2)
        Me.tabEkBilgiler.Controls.Add(Me.txtstkfismasmer)
        Me.tabEkBilgiler.ImageOptions.Image = CType(resources.GetObject("tabEkBilgiler.ImageOptions.Image"), System.Drawing.Image)
        Me.tabEkBilgiler.Name = "tabEkBilgiler"
        Me.tabEkBilgiler.Size = New System.Drawing.Size(1539, 127)
        Me.tabEkBilgiler.Text = "Ek Bilgiler"
        '
        'lblaciklama3
        '
        Me.lblaciklama3.Location = New System.Drawing.Point(10, 62)
        Me.lblaciklama3.Name = "lblaciklama3"
        Me.lblaciklama3.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama3.TabIndex = 30
        Me.lblaciklama3.Text = "Açıklama 3"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(504, 88)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl15.TabIndex = 27
        Me.LabelControl15.Text = "Masraf Mer."
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(504, 62)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl14.TabIndex = 26
        Me.LabelControl14.Text = "Parti Kodu"
        '
        'lblaciklama2
        '
        Me.lblaciklama2.Location = New System.Drawing.Point(10, 36)
        Me.lblaciklama2.Name = "lblaciklama2"
        Me.lblaciklama2.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama2.TabIndex = 29
        Me.lblaciklama2.Text = "Açıklama 2"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(504, 36)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl13.TabIndex = 25
        Me.LabelControl13.Text = "Karşı Depo"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(503, 10)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(52, 13)
        Me.LabelControl12.TabIndex = 24
        Me.LabelControl12.Text = "Depo Kodu"
        '
        'lblaciklama1
        '
        Me.lblaciklama1.Location = New System.Drawing.Point(10, 10)
        Me.lblaciklama1.Name = "lblaciklama1"
        Me.lblaciklama1.Size = New System.Drawing.Size(50, 13)
        Me.lblaciklama1.TabIndex = 28
        Me.lblaciklama1.Text = "Açıklama 1"
        '
        'txtstkfisanadepo
        '
        Me.txtstkfisanadepo.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtstkfisanadepo.EnterMoveNextControl = True
        Me.txtstkfisanadepo.Location = New System.Drawing.Point(576, 7)
        Me.txtstkfisanadepo.Name = "txtstkfisanadepo"
        Me.txtstkfisanadepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisanadepo.Properties.MaxLength = 40
        Me.txtstkfisanadepo.Size = New System.Drawing.Size(120, 22)
        Me.txtstkfisanadepo.TabIndex = 3
        '
        'txtstkfiskardepo
        '
        Me.txtstkfiskardepo.EnterMoveNextControl = True
        Me.txtstkfiskardepo.Location = New System.Drawing.Point(576, 33)
        Me.txtstkfiskardepo.Name = "txtstkfiskardepo"
        Me.txtstkfiskardepo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfiskardepo.Properties.MaxLength = 40
        Me.txtstkfiskardepo.Size = New System.Drawing.Size(120, 22)
        Me.txtstkfiskardepo.TabIndex = 4
        '
        'txtstkfisaciklama1
        '
        Me.txtstkfisaciklama1.EnterMoveNextControl = True
        Me.txtstkfisaciklama1.Location = New System.Drawing.Point(105, 7)
        Me.txtstkfisaciklama1.Name = "txtstkfisaciklama1"
        Me.txtstkfisaciklama1.Properties.MaxLength = 80
        Me.txtstkfisaciklama1.Size = New System.Drawing.Size(350, 22)
        Me.txtstkfisaciklama1.TabIndex = 0
        '
        'txtstkfisaciklama3
        '
        Me.txtstkfisaciklama3.EnterMoveNextControl = True
        Me.txtstkfisaciklama3.Location = New System.Drawing.Point(105, 59)
        Me.txtstkfisaciklama3.Name = "txtstkfisaciklama3"
        Me.txtstkfisaciklama3.Properties.MaxLength = 80
        Me.txtstkfisaciklama3.Size = New System.Drawing.Size(350, 22)
        Me.txtstkfisaciklama3.TabIndex = 2
        '
        'txtstkfispartikod
        '
        Me.txtstkfispartikod.EnterMoveNextControl = True
        Me.txtstkfispartikod.Location = New System.Drawing.Point(576, 59)
        Me.txtstkfispartikod.Name = "txtstkfispartikod"
        Me.txtstkfispartikod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfispartikod.Properties.MaxLength = 40
        Me.txtstkfispartikod.Size = New System.Drawing.Size(120, 22)
        Me.txtstkfispartikod.TabIndex = 5
        '
        'txtstkfisaciklama2
        '
        Me.txtstkfisaciklama2.EnterMoveNextControl = True
        Me.txtstkfisaciklama2.Location = New System.Drawing.Point(105, 33)
        Me.txtstkfisaciklama2.Name = "txtstkfisaciklama2"
        Me.txtstkfisaciklama2.Properties.MaxLength = 80
        Me.txtstkfisaciklama2.Size = New System.Drawing.Size(350, 22)
        Me.txtstkfisaciklama2.TabIndex = 1
        '
        'txtstkfismasmer
        '
        Me.txtstkfismasmer.EnterMoveNextControl = True
        Me.txtstkfismasmer.Location = New System.Drawing.Point(576, 85)
        Me.txtstkfismasmer.Name = "txtstkfismasmer"
        Me.txtstkfismasmer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfismasmer.Properties.MaxLength = 40
        Me.txtstkfismasmer.Size = New System.Drawing.Size(120, 22)
        Me.txtstkfismasmer.TabIndex = 6
        '
        'tabDovizBilgileri
        '
        Me.tabDovizBilgileri.Controls.Add(Me.txtstkfisdovkur)
        Me.tabDovizBilgileri.Controls.Add(Me.GroupControl3)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl20)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl19)
        Me.tabDovizBilgileri.Controls.Add(Me.txtstkfisdovtar)
        Me.tabDovizBilgileri.Controls.Add(Me.txtstkfisdovtop)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl18)
        Me.tabDovizBilgileri.Controls.Add(Me.txtstkfisdovkod)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl17)
        Me.tabDovizBilgileri.Controls.Add(Me.txtstkfisdovtur)
        Me.tabDovizBilgileri.Controls.Add(Me.LabelControl16)
        Me.tabDovizBilgileri.ImageOptions.Image = CType(resources.GetObject("tabDovizBilgileri.ImageOptions.Image"), System.Drawing.Image)
        Me.tabDovizBilgileri.Name = "tabDovizBilgileri"
        Me.tabDovizBilgileri.Size = New System.Drawing.Size(1539, 127)
        Me.tabDovizBilgileri.Text = "Döviz Bilgileri"
        '
        'txtstkfisdovkur
        '
        Me.txtstkfisdovkur.Location = New System.Drawing.Point(347, 14)
        Me.txtstkfisdovkur.MenuManager = Me.BarManager1
        Me.txtstkfisdovkur.Name = "txtstkfisdovkur"
        Me.txtstkfisdovkur.Properties.Appearance.Options.UseTextOptions = True
        Me.txtstkfisdovkur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtstkfisdovkur.Properties.AutoHeight = False
        EditorButtonImageOptions14.Image = CType(resources.GetObject("EditorButtonImageOptions26.Image"), System.Drawing.Image)
        Me.txtstkfisdovkur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(CType(((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Alt) _
                Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisdovkur.Properties.DisplayFormat.FormatString = "n5"
        Me.txtstkfisdovkur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtstkfisdovkur.Properties.EditFormat.FormatString = "n5"
        Me.txtstkfisdovkur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtstkfisdovkur.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtstkfisdovkur.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtstkfisdovkur.Properties.MaskSettings.Set("mask", "n5")
        Me.txtstkfisdovkur.Properties.NullText = "0,00000"
        Me.txtstkfisdovkur.Size = New System.Drawing.Size(137, 20)
        Me.txtstkfisdovkur.TabIndex = 3
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl21)
        Me.GroupControl3.Controls.Add(Me.LabelControl25)
        Me.GroupControl3.Controls.Add(Me.txtstkfisdistip)
        Me.GroupControl3.Controls.Add(Me.txtstkfisdiskod)
        Me.GroupControl3.Location = New System.Drawing.Point(533, 13)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(261, 89)
        Me.GroupControl3.TabIndex = 5
        Me.GroupControl3.Text = "Dış Ticaret Bilgileri"
        Me.GroupControl3.Visible = False
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(9, 57)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl21.TabIndex = 30
        Me.LabelControl21.Text = "Dosya Kodu"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(9, 33)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl25.TabIndex = 29
        Me.LabelControl25.Text = "Dosya Tipi"
        '
        'txtstkfisdistip
        '
        Me.txtstkfisdistip.EnterMoveNextControl = True
        Me.txtstkfisdistip.Location = New System.Drawing.Point(82, 30)
        Me.txtstkfisdistip.Name = "txtstkfisdistip"
        Me.txtstkfisdistip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisdistip.Size = New System.Drawing.Size(174, 22)
        Me.txtstkfisdistip.TabIndex = 2
        '
        'txtstkfisdiskod
        '
        Me.txtstkfisdiskod.EnterMoveNextControl = True
        Me.txtstkfisdiskod.Location = New System.Drawing.Point(82, 54)
        Me.txtstkfisdiskod.Name = "txtstkfisdiskod"
        Me.txtstkfisdiskod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(9, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 23, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject53, SerializableAppearanceObject54, SerializableAppearanceObject55, SerializableAppearanceObject56, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisdiskod.Properties.MaxLength = 40
        Me.txtstkfisdiskod.Size = New System.Drawing.Size(174, 22)
        Me.txtstkfisdiskod.TabIndex = 3
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(269, 41)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl20.TabIndex = 33
        Me.LabelControl20.Text = "Döviz Tutarı"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(269, 17)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl19.TabIndex = 32
        Me.LabelControl19.Text = "Döviz Kuru"
        '
        'txtstkfisdovtar
        '
        Me.txtstkfisdovtar.EditValue = Nothing
        Me.txtstkfisdovtar.EnterMoveNextControl = True
        Me.txtstkfisdovtar.Location = New System.Drawing.Point(92, 14)
        Me.txtstkfisdovtar.Name = "txtstkfisdovtar"
        Me.txtstkfisdovtar.Properties.AutoHeight = False
        EditorButtonImageOptions17.Image = CType(resources.GetObject("EditorButtonImageOptions29.Image"), System.Drawing.Image)
        Me.txtstkfisdovtar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 23, True, True, False, EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject57, SerializableAppearanceObject58, SerializableAppearanceObject59, SerializableAppearanceObject60, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkfisdovtar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtstkfisdovtar.Properties.MaxLength = 10
        Me.txtstkfisdovtar.Size = New System.Drawing.Size(140, 20)
        Me.txtstkfisdovtar.TabIndex = 0
        '
        'txtstkfisdovtop
        '
        Me.txtstkfisdovtop.EnterMoveNextControl = True
        Me.txtstkfisdovtop.Location = New System.Drawing.Point(347, 38)
        Me.txtstkfisdovtop.Name = "txtstkfisdovtop"
        Me.txtstkfisdovtop.Properties.Appearance.Options.UseTextOptions = True
        Me.txtstkfisdovtop.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtstkfisdovtop.Properties.DisplayFormat.FormatString = "n5"
        Me.txtstkfisdovtop.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtstkfisdovtop.Properties.EditFormat.FormatString = "n5"
        Me.txtstkfisdovtop.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtstkfisdovtop.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtstkfisdovtop.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtstkfisdovtop.Properties.MaskSettings.Set("mask", "n5")
        Me.txtstkfisdovtop.Properties.NullText = "0,00000"
        Me.txtstkfisdovtop.Size = New System.Drawing.Size(137, 22)
        Me.txtstkfisdovtop.TabIndex = 4
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(11, 65)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl18.TabIndex = 31
        Me.LabelControl18.Text = "Döviz Türü"
        '
        'txtstkfisdovkod
        '
        Me.txtstkfisdovkod.EnterMoveNextControl = True
        Me.txtstkfisdovkod.Location = New System.Drawing.Point(92, 38)
        Me.txtstkfisdovkod.Name = "txtstkfisdovkod"
        Me.txtstkfisdovkod.Properties.AutoHeight = False
    End Sub

End Class
