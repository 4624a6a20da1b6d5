' Recalculates and fills a stock slip line in the GridViewsStokFisKalem grid after one of its
' cells changes, choosing what to do from the changed column's field name. Stock, barcode,
' similar-code, special-code and lot entries are resolved to a stock code and handed to UrunGetir,
' and an account code goes to CariGetir. Quantity, price and amount edits recompute each other
' within the row, and a price-type edit reads a price from STKFIYAT. The shared Baglan connection
' and komut command are used for the lookups, and kolonbekle is raised around the method's own
' cell writes. AltToplam runs at the end unless a price lookup fails or an exception occurs.
Imports ObredexCommon.Islemler
Imports Convert = System.Convert

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes the grid's change arguments: e.Column.FieldName picks the branch, e.Value is the new
    ''' text, and e.RowHandle or the focused row is the row read and written.
    ''' </summary>
    Public Sub YanTopla(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Try
            ' A cleared cell (Nothing) becomes an empty string, so the blank checks below treat
            ' cleared and empty cells the same way.
            Dim cell As String = If(e.Value Is Nothing, "", e.Value.ToString())
            Dim cellAdi As String = e.Column.FieldName
            Dim miktar1, miktar2 As Decimal
            ' Both quantities are read from the row before the branch runs, with blank counting as
            ' 0. The quantity branches compare the edited value against the other stored one to
            ' decide which way to convert. Text that CDec cannot parse throws and ends in the
            ' Catch below.
            miktar1 = If(String.IsNullOrWhiteSpace(Convert.ToString(GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARMIKTAR"))), 0, CDec(GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARMIKTAR")))
            miktar2 = If(String.IsNullOrWhiteSpace(Convert.ToString(GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARMIKTAR2"))), 0, CDec(GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARMIKTAR2")))
            Select Case cellAdi
                Case "STKHARSTKKOD"
                    Select Case cell
                        ' Clearing the stock code also blanks the stock name and unit.
                        Case ""
                            kolonbekle = True
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKKOD", "")
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKCINS", "")
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARSTKBRM", "")
                            kolonbekle = False
                        Case Else
                            Dim sayi As Integer
                            Dim sonKod As String

                            If Baglan.State = ConnectionState.Closed Then Baglan.Open()
                            komut.Connection = Baglan
                            komut.Parameters.Clear()
                            ' An asterisk typed by the user becomes a SQL wildcard, and the query
                            ' wraps the pattern in % as well. For example "AB*12" matches any row
                            ' whose "code name" text contains "AB" followed later by "12".
                            komut.Parameters.AddWithValue("@ara", Replace(cell, "*", "%"))
                            komut.CommandText = "Select COUNT(*) from " & ObredexCommon.Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + ISNULL(STKCINSI,'') LIKE '%' + @ara + '%'"
                            sayi = CInt(komut.ExecuteScalar)

                            ' The typed text is replaced only when exactly one card matches. With
                            ' zero or several matches, the raw text goes to UrunGetir unchanged.
                            If sayi = 1 Then
                                komut.CommandText = "Select top 1 STKKOD from " & ObredexCommon.Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD + ' ' + ISNULL(STKCINSI,'') LIKE '%' + @ara + '%'"
                                sonKod = CStr(komut.ExecuteScalar)
                                ' The connection is closed only on the unique-match path. The
                                ' other path leaves it open for UrunGetir.
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                UrunGetir(sonKod)
                            Else
                                UrunGetir(cell)
                            End If
                    End Select
                Case "STKHARMIKTAR"
                    ' miktar1 takes the newly typed value, while miktar2 keeps the second quantity
                    ' already stored in the row.
                    miktar1 = If(String.IsNullOrWhiteSpace(cell), 0, CDec(cell))
                    Dim stkKod As String = Convert.ToString(GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARSTKKOD")).Trim
                    ' The second and third quantities are filled in only when the second is still
                    ' zero and a stock code exists, so a second quantity already entered is never
                    ' overwritten. Example: typing 5 with STKHARMIKTAR2 at 0 asks MiktarConvert
                    ' for the Miktar2 side of 5 units of that stock.
                    If miktar1 <> 0 AndAlso miktar2 = 0 AndAlso stkKod <> "" Then
                        Dim mik As ObredexCommon.Obredex.Calculate.Hesapla = New ObredexCommon.Obredex.Calculate.Hesapla
                        Dim miktars As ObredexCommon.Obredex.Calculate.Hesapla.Miktars = mik.MiktarConvert(ObredexCommon.Obredex.Calculate.Hesapla.MiktarType.Miktar2, miktar1, stkKod, ObredexCommon.Islemler.Command)
                        Try
                            kolonbekle = True
                            GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARMIKTAR2", miktars.Miktar2)
                            GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARMIKTAR3", miktars.Miktar3)
                        Finally
                            kolonbekle = False
                        End Try
                    End If

                    ' The amount is recomputed on every first-quantity edit, whether or not a
                    ' conversion ran. Example: 5 × price 12.50 gives 62.50.
                    Dim val As Object = GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARFIYAT")
                    Dim deger As Decimal = If(String.IsNullOrWhiteSpace(Convert.ToString(val)), 0, CDec(val))
                    Try
                        kolonbekle = True
                        GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARTUTAR", miktar1 * deger)
                    Finally
                        kolonbekle = False
                    End Try
                Case "STKHARMIKTAR2"
                    miktar2 = If(String.IsNullOrWhiteSpace(cell), 0, CDec(cell))
                    Dim stkKod As String = Convert.ToString(GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARSTKKOD")).Trim
                    ' This mirrors the first-quantity case. When the first quantity is still zero,
                    ' it and the third quantity are derived from the second.
                    If miktar2 <> 0 AndAlso miktar1 = 0 AndAlso stkKod <> "" Then
                        Dim mik As ObredexCommon.Obredex.Calculate.Hesapla = New ObredexCommon.Obredex.Calculate.Hesapla
                        Dim miktars As ObredexCommon.Obredex.Calculate.Hesapla.Miktars = mik.MiktarConvert(ObredexCommon.Obredex.Calculate.Hesapla.MiktarType.Miktar1, miktar2, stkKod, ObredexCommon.Islemler.Command)
                        Try
                            kolonbekle = True
                            GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARMIKTAR", miktars.Miktar)
                            GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARMIKTAR3", miktars.Miktar3)
                            ' The converted first quantity drives the amount, because the amount
                            ' here is always first quantity × price.
                            miktar1 = miktars.Miktar
                            Dim val As Object = GridViewsStokFisKalem.GetRowCellValue(e.RowHandle, "STKHARFIYAT")
                            Dim deger As Decimal = If(String.IsNullOrWhiteSpace(Convert.ToString(val)), 0, CDec(val))
                            GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARTUTAR", miktar1 * deger)
                        Finally
                            kolonbekle = False
                        End Try
                    End If
                Case "STKHARFIYAT"
                    ' The amount is recomputed from the new price and the focused row's first
                    ' quantity, with a blank quantity giving an amount of 0.
                    Dim deger As Decimal = If(cell = "", 0, CDec(cell)) * If(GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARMIKTAR").ToString().Trim = "", 0, CDec(GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARMIKTAR")))
                    kolonbekle = True
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARTUTAR", deger)
                    kolonbekle = False
                Case "STKHARTUTAR"
                    ' An amount edit works backwards to a unit price.
                    Dim tutar As Decimal = If(cell = "", 0, CDec(cell))
                    Dim miktar As Decimal = If(GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARMIKTAR").ToString().Trim = "", 0, CDec(GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARMIKTAR")))
                    kolonbekle = True
                    ' A zero quantity is first set to 1 so the division has a divisor. Example:
                    ' amount 100 with quantity 0 gives quantity 1 and price 100; with quantity 4
                    ' the price is 25.
                    If miktar = 0 Then
                        GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARMIKTAR", 1)
                        miktar = 1
                    End If
                    GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARFIYAT", tutar / miktar)
                    kolonbekle = False
                Case "STKHARFIYTIP"
                    ' Turns a price-type number into a row price by reading STKFIYAT for the row's
                    ' stock code.
                    Dim stkKod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    ' Without a stock code, a non-blank price type only shows a warning and the
                    ' branch ends.
                    If stkKod = "" Then
                        If cell.ToString.Trim <> "" Then Msg.Mesaj("Lütfen Stok Seçimi Yapınız ...", True)
                        Exit Select
                    End If
                    ' 0 is a card's "no automatic price type" (UrunGetir writes it), not a price number.
                    If cell.ToString.Trim = "" Or cell.ToString.Trim = "0" Then Exit Select
                    If Baglan.State = ConnectionState.Closed Then Baglan.Open()
                    komut.Connection = Baglan
                    komut.Parameters.Clear()
                    komut.Parameters.AddWithValue("@stkkod", stkKod)
                    komut.Parameters.AddWithValue("@fiyno", cell)
                    komut.CommandText = "select top 1 STKFIYTUTAR,STKFIYKDVFLAG,STKFIYKDVNO from " & ObredexCommon.Islemler.SirketName & "..STKFIYAT WHERE STKFIYSTKKOD=@stkkod AND STKFIYNO=@fiyno"
                    Dim dr As SqlClient.SqlDataReader = komut.ExecuteReader
                    Try
                        If dr.Read Then
                            Dim fiyat As Decimal = 0
                            Dim kdv As Decimal
                            ' Flag "1" marks a stored price that includes VAT. The row's VAT rate
                            ' is set from STKFIYKDVNO and the price is reduced to its net value.
                            ' Example: 118 at rate 18 gives 118 / 1.18 = 100.
                            If dr("STKFIYKDVFLAG").ToString.Trim = "1" Then
                                kdv = CInt(dr("STKFIYKDVNO").ToString.Trim)
                                kolonbekle = True
                                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARKDVYUZ", kdv)
                                kolonbekle = False
                                fiyat = dr("STKFIYTUTAR").ToString.Trim
                                fiyat = fiyat / ((kdv / 100) + 1)
                            Else
                                fiyat = dr("STKFIYTUTAR").ToString.Trim
                            End If

                            ' As with an amount edit, a zero quantity becomes 1 before the price
                            ' is written.
                            Dim miktar As Decimal = If(GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARMIKTAR").ToString.Trim = "", 0, CDec(GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARMIKTAR")))
                            If miktar = 0 Then
                                GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARMIKTAR", 1)
                                miktar = 1
                            End If
                            ' The price is written with kolonbekle lowered, unlike the VAT rate
                            ' write above.
                            kolonbekle = False
                            GridViewsStokFisKalem.SetFocusedRowCellValue("STKHARFIYAT", fiyat)
                            dr.Close()
                        Else
                            dr.Close()
                            ' When no price exists for that number, an error is shown and Exit Sub
                            ' skips AltToplam. The Finally block still runs.
                            Msg.Hata(cell.ToString & " Nolu Fiyat Bulunamadı ...")
                            Exit Sub
                        End If
                    Finally
                        ' Runs on every exit from the Try, including Exit Sub and exceptions, so
                        ' the reader is closed even when the code above fails before reaching its
                        ' own Close.
                        dr.Close()
                    End Try
                Case "STKHARBARKOD"
                    ' The barcode is looked up only while the row has no stock code yet. A row
                    ' that already has one keeps its stock, and only the connection is reopened.
                    Dim stkkod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    If cell.ToString.Trim = "" Then
                    Else
                        ' The shared connection is closed if open and then opened again, so the
                        ' reader below starts on a fresh connection.
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Baglan.Open()
                        komut.Connection = Baglan
                        If stkkod = "" Then
                            komut.Parameters.Clear()
                            komut.Parameters.AddWithValue("@barkod", e.Value.ToString.Trim)
                            komut.CommandText = "select TOP 1 STKBARSTKKOD from " & ObredexCommon.Islemler.SirketName & "..STKBARKOD WHERE STKBARKOD=@barkod"
                            Dim dr As SqlClient.SqlDataReader = komut.ExecuteReader
                            If dr.Read Then
                                stkkod = dr("STKBARSTKKOD").ToString.Trim
                                dr.Close()
                                UrunGetir(stkkod)
                            Else
                                dr.Close()
                                ' When the barcode is not found, the barcode list form is shown.
                                ' On OK, the first selected barcode is written into the edited
                                ' cell.
                                Dim stkbar As FrmListStkBarkod = New FrmListStkBarkod(True)
                                If stkbar.ShowDialog() = DialogResult.OK Then
                                    GridViewsStokFisKalem.SetFocusedRowCellValue(e.Column, stkbar.Result.Item(0).BarkodKod)
                                End If
                            End If
                        End If
                    End If
                Case "STKHARBENZERKOD"
                    ' This resolves a similar-item code through STKDETAY rows of detail type
                    ' Benzer, matched on STKDETBKOD.
                    Dim stkkod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    If cell.ToString.Trim = "" Then
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Baglan.Open()
                        komut.Connection = Baglan
                        komut.Parameters.Clear()
                        komut.Parameters.AddWithValue("@bkod", cell.ToString.Trim)
                        komut.CommandText = "select top 1 * from " & ObredexCommon.Islemler.SirketName & "..STKDETAY WITH(NOLOCK) WHERE STKDETTIP='" & ObredexCommon.Obredex.Enums.Eta.StokDetayTip.Benzer & "' and STKDETBKOD=@bkod"
                        Dim dr As SqlClient.SqlDataReader = komut.ExecuteReader
                        If dr.Read Then
                            ' A match gives the stock code from STKDETSKOD, and the product is
                            ' loaded with the connection closed.
                            stkkod = dr("STKDETSKOD").ToString.Trim
                            dr.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            UrunGetir(stkkod)
                        Else
                            dr.Close()
                            ' With no match, the detail list for type Benzer is shown, and on OK
                            ' the first result's DetayKod replaces the typed code.
                            Dim stkdet As FrmListStkDet = New FrmListStkDet(ObredexCommon.Obredex.Enums.Eta.StokDetayTip.Benzer, True)
                            If stkdet.ShowDialog = DialogResult.OK Then
                                GridViewsStokFisKalem.SetFocusedRowCellValue(e.Column, stkdet.Result.Item(0).DetayKod)
                            End If
                        End If
                    End If
                Case "STKHARPARTINO"
                    Dim stkkod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    Dim partikod As String = cell.Trim
                    If partikod <> "" Then
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Baglan.Open()
                        ' A local SqlCommand shadows the shared komut here. It starts with no
                        ' parameters, so no Parameters.Clear is needed.
                        Dim komut As New SqlClient.SqlCommand
                        komut.Connection = Baglan
                        ' With no stock code on the row, the lot number finds the stock code among
                        ' PARTI records of program type PlasiyerHareket.
                        If stkkod = "" Then
                            komut.Parameters.AddWithValue("@partikod", partikod)
                            komut.CommandText = "select PARTIKAYKOD FROM " & ObredexCommon.Islemler.SirketName & "..PARTI  WITH(NOLOCK) WHERE " &
                                                " PARTIKAYPROG='" & ObredexCommon.Obredex.Enums.Eta.PartiKayTipProg.PlasiyerHareket & "' AND " &
                                                " PARTIKOD=@partikod"
                            Dim rdr As SqlClient.SqlDataReader = komut.ExecuteReader
                            If rdr.Read Then
                                stkkod = rdr("PARTIKAYKOD").ToString.Trim
                                rdr.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                kolonbekle = True
                                ' The typed lot value is written back to the cell with kolonbekle
                                ' raised before UrunGetir loads the product for the found stock
                                ' code.
                                GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, e.Column, e.Value.ToString)
                                kolonbekle = False
                                UrunGetir(stkkod)
                            Else
                                rdr.Close()
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            End If
                        Else
                            ' With a stock code present, the query only checks that this lot
                            ' belongs to that stock. A match changes nothing in the row.
                            komut.Parameters.AddWithValue("@stkkod", stkkod)
                            komut.Parameters.AddWithValue("@partikod", partikod)
                            komut.CommandText = "select PARTIKAYKOD FROM " & ObredexCommon.Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKAYPROG='" & ObredexCommon.Obredex.Enums.Eta.PartiKayTipProg.PlasiyerHareket & "' and PARTIKAYKOD=@stkkod AND PARTIKOD=@partikod"
                            Dim rdr As SqlClient.SqlDataReader = komut.ExecuteReader
                            If rdr.Read Then
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            Else
                                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                                ' When the lot is not found for the stock and the typed text
                                ' differs from the stock code, the lot list for that stock is
                                ' shown. On OK, its first lot replaces the cell value with
                                ' kolonbekle raised.
                                If stkkod <> partikod Then
                                    Dim parti As FrmListParti = New FrmListParti(stkkod, True)
                                    If parti.ShowDialog() = DialogResult.OK Then
                                        kolonbekle = True
                                        GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, e.Column, parti.Result.Item(0).PartiKod.ToString)
                                        kolonbekle = False
                                    End If
                                End If
                            End If
                        End If
                    End If
                Case "STKHAROZDESKOD"
                    ' This works the same way as the similar-code branch, but matches STKDETAY
                    ' rows of detail type Oz.
                    Dim stkkod As String = GridViewsStokFisKalem.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
                    If cell.ToString.Trim = "" Then
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Baglan.Open()
                        komut.Connection = Baglan
                        komut.Parameters.Clear()
                        komut.Parameters.AddWithValue("@bkod", cell.ToString.Trim)
                        komut.CommandText = "select top 1 * from " & ObredexCommon.Islemler.SirketName & "..STKDETAY WITH(NOLOCK) WHERE STKDETTIP='" & ObredexCommon.Obredex.Enums.Eta.StokDetayTip.Oz & "' and STKDETBKOD=@bkod"
                        Dim dr As SqlClient.SqlDataReader = komut.ExecuteReader
                        If dr.Read Then
                            stkkod = dr("STKDETSKOD").ToString.Trim
                            dr.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            UrunGetir(stkkod)
                        Else
                            dr.Close()
                            Dim stkdet As FrmListStkDet = New FrmListStkDet(ObredexCommon.Obredex.Enums.Eta.StokDetayTip.Oz, True)
                            If stkdet.ShowDialog = DialogResult.OK Then
                                GridViewsStokFisKalem.SetFocusedRowCellValue(e.Column, stkdet.Result.Item(0).DetayKod)
                            End If
                        End If
                    End If
                Case "STKHARCARKOD"
                    ' A non-empty account code is passed to CariGetir. A cleared code blanks the
                    ' account title in the same row.
                    Dim carkod As String = cell
                    If carkod <> "" Then
                        CariGetir(carkod)
                    Else
                        GridViewsStokFisKalem.SetRowCellValue(e.RowHandle, "STKHARCARUNVAN", "")
                    End If
            End Select
            ' Runs after every branch that completes normally, so the slip totals reflect the
            ' edited line.
            AltToplam()
        Catch ex As Exception
            ' An exception can leave the flag raised partway through a branch, so it is lowered
            ' here before the error is shown.
            kolonbekle = False
            Msg.Hata(ex)
        End Try
    End Sub
End Class
