' Partial class: declares the designer-owned controls of an XtraForm named FrmDepoTalKarsila,
' together with three private fields holding an integer list and two MdlFisTip values. The lookups
' txtKaynak, txtCikisDepo, txtGirisDepo and lookGirenDepo, the inputs txtMiktar, txtKalMiktar,
' txtStkBarkod, txtStkSeriNo and txtTakipNo, and the buttons txtEkle and btnTopluEkle are all
' WithEvents fields, so handlers tied to them with Handles clauses anywhere in this class are
' wired automatically.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports ObredexCommon
Imports System.Data.SqlClient
Imports ObredexComponents.Listeler
Imports DevExpress.XtraRichEdit
Imports System.ComponentModel
Imports ObredexResources
Imports ObredexResources.i18n
Imports ObredexComponents.Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDepoTalKarsila
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, and WithEvents moves
    ''' Handles-bound handlers to whatever instance is assigned to the field later.
    ''' </summary>
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtKaynak As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtEkle As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtKalMiktar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtStkSeriNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStkBarkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' btnKaldir is a repository item, not a placed control, so it takes effect only once a grid
    ''' column uses it as its editor.
    ''' </summary>
    Friend WithEvents btnKaldir As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCikisDepo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtGirisDepo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookGirenDepo As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Like btnKaldir, this text editor template appears only in grid columns that reference it.
    ''' </summary>
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnTopluEkle As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' txtMiktar is a CalcEdit, which holds a numeric value, while txtKalMiktar is a plain TextEdit
    ''' whose value is text.
    ''' </summary>
    Friend WithEvents txtMiktar As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTakipNo As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' A class-level Dim is private, and with no initializer the list stays Nothing until it is
    ''' assigned.
    ''' </summary>
    Dim List As List(Of Integer)
    ''' <summary>
    ''' Neither MdlFisTip field has an initializer, so each holds its type's default value until it
    ''' is assigned.
    ''' </summary>
    Private TipGenel As Obredex.Data.Eta.Models.MdlFisTip.StokGenel
    Private TipFis As Obredex.Data.Eta.Models.MdlFisTip.Stok

End Class
