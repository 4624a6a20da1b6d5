' Part of a DevExpress form that declares grid columns, a list-refresh helper, detailed-filter
' state, and a cancellation source and version counter kept for the inline batch-detail section;
' only field declarations appear here.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports LannoTra.Filtreler

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmListDepoBakiye
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods elsewhere in this partial class attach handlers to these columns
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEPSTKBAKIYE3 As DevExpress.XtraGrid.Columns.GridColumn

    Private ListeYenileme As ListeYenilemeYoneticisi

#Region "Detayli Filtre"
    ''' <summary>
    ''' Boolean fields in this region start False and object fields start Nothing until other code
    ''' assigns them.
    ''' </summary>
    Private uygulananFiltre As ListeFiltreDurumu
    Private detayliFiltreHazir As Boolean
    Private oncekiSerbestKriter As DevExpress.Data.Filtering.CriteriaOperator
    Private listeYuklemesiBasarili As Boolean

#End Region

#Region "Inline-Expand Parti Detay (GridColumnDetay)"
    Private PartiListesiYenileniyor As Boolean

    ' --- Eszamanlilik (concurrency) korumasi ---
    Private PartiDetayIptali As Threading.CancellationTokenSource
    ''' <summary>
    ''' Starts at 0 like any Integer field.
    ''' </summary>
    Private PartiDetaySurumu As Integer
#End Region
End Class
