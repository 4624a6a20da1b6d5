' Lists lot balances: it sums stock movements per lot in up to five quantity measures and shows
' them in a grid, then either opens the chosen lot's card or hands the lot back to a caller. The
' constructor formats the quantity columns and loads captions. Load fills the grid, restores its
' layout and shows or hides Bar2 according to FormDialog. Liste runs again on every search-text
' change and on refresh, each time rebuilding the SQL from txtAra and the module restriction
' fragment. Double-click, Enter and the edit button all go through GridControl1_DoubleClick, which
' in dialog mode fills Result, and otherwise checks that the PARTI row exists on its own
' connection before opening FrmPartiKarti.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars

Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms

Public Class FrmListPartiBakiye
    ''' <summary>
    ''' One row picked in dialog mode: PartiKod is taken from the PARTIKOD column and StkKod from
    ''' the PARTIKAYKOD column, not from a stock-code column.
    ''' </summary>
    Public Class IResult
        Public Property PartiKod As String
        Public Property StkKod As String
    End Class

    ''' <summary>
    ''' Gets one entry per double-click in dialog mode and is never cleared in this form, so the
    ''' caller reads it once DialogResult is OK.
    ''' </summary>
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' A connection separate from Command, built from the same connection string; only the
    ''' existence check in GridControl1_DoubleClick opens it, and that method's Finally closes it.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)

    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)

    ''' <summary>
    ''' False unless changed from outside; when True, double-click returns the row through Result
    ''' instead of opening a card, and Bar2 is hidden on load.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' Yetki gates listing, editing and new records. Kisit supplies the extra WHERE text that Liste
    ''' appends.
    ''' </summary>
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Dim Kisit As New ObredexCommon.Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)

    ''' <summary>
    ''' Any exception in the constructor is dropped without a message. BaslikGetir still reports its
    ''' own errors through Msg.
    ''' </summary>
    Public Sub New()
        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        Try
            InitializeComponent()
            ' The fifteen in, out and balance columns for the five measures all get the same
            ' Miktar number format.
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colBAKIYE, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colBAKIYE2, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colBAKIYE3, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colBAKIYE4, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colBAKIYE5, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colCIKIS, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colCIKIS2, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colCIKIS3, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colCIKIS4, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colCIKIS5, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colGIRISMIK, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colGIRISMIK2, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colGIRISMIK3, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colGIRISMIK4, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            ObredexCommon.Obredex.Editors.HaneBoy.Column(colGIRISMIK5, ObredexCommon.Islemler.HaneBoy.Miktar, ObredexCommon.Obredex.Editors.HaneBoy.ButtonType.Normal)
            BaslikGetir()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The grid is filled before its saved layout is applied and before the view settings run.
    ''' </summary>
    Private Sub FrmListParti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call Liste()
            Dim Layout As New ObredexCommon.Obredex.Editors.SaveRestore(LayoutPath, KulKod)
            Layout.EventObject(GridViewPartiBakiyeListesi, "Parti Bakiye Listesi")
            Dim GridView As New ObredexCommon.Obredex.Views.Grid(GridViewPartiBakiyeListesi, BarManager1)
            GridView.ListeAyar(50, True)
            If FormDialog = True Then
                Bar2.Visible = False
            Else
                Bar2.Visible = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Permission is checked first; if it is refused, the grid keeps whatever rows it last showed.
    ''' Example of one lot in one depot with movements flag 1 of 100, flag 2 of 30 and flag 1 of 20:
    ''' GIRISMIK is 120, CIKIS is 30 and PARTIBAKIYE is 90, and the same holds for measures 2 to 5.
    ''' </summary>
    Sub Liste()
        Try
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.Listeleme, True) = False Then Exit Sub
            ' The returned text is placed right after "WHERE 1=1 ", so it must be empty or start
            ' with a condition joiner such as AND.
            Dim StkKart As String = Kisit.ModulKontrol(ObredexCommon.Obredex.Enums.Moduller.Stok_Kartı, 1).ToString
            ' The CTE splits each movement into an in column (GCFLAG 1) and an out column (GCFLAG
            ' 2) for each measure, with nulls in measures 2 to 5 turned into 0. It joins to PARTI
            ' on lot number, drops empty lot numbers and matches the search text as "contains",
            ' with * turned into % and ' doubled. PARTIKAYCINS takes the stock name from STKKART
            ' when PARTIKAYPROG is 1, the account title from CARKART when it is 2, and NULL
            ' otherwise. STKHARSTKKOD and STKHARANADEPO are in the GROUP BY, so a lot spread over
            ' two stock codes or depots comes out as separate rows.
            Command.CommandText = 
                "WITH PARTIBAK AS " & Chr(13) & Chr(10) &
                "(" & Chr(13) & Chr(10) &
                "    SELECT PARTIACIKLAMA, STKHARSTKKOD, STKHARSTKCINS, STKHARSTKBRM, STKHARANADEPO," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END GIRIS1," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END CIKIS1,  " & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=1 THEN ISNULL(STKHARMIKTAR2, 0) ELSE 0 END GIRIS2," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=2 THEN ISNULL(STKHARMIKTAR2, 0) ELSE 0 END CIKIS2," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=1 THEN ISNULL(STKHARMIKTAR3, 0) ELSE 0 END GIRIS3," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=2 THEN ISNULL(STKHARMIKTAR3, 0) ELSE 0 END CIKIS3," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=1 THEN ISNULL(STKHARMIKTAR4, 0) ELSE 0 END GIRIS4," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=2 THEN ISNULL(STKHARMIKTAR4, 0) ELSE 0 END CIKIS4," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=1 THEN ISNULL(STKHARMIKTAR5, 0) ELSE 0 END GIRIS5," & Chr(13) & Chr(10) &
                "           CASE WHEN STKHARGCFLAG=2 THEN ISNULL(STKHARMIKTAR5, 0) ELSE 0 END CIKIS5," & Chr(13) & Chr(10) &
                "           STKHARPARTINO, STKHARGCFLAG, T2.PARTIKAYPROG, T2.PARTIKAYKOD," & Chr(13) & Chr(10) &
                "           T2.PARTIACIKLAMA1, T2.PARTIACIKLAMA2, T2.PARTIACIKLAMA3, T2.PARTIACIKLAMA4, T2.PARTIACIKLAMA5," & Chr(13) & Chr(10) &
                "           T2.PARTIOZKOD1, T2.PARTIOZKOD2, T2.PARTIOZKOD3, T2.PARTIOZKOD4, T2.PARTIOZKOD5,T2.PARTIBASTAR,T2.PARTIBITTAR," & Chr(13) & Chr(10) &
                "           T2.PARTIKOD," & Chr(13) & Chr(10) &
                "       CASE " & Chr(13) & Chr(10) &
                "           WHEN PARTIKAYPROG = '" & 1 & "' THEN (SELECT STKCINSI FROM  " & ObredexCommon.Islemler.SirketName & "..STKKART WHERE STKKOD=STKHARSTKKOD)" & Chr(13) & Chr(10) &
                "           WHEN PARTIKAYPROG = '" & 2 & "' THEN (SELECT CARUNVAN FROM  " & ObredexCommon.Islemler.SirketName & "..CARKART WHERE CARKOD=PARTIKAYKOD)" & Chr(13) & Chr(10) &
                "           ELSE NULL" & Chr(13) & Chr(10) &
                "       END AS PARTIKAYCINS" & Chr(13) & Chr(10) &
                "       FROM  " & ObredexCommon.Islemler.SirketName & "..STKHAR T1" & Chr(13) & Chr(10) &
                "       INNER JOIN " & ObredexCommon.Islemler.SirketName & "..PARTI T2 ON (T1.STKHARPARTINO=T2.PARTIKOD)" & Chr(13) & Chr(10) &
                "       AND STKHARPARTINO<>'' " & Chr(13) & Chr(10) &
                "       AND UPPER    (STKHARPARTINO) LIKE '%' + '" & txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' +'%'" & Chr(13) & Chr(10) &
                ") " & Chr(13) & Chr(10) &
                "SELECT PARTIKOD, PARTIACIKLAMA,PARTIKAYKOD,STKHARANADEPO," & Chr(13) & Chr(10) &
                "       PARTIACIKLAMA1, PARTIACIKLAMA2, PARTIACIKLAMA3, PARTIACIKLAMA4, PARTIACIKLAMA5," & Chr(13) & Chr(10) &
                "       PARTIOZKOD1, PARTIOZKOD2, PARTIOZKOD3, PARTIOZKOD4, PARTIOZKOD5," & Chr(13) & Chr(10) &
                "       PARTIKAYCINS," & Chr(13) & Chr(10) &
                "       MAX(STKHARSTKBRM) PARTIBIRIM, " & Chr(13) & Chr(10) &
                "       SUM(GIRIS1) AS GIRISMIK, " & Chr(13) & Chr(10) &
                "       SUM(CIKIS1) AS CIKIS," & Chr(13) & Chr(10) &
                "       SUM(GIRIS1)-SUM(CIKIS1) PARTIBAKIYE," & Chr(13) & Chr(10) &
                "       SUM(GIRIS2) AS GIRISMIK2," & Chr(13) & Chr(10) &
                "       SUM(CIKIS2) AS CIKIS2," & Chr(13) & Chr(10) &
                "       SUM(GIRIS2)-SUM(CIKIS2) AS BAKIYE2," & Chr(13) & Chr(10) &
                "       SUM(GIRIS3) AS GIRISMIK3," & Chr(13) & Chr(10) &
                "       SUM(CIKIS3) AS CIKIS3," & Chr(13) & Chr(10) &
                "       SUM(GIRIS3)-SUM(CIKIS3) AS BAKIYE3," & Chr(13) & Chr(10) &
                "       SUM(GIRIS4) AS GIRISMIK4," & Chr(13) & Chr(10) &
                "       SUM(CIKIS4) AS CIKIS4," & Chr(13) & Chr(10) &
                "       SUM(GIRIS4)-SUM(CIKIS4) AS BAKIYE4," & Chr(13) & Chr(10) &
                "       SUM(GIRIS5) AS GIRISMIK5," & Chr(13) & Chr(10) &
                "       SUM(CIKIS5) AS CIKIS5," & Chr(13) & Chr(10) &
                "       SUM(GIRIS5)-SUM(CIKIS5) AS BAKIYE5" & Chr(13) & Chr(10) &
                "FROM PARTIBAK " & Chr(13) & Chr(10) &
                "       WHERE 1=1 " & StkKart & Chr(13) & Chr(10) &
                "GROUP BY PARTIKOD, STKHARSTKKOD, PARTIACIKLAMA, PARTIKAYPROG, PARTIKAYKOD,STKHARANADEPO," & Chr(13) & Chr(10) &
                "         PARTIACIKLAMA1,PARTIACIKLAMA2,PARTIACIKLAMA3,PARTIACIKLAMA4,PARTIACIKLAMA5," & Chr(13) & Chr(10) &
                "         PARTIOZKOD1,PARTIOZKOD2,PARTIOZKOD3,PARTIOZKOD4,PARTIOZKOD5,PARTIKAYCINS"
            ' Command, now holding the built text, is handed to DataFill.View for GridControl1.
            ObredexCommon.Obredex.Data.DataFill.View(Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Column captions come from the lot-card titles: Saha1 to Saha5 of the special-code set go to
    ''' the five PARTIOZKOD columns and those of the description set to the five PARTIACIKLAMA
    ''' columns, in order.
    ''' </summary>
    Sub BaslikGetir()
        Try
            Dim Baslik As New ObredexCommon.Obredex.Data.Eta.Titles(Command, ObredexCommon.Obredex.Enums.Moduller.Parti_Kartı)
            With Baslik.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Oz_Kod)
                colPARTIOZKOD1.Caption = .Saha1
                colPARTIOZKOD2.Caption = .Saha2
                colPARTIOZKOD3.Caption = .Saha3
                colPARTIOZKOD4.Caption = .Saha4
                colPARTIOZKOD5.Caption = .Saha5
            End With
            With Baslik.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Aciklama)
                colPARTIACIKLAMA1.Caption = .Saha1
                colPARTIACIKLAMA2.Caption = .Saha2
                colPARTIACIKLAMA3.Caption = .Saha3
                colPARTIACIKLAMA4.Caption = .Saha4
                colPARTIACIKLAMA5.Caption = .Saha5
            End With
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The change permission is needed even in dialog mode, where nothing is edited.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.Degistirme, True) = False Then Exit Sub
            ' A negative handle means no data row is focused, for example on an empty grid, so
            ' nothing happens.
            If GridViewPartiBakiyeListesi.FocusedRowHandle < 0 Then Exit Sub
            Dim Row As DataRow = GridViewPartiBakiyeListesi.GetDataRow(GridViewPartiBakiyeListesi.FocusedRowHandle)
            If FormDialog = True Then
                Result.Add(New IResult With {.PartiKod = Row("PARTIKOD"), .StkKod = Row("PARTIKAYKOD")})
                Me.DialogResult = DialogResult.OK
            Else
                ' The connection is closed first if it is already open, because Open on an open
                ' connection throws.
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
                Baglan.Open()
                ' This local Command shadows the form-level one, so the existence check leaves the
                ' text that Liste built unchanged.
                Dim Command As New SqlClient.SqlCommand
                Command.Connection = Baglan
                ' The lot code is passed as a trimmed parameter, and a count above zero is taken
                ' to mean the card exists.
                Command.CommandText = "SELECT COUNT(*) FROM " & ObredexCommon.Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKOD=@PARTIKOD"
                Command.Parameters.AddWithValue("@PARTIKOD", Row("PARTIKOD").ToString.Trim)
                Dim Sonuc As Integer = Command.ExecuteScalar
                If Sonuc > 0 Then
                    Dim Frm As New FrmPartiKarti
                    ' The card gets the untrimmed code, while the check above used the trimmed
                    ' one.
                    Frm.eski(Row("PARTIKOD").ToString)
                    Frm.Show()
                Else
                    Msg.Mesaj("Parti Kartı Bulunamadı ...", True)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' This runs on every path, including the early Exit Sub and dialog mode, where Baglan
            ' was never opened.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the text raises TextChanged, which switches the button back to Search and reloads
    ''' the unfiltered list.
    ''' </summary>
    Private Sub TxtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            txtAra.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Up on the first row wraps to the last row, and Down or PageDown on the last row wraps to the
    ''' first. PageUp on the first row moves to the search box. Enter acts like double-click and
    ''' Escape closes the form.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            If e.KeyCode = Keys.Up Then
                If GridViewPartiBakiyeListesi.FocusedRowHandle = 0 Then
                    GridViewPartiBakiyeListesi.FocusedRowHandle = GridViewPartiBakiyeListesi.DataRowCount - 1
                End If
            ElseIf e.KeyCode = Keys.PageUp Then
                If GridViewPartiBakiyeListesi.FocusedRowHandle = 0 Then
                    txtAra.Focus()
                End If
            ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown) And GridViewPartiBakiyeListesi.FocusedRowHandle = GridViewPartiBakiyeListesi.DataRowCount - 1 Then
                GridViewPartiBakiyeListesi.FocusedRowHandle = 0
            ElseIf e.KeyCode = Keys.Enter Then
                GridControl1_DoubleClick(sender, e)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.Close()
            Else
                ' Only arrow and page keys that are not at an edge reach this point, and they are
                ' left to the grid; any other key sends focus to the search box so that typing
                ' goes on filtering.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.Enter Then
                    Exit Sub
                End If
                txtAra.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each change runs a new database query. The button shows Search when the box is blank and
    ''' Clear otherwise, although clicking it clears the text either way.
    ''' </summary>
    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Search
            Else
                txtAra.Properties.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear
            End If
            Call Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            ' Down or PageDown in the search box moves focus into the grid, which pairs with
            ' PageUp on the first grid row returning here.
            If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Down Then
                Me.GridViewPartiBakiyeListesi.Focus()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Needs the new-record permission. The card opens without blocking this form and the list is
    ''' not reloaded afterwards, so a new lot appears only after refresh or a search change.
    ''' </summary>
    Private Sub btnYeni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.Yeni_Kayit, True) = False Then Exit Sub
            Dim FormPartiKarti As New FrmPartiKarti
            FormPartiKarti.yeni()
            FormPartiKarti.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same path as double-click, so the same permission check, focused-row check and
    ''' dialog-mode behaviour apply.
    ''' </summary>
    Private Sub btnDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            Call Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export form receives the grid view itself rather than a copy of the data.
            Dim Frm As New FrmExport(GridViewPartiBakiyeListesi, "Parti Bakiye Listesi")
            Frm.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            ' Any exception raised while closing is ignored.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
