' Declares part of a designer-generated partial form class derived from the DevExpress XtraForm: a
' set of DevExpress grid column fields and three integer fields that the other parts of the class
' can read and set.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports ObredexCariForms
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Kisit
Imports ObredexCommon.Obredex.Yetki
Imports ObredexComponents
Imports ObredexFaturaForms
Imports ObredexIrsaliyeForms
Imports ObredexMuhasebeForms


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmListStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes each column visible to code in the same assembly and lets any part
    ''' of this partial class handle its events with a Handles clause; each field stays Nothing
    ''' until assigned.
    ''' </summary>
    Friend WithEvents colSTKHARISKYUZ4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARISKYUZ5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARVADETAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARACIKLAMA3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARFIYTIP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVFIYAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARBARKOD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTKHARDOVKUR As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Dim at class level declares a private field, so GcFlag, OzelFis and DepoFlag each start at
    ''' zero for every new form instance.
    ''' </summary>
    Dim GcFlag As Integer
    Dim OzelFis As Integer
    Dim DepoFlag As Integer

End Class
