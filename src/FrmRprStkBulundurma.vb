' Declares fields for a DevExpress form marked as designer-generated: a component container, two
' toolbar bar buttons and two banded grid columns.
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Convert
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.General
Imports ObredexCommon.Obredex.Kisit
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRprStkBulundurma
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the assembly reach these items and lets Handles clauses
    ''' bind to their events.
    ''' </summary>
    Friend WithEvents btnDepoTransfer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatinalmaTalep As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

End Class
