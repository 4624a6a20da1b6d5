' Designer half of the FrmPartiKarti DevExpress form: it declares the editors, labels, bar buttons
' and tab pages as WithEvents fields so handlers can bind to them, and releases the designer's
' component container when the form is disposed.
Imports System.Data.SqlClient
Imports ObredexCariForms.ObredexFormLib
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Code
Imports ObredexCommon.Obredex.Functions
Imports ObredexCommon.Obredex.Grids
Imports ObredexCommon.Obredex.Sql
Imports ObredexCommon.Obredex.Sql.Kayit
Imports ObredexCommon.Obredex.Sql.Listeleme
Imports ObredexCommon.Obredex.Yetki
Imports System.Text


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmPartiKarti
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's disposal still runs if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing is True), not
            ' during finalization, and only when one was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag lets the base XtraForm release its own controls and handles.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents lblaciklama3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblaciklama2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblaciklama1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtaciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaciklama4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtaciklama5 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A LookUpEdit picks its value from a drop-down list, unlike the plain text editors around it.
    ''' </summary>
    Friend WithEvents txtcalflag As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtdurum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnIlk As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetayBilgi As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnKayitBilgi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A ButtonEdit is a text box with embedded buttons that raise their own click events.
    ''' </summary>
    Friend WithEvents txtPartiKod As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents UserDocument1 As ObredexComponents.userDocument


End Class
