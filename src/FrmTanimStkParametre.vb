' Declares the controls of a DevExpress XtraForm whose class is split over partial files, followed
' by three private fields for the form's own state. The DesignerGenerated attribute marks this
' part as maintained by the Windows Forms designer. Two tab pages each carry a grid with its
' GridView and columns, and a standalone bar dock plus two split containers hold a further grid
' with ten columns. Every control field is WithEvents, so handlers elsewhere in the class can
' attach to them through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTanimStkParametre
    Inherits DevExpress.XtraEditors.XtraForm

    'Gerekli Windows Form Tasarımcısı bileşeni.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' MarkaSayfasi, its group control, GridStokTuruMarka, ViewStokTuruMarka and the four columns
    ''' below make up one tab's grid.
    ''' </summary>
    Friend WithEvents MarkaSayfasi As System.Windows.Forms.TabPage
    Friend WithEvents GrpStokTuruMarkalari As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridStokTuruMarka As DevExpress.XtraGrid.GridControl
    Friend WithEvents ViewStokTuruMarka As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColStokTuruMarkaID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColStokTuruMarkaTuruID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColStokTuruMarkaAdi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColStokTuruMarkaSira As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Ten fields (tab, grid, view and six columns) belong to the second tab's grid.
    ''' </summary>
    Friend WithEvents SayacSayfasi As System.Windows.Forms.TabPage
    Friend WithEvents GridSayac As DevExpress.XtraGrid.GridControl
    Friend WithEvents ViewSayac As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColSayacID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSayacKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSayacAd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSayacKodOneki As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSayacSonNumara As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSayacGuncelleme As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DockStokTuru As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GrpStokTurleri As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridStokTuru As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColTuruID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruKod As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruAd As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruKodOneki As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruSayacHane As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruBaslangicNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruSira As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruCinsSerbest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruAktif As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTuruAciklama As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' GridView1 keeps the designer's default name, so nothing here ties it to a particular grid.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView

    ' Bu kısım formun genel nesnelerini tanımlar

    Private StokTuruMarkalari As DataTable
    ''' <summary>
    ''' Unlike the fields above, this one is not WithEvents and is not a control, so only the form's
    ''' own code sets it.
    ''' </summary>
    Private Yukleniyor As Boolean
    ''' <summary>
    ''' A RepositoryItemLookUpEdit is an editor template that grid columns can share as their
    ''' in-place editor. It lacks WithEvents, so its events need AddHandler rather than Handles.
    ''' </summary>
    Private EtaKodSecimi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
