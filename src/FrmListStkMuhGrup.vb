' Lists the SMGITEMNO = 0 rows of the STKMUHGRUP table in the company database named by
' Islemler.SirketName, narrowed by the search box, and hands the chosen code and name back to the
' caller. Load fills the grid first and then applies the saved layout and grid settings. Each
' change to txtAra re-runs Liste. Double-click or Enter on a data row appends a Result to IResult
' and sets DialogResult to OK; Escape closes the form.
Imports ObredexCommon

Public Class FrmListStkMuhGrup

    ''' <summary>
    ''' One connection is shared by every Liste call and opened and closed around each query.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    ''' <summary>
    ''' The caller reads this after the dialog returns; it is never cleared, so each accepted pick
    ''' adds another entry.
    ''' </summary>
    Public IResult As New List(Of Result)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

    ''' <summary>
    ''' Form Sonucu Olusacak 
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Result
        Public Property Kod As String
        Public Property Adi As String

    End Class

    Private Sub FrmListMuhGrup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Liste()

            Dim varSave As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
            varSave.EventObject(GridViewListStkMuhGrup, Me.Name)

            Dim ObredexGrid As New Obredex.Views.Grid(GridViewListStkMuhGrup)
            ObredexGrid.ListeAyar(45, True)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub Liste()
        Try
            ' Closes a connection left open so that Open does not fail.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim cmd = New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' The search matches code and name joined by a space, so one term can hit either
            ' column.
            cmd.CommandText = "SELECT * FROM " & Islemler.SirketName & "..STKMUHGRUP where " & _
                "SMGITEMNO=0 and " & _
                " SMGGRUPKOD + ' ' + SMGGRUPADI like '%' + @Ara + '%' order by SMGGRUPKOD"
            ' A typed "*" becomes the SQL wildcard, so "A*B" gives the pattern '%A%B%'. Blank text
            ' gives '%%', which matches every row.
            cmd.Parameters.AddWithValue("@Ara", txtAra.Text.Trim.Replace("*", "%"))

            Dim dta As New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            dta.Fill(dt)
            GridControl1.DataSource = dt

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            ' A negative handle means no data row is focused, so nothing is returned.
            If GridViewListStkMuhGrup.FocusedRowHandle >= 0 Then
                IResult.Add(New Result With {
                                                  .Adi = GridViewListStkMuhGrup.GetFocusedRowCellValue("SMGGRUPADI").ToString.Trim,
                                                  .Kod = GridViewListStkMuhGrup.GetFocusedRowCellValue("SMGGRUPKOD").ToString.Trim
                                                })
                DialogResult = Windows.Forms.DialogResult.OK
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            Dim varExport As New ObredexForms.FrmExport(GridViewListStkMuhGrup, Text)
            varExport.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewListStkMuhGrup.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Close()
            ' Enter reuses the double-click handler, so both keep the same checks.
            If e.KeyCode = Keys.Enter Then GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
