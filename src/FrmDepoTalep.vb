Imports ObredexCommon
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Controls
Imports ObredexCommon.Obredex.Classes
Imports DevExpress.Utils.Menu
Imports ObredexFaturaForms
Imports ObredexIrsaliyeForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmDepoTalep
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that handlers in this form can attach through Handles clauses; Friend
    ''' lets any code in the same assembly reach these grid columns.
    ''' </summary>
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A BarSubItem opens a drop-down of other bar items, while a BarButtonItem raises ItemClick
    ''' when pressed.
    ''' </summary>
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnKayitBilgisi As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A grid column shows values only after it is added to a view's Columns and bound through
    ''' FieldName or unbound data.
    ''' </summary>
    Friend WithEvents colKARSILANANMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colKALANMIKTAR As DevExpress.XtraGrid.Columns.GridColumn

End Class
