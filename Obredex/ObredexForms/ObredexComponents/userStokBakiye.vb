Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexForms

Namespace ObredexComponents
    ''' <summary>The warehouse balances (DEPSTKKART, with the DEPO names) of one stock item.</summary>
    Public Class userStokBakiye
        Inherits UserControl
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)

        Public Sub New()
            ' The grid columns match the aliases of the SELECT in Getir.
            Kolonlar(GridView1, "DEPSTKDEPOKOD:Depo|DEPADI:Depo Adı|DEPSTKBAKIYE:Bakiye")
            Controls.Add(GridControl1)
        End Sub

        ''' <summary>Lists the balances of stkKod; "" clears the list.</summary>
        Public Sub Getir(stkKod As String)
            Try
                ' Nothing or blank clears the grid without a query.
                If If(stkKod, "").Trim = "" Then GridControl1.DataSource = Nothing : Exit Sub
                ' The LEFT JOIN keeps balance rows whose warehouse code has no DEPO row, with an
                ' empty DEPADI; the code is trimmed before it is passed.
                GridControl1.DataSource = Tablo("SELECT B.DEPSTKDEPOKOD, D.DEPADI, B.DEPSTKBAKIYE FROM " & S("DEPSTKKART") & " B WITH(NOLOCK) LEFT JOIN " & S("DEPO") &
                    " D WITH(NOLOCK) ON D.DEPKOD=B.DEPSTKDEPOKOD WHERE B.DEPSTKSTKKOD=@STKKOD ORDER BY B.DEPSTKDEPOKOD", "@STKKOD", stkKod.Trim)
            Catch ex As Exception
                ' On error the grid keeps its previous contents and the error is shown.
                Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
