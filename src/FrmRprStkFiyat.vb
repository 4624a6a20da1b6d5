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
    ''' created here, as the sibling reports create theirs.
    ''' </summary>
    Private Baglan As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
    Private komut As New SqlCommand
    Private Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    ''' <summary>
    ''' Bekle is Public, so code outside the form can read or set it. It starts as False until
    ''' something assigns it.
    ''' </summary>
    Public Bekle As Boolean
End Class
