Imports ObredexCommon
Public Class FrmListRenk
    Private Sub FrmListRenk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The grid helper here and the save/restore object below both work on the same
            ' GridViewRenkListesi instance.
            Dim gridKullan = New Obredex.Views.Grid(GridViewRenkListesi)
            gridKullan.ListeAyar(45, True)
            'Grid seçimleri belleğe alıyoruz.
            Dim Duzenle = New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            ' The grid is passed in under the name "Renk Listesi", alongside the layout path and
            ' user code given above.
            Duzenle.EventObject(GridViewRenkListesi, "Renk Listesi")

        Catch ex As Exception

        End Try
    End Sub
End Class
