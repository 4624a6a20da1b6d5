Partial Class FrmDetayStk
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDetayStk))
        Me.colURTRECOZKOD1.VisibleIndex = 29
        Me.colURTRECOZKOD2.Caption = "Özel Kod 2"
        Me.colURTRECOZKOD2.FieldName = "URTRECOZKOD2"
        Me.colURTRECOZKOD2.Name = "colURTRECOZKOD2"
        Me.colURTRECOZKOD2.Visible = True
        Me.colURTRECOZKOD2.VisibleIndex = 30
        Me.colURTRECOZKOD3.Caption = "Özel Kod 3"
        Me.colURTRECOZKOD3.FieldName = "URTRECOZKOD3"
        Me.colURTRECOZKOD3.Name = "colURTRECOZKOD3"
        Me.colURTRECOZKOD3.Visible = True
        Me.colURTRECOZKOD3.VisibleIndex = 31
        Me.colURTRECOZKOD4.Caption = "Özel Kod 4"
        Me.colURTRECOZKOD4.FieldName = "URTRECOZKOD4"
        Me.colURTRECOZKOD4.Name = "colURTRECOZKOD4"
        Me.colURTRECOZKOD4.Visible = True
        Me.colURTRECOZKOD4.VisibleIndex = 32
        Me.colURTRECOZKOD5.Caption = "Özel Kod 5"
        Me.colURTRECOZKOD5.FieldName = "URTRECOZKOD5"
        Me.colURTRECOZKOD5.Name = "colURTRECOZKOD5"
        Me.colURTRECOZKOD5.Visible = True
        Me.colURTRECOZKOD5.VisibleIndex = 33
        Me.colURTRECREVKOD.Caption = "Revizyon Kodu"
        Me.colURTRECREVKOD.FieldName = "URTRECREVKOD"
        Me.colURTRECREVKOD.Name = "colURTRECREVKOD"
        Me.colURTRECREVKOD.Visible = True
        Me.colURTRECREVKOD.VisibleIndex = 34
        Me.colURTRECREVTAR.Caption = "Revizyon Tarihi"
        Me.colURTRECREVTAR.DisplayFormat.FormatString = "d"
        Me.colURTRECREVTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colURTRECREVTAR.FieldName = "URTRECREVTAR"
        Me.colURTRECREVTAR.Name = "colURTRECREVTAR"
        Me.colURTRECREVTAR.Visible = True
        Me.colURTRECREVTAR.VisibleIndex = 35
        Me.colURTRECILKKULKOD.Caption = "Recete Oluşturan"
        Me.colURTRECILKKULKOD.FieldName = "URTRECILKKULKOD"
        Me.colURTRECILKKULKOD.Name = "colURTRECILKKULKOD"
        Me.colURTRECILKKULKOD.Visible = True
        Me.colURTRECILKKULKOD.VisibleIndex = 36
        Me.colURTRECILKTAR.Caption = "Oluşturma Tarihi"
        Me.colURTRECILKTAR.DisplayFormat.FormatString = "d"
        Me.colURTRECILKTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colURTRECILKTAR.FieldName = "URTRECILKTAR"
        Me.colURTRECILKTAR.Name = "colURTRECILKTAR"
        Me.colURTRECILKTAR.Visible = True
        Me.colURTRECILKTAR.VisibleIndex = 37
        Me.colURTRECSONKULKOD.Caption = "Güncelleyen Kullanıcı"
        Me.colURTRECSONKULKOD.FieldName = "URTRECSONKULKOD"
        Me.colURTRECSONKULKOD.Name = "colURTRECSONKULKOD"
        Me.colURTRECSONKULKOD.Visible = True
        Me.colURTRECSONKULKOD.VisibleIndex = 38
        Me.colURTRECSONKULKOD.Width = 82
        Me.colURTRECSONTAR.Caption = "Güncellenme Tarihi"
        Me.colURTRECSONTAR.DisplayFormat.FormatString = "d"
        Me.colURTRECSONTAR.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colURTRECSONTAR.FieldName = "URTRECSONTAR"
        Me.colURTRECSONTAR.Name = "colURTRECSONTAR"
        Me.colURTRECSONTAR.Visible = True
        Me.colURTRECSONTAR.VisibleIndex = 39
        '
        'BarManager2
        '
        Me.BarManager2.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager2.DockControls.Add(Me.BarDockControl1)
        Me.BarManager2.DockControls.Add(Me.BarDockControl2)
        Me.BarManager2.DockControls.Add(Me.BarDockControl3)
        Me.BarManager2.DockControls.Add(Me.BarDockControl4)
        Me.BarManager2.Form = Me
        Me.BarManager2.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnUrunKarti, Me.btnDisaVer, Me.btnKapat})
        Me.BarManager2.MainMenu = Me.Bar1
        Me.BarManager2.MaxItemId = 3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 2"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar1.FloatLocation = New System.Drawing.Point(738, 210)
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnUrunKarti, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.StandaloneBarDockControl1
        Me.Bar1.Text = "Custom 2"
        '
        'btnUrunKarti
        '
        Me.btnUrunKarti.Caption = "Stok Kartı"
        Me.btnUrunKarti.Id = 0
        Me.btnUrunKarti.ImageOptions.Image = CType(resources.GetObject("btnUrunKarti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnUrunKarti.ImageOptions.LargeImage = CType(resources.GetObject("btnUrunKarti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnUrunKarti.Name = "btnUrunKarti"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 1
        Me.btnDisaVer.ImageOptions.Image = CType(resources.GetObject("btnDisaVer.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDisaVer.ImageOptions.LargeImage = CType(resources.GetObject("btnDisaVer.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDisaVer.Name = "btnDisaVer"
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
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager2
        Me.BarDockControl1.Size = New System.Drawing.Size(1457, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 656)
        Me.BarDockControl2.Manager = Me.BarManager2
        Me.BarDockControl2.Size = New System.Drawing.Size(1457, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Manager = Me.BarManager2
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 656)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1457, 0)
        Me.BarDockControl4.Manager = Me.BarManager2
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 656)
        '
        'FrmDetayStk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1457, 656)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmDetayStk.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDetayStk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Hareket Bilgileri"
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane1.ResumeLayout(False)
        Me.TabNavigationPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDetayStk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secIadeMi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage3.ResumeLayout(False)
        CType(Me.GridControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage4.ResumeLayout(False)
        CType(Me.GridControl12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNavigationPage5.ResumeLayout(False)
        CType(Me.GridControl13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtbakiye2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbakiye.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkcins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.GridControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage8.ResumeLayout(False)
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sec3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secFiyTip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        Me.SplitContainerControl1.Panel2.PerformLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage9.ResumeLayout(False)
        CType(Me.XtraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl3.ResumeLayout(False)
        Me.XtraTabPage11.ResumeLayout(False)
        CType(Me.GridControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
