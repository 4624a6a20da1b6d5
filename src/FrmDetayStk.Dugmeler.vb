Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObredexCommon

Partial Public Class FrmDetayStk
    Inherits XtraForm

#Region "Menu"
    ''' <summary>
    ''' Opens the card for stkkod, the code stored by the constructor. ShowDialog blocks this form
    ''' until the card closes.
    ''' </summary>
    Private Sub btnUrunKarti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnUrunKarti.ItemClick
        Try
            Dim Form As New FrmStkKart2
            ' Loads the card for this stock code before showing it modally.
            Form.Eski(stkkod)
            Form.ShowDialog()
        Catch ex As Exception
            ' Errors from creating, loading or showing the card are reported through Msg, not
            ' raised.
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, as Escape and the group's custom button also do.
    ''' </summary>
    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
#End Region

End Class
