<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImports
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImports))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.tabSecim = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.txtFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.tabOnizleme = New DevExpress.XtraWizard.WizardPage()
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.tabAlan = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secField = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtSablon = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.tabAyar = New DevExpress.XtraWizard.WizardPage()
        Me.chkIlkSatir = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSheets = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnSablonCikart = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.tabSecim.SuspendLayout()
        CType(Me.txtFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOnizleme.SuspendLayout()
        Me.tabAlan.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtSablon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAyar.SuspendLayout()
        CType(Me.chkIlkSatir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSheets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.Controls.Add(Me.tabSecim)
        Me.WizardControl1.Controls.Add(Me.tabOnizleme)
        Me.WizardControl1.Controls.Add(Me.tabAlan)
        Me.WizardControl1.Controls.Add(Me.tabAyar)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.tabSecim, Me.tabAyar, Me.tabOnizleme, Me.tabAlan})
        Me.WizardControl1.Size = New System.Drawing.Size(868, 564)
        Me.WizardControl1.Text = "Excel veya CSV Dosyası Seçiniz ..."
        Me.WizardControl1.WizardStyle = DevExpress.XtraWizard.WizardStyle.WizardAero
        '
        'tabSecim
        '
        Me.tabSecim.AutoScroll = True
        Me.tabSecim.Controls.Add(Me.txtFile)
        Me.tabSecim.Name = "tabSecim"
        Me.tabSecim.Size = New System.Drawing.Size(808, 397)
        Me.tabSecim.Text = ""
        '
        'txtFile
        '
        Me.txtFile.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtFile.Location = New System.Drawing.Point(134, 189)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.txtFile.Size = New System.Drawing.Size(543, 20)
        Me.txtFile.TabIndex = 0
        '
        'tabOnizleme
        '
        Me.tabOnizleme.Controls.Add(Me.SpreadsheetControl1)
        Me.tabOnizleme.Name = "tabOnizleme"
        Me.tabOnizleme.Size = New System.Drawing.Size(808, 397)
        Me.tabOnizleme.Text = "Ön İzleme"
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SpreadsheetControl1.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl1.Size = New System.Drawing.Size(808, 397)
        Me.SpreadsheetControl1.TabIndex = 0
        Me.SpreadsheetControl1.Text = "SpreadsheetControl1"
        '
        'tabAlan
        '
        Me.tabAlan.Controls.Add(Me.GridControl1)
        Me.tabAlan.Controls.Add(Me.PanelControl1)
        Me.tabAlan.Name = "tabAlan"
        Me.tabAlan.Size = New System.Drawing.Size(808, 397)
        Me.tabAlan.Text = "Alan Seçimi"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 36)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secField})
        Me.GridControl1.Size = New System.Drawing.Size(808, 361)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 30
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(842, 373, 252, 266)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "ColumnName"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Alan Seçimi"
        Me.GridColumn2.ColumnEdit = Me.secField
        Me.GridColumn2.FieldName = "Field"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 477
        '
        'secField
        '
        Me.secField.AutoHeight = False
        Me.secField.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secField.Name = "secField"
        Me.secField.NullText = ""
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        Me.GridColumn3.AppearanceCell.ForeColor = System.Drawing.Color.White
        Me.GridColumn3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn3.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn3.Caption = "Alan"
        Me.GridColumn3.FieldName = "ColumnCaption"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 301
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "ColumnType"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ShowInCustomizationForm = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnSablonCikart)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.txtSablon)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(808, 36)
        Me.PanelControl1.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(310, 5)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(31, 24)
        Me.SimpleButton1.TabIndex = 1
        '
        'txtSablon
        '
        Me.txtSablon.Location = New System.Drawing.Point(25, 8)
        Me.txtSablon.Name = "txtSablon"
        Me.txtSablon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSablon.Properties.NullValuePrompt = "Şablon Adı Giriniz veya Seçim Yapınız ..."
        Me.txtSablon.Size = New System.Drawing.Size(279, 20)
        Me.txtSablon.TabIndex = 0
        '
        'tabAyar
        '
        Me.tabAyar.Controls.Add(Me.chkIlkSatir)
        Me.tabAyar.Controls.Add(Me.LabelControl1)
        Me.tabAyar.Controls.Add(Me.txtSheets)
        Me.tabAyar.Name = "tabAyar"
        Me.tabAyar.Size = New System.Drawing.Size(808, 397)
        Me.tabAyar.Text = "Ayarlar"
        '
        'chkIlkSatir
        '
        Me.chkIlkSatir.EditValue = True
        Me.chkIlkSatir.Location = New System.Drawing.Point(39, 43)
        Me.chkIlkSatir.Name = "chkIlkSatir"
        Me.chkIlkSatir.Properties.Caption = "İlk Satırın Değerini Alan Adı Olarak Kullan"
        Me.chkIlkSatir.Size = New System.Drawing.Size(223, 20)
        Me.chkIlkSatir.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(39, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Sayfa Seçimi"
        '
        'txtSheets
        '
        Me.txtSheets.Location = New System.Drawing.Point(115, 17)
        Me.txtSheets.Name = "txtSheets"
        Me.txtSheets.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSheets.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.txtSheets.Size = New System.Drawing.Size(137, 20)
        Me.txtSheets.TabIndex = 0
        '
        'btnSablonCikart
        '
        Me.btnSablonCikart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSablonCikart.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSablonCikart.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.btnSablonCikart.Location = New System.Drawing.Point(347, 5)
        Me.btnSablonCikart.Name = "btnSablonCikart"
        Me.btnSablonCikart.Size = New System.Drawing.Size(31, 24)
        Me.btnSablonCikart.TabIndex = 2
        Me.btnSablonCikart.Visible = False
        '
        'FrmImports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(868, 564)
        Me.Controls.Add(Me.WizardControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dışardan Al"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.tabSecim.ResumeLayout(False)
        CType(Me.txtFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOnizleme.ResumeLayout(False)
        Me.tabAlan.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtSablon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAyar.ResumeLayout(False)
        Me.tabAyar.PerformLayout()
        CType(Me.chkIlkSatir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSheets.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents tabSecim As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents tabOnizleme As DevExpress.XtraWizard.WizardPage
    Friend WithEvents tabAlan As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents tabAyar As DevExpress.XtraWizard.WizardPage
    Friend WithEvents txtFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents chkIlkSatir As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSheets As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secField As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSablon As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnSablonCikart As DevExpress.XtraEditors.SimpleButton
End Class
