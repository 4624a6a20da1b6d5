Imports ObredexCommon.Obredex.Editors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports ObredexResources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRprStkFiyat
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents secPicture As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit

    ''' <summary>
    ''' These fields are not WithEvents, so no Handles clause can bind to their events. They are
    ''' also not created in this declaration, so each one is Nothing until it is assigned. Code that
    ''' uses the connection, the command or Msg before then gets a NullReferenceException.
    ''' </summary>
    Private Baglan As SqlConnection
    Private komut As SqlCommand
    Private Msg As ObredexCommon.Obredex.Editors.Messages

    ''' <summary>
    ''' Bekle is Public, so code outside the form can read or set it. It starts as False until
    ''' something assigns it.
    ''' </summary>
    Public Bekle As Boolean
End Class
