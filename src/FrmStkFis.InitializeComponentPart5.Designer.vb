Partial Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStkFis))
        Me.txttopmal.Properties.Appearance.Options.UseBackColor = True
        Me.txttopmal.Properties.Appearance.Options.UseTextOptions = True
        Me.txttopmal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txttopmal.Properties.DisplayFormat.FormatString = "n2"
        Me.txttopmal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmal.Properties.EditFormat.FormatString = "n2"
        Me.txttopmal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txttopmal.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txttopmal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txttopmal.Properties.MaskSettings.Set("mask", "n2")
        Me.txttopmal.Properties.NullText = "0,00"
        Me.txttopmal.Properties.ReadOnly = True
        Me.txttopmal.Size = New System.Drawing.Size(137, 22)
        Me.txttopmal.TabIndex = 25
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(94, 342)
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 3"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar3.FloatLocation = New System.Drawing.Point(94, 342)
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Custom 3"
        '
        'Bar4
        '
        Me.Bar4.BarName = "Custom 3"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 0
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar4.FloatLocation = New System.Drawing.Point(94, 342)
        Me.Bar4.OptionsBar.AllowQuickCustomization = False
        Me.Bar4.OptionsBar.DrawDragBorder = False
        Me.Bar4.OptionsBar.UseWholeRow = True
        Me.Bar4.Text = "Custom 3"
        '
        'GroupControl5
        '
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.ContentImage = CType(resources.GetObject("GroupControl5.ContentImage"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.GridControl1)
        Me.GroupControl5.Controls.Add(Me.StandaloneBarDockControl1)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(0, 186)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(1541, 395)
        Me.GroupControl5.TabIndex = 2
        Me.GroupControl5.Text = "Kalem Bilgileri"
        '
        'FrmStkFis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1541, 720)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Icon = CType(resources.GetObject("FrmStkFis.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "FrmStkFis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stok Fişi"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.tabFisBilgileri.ResumeLayout(False)
        Me.tabFisBilgileri.PerformLayout()
        CType(Me.txtstkfisevrakno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txtstkfisozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfistar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfistar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisevrakno2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisevrakno3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfiscarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfiscarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEkBilgiler.ResumeLayout(False)
        Me.tabEkBilgiler.PerformLayout()
        CType(Me.txtstkfisanadepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfiskardepo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisaciklama1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisaciklama3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfispartikod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisaciklama2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfismasmer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDovizBilgileri.ResumeLayout(False)
        Me.tabDovizBilgileri.PerformLayout()
        CType(Me.txtstkfisdovkur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtstkfisdistip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisdiskod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisdovtar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisdovtar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisdovtop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisdovkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisdovtur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBaglantilar.ResumeLayout(False)
        Me.tabBaglantilar.PerformLayout()
        CType(Me.txtStkFisTipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfissevno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisisykod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisotvflag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfistrnrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfistrntipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtfisfiyatno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfistrntar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfistrntar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfiskaynak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisrefno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstkfisrefno2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewsStokFisKalem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecAnaDepo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecKarsiDepo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecStok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecBarkod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecOzdes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecBenzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secFiyat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecDovizKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecDovizTuru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n5CalcEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecOzelKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secParti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecMasMerKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secfiytip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secCarKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecDovizTutari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecDovizKuru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        CType(Me.txttopmik2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopmik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopmik3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopmik4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopmik5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFiyat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFiyat.ResumeLayout(False)
        Me.GroupFiyat.PerformLayout()
        CType(Me.txttopdov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttopmal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
