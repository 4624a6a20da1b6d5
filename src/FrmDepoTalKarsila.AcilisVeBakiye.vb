' Loads the chosen request lines with their remaining quantity, fulfilled quantity and stock
' balance into the upper grid, then fills the depot and source lookups and shows the header of the
' first line's request slip. A second, in-memory table holds the lines being prepared for output.
' The balance check subtracts quantities already prepared in that table from the database balance,
' so preparing the same stock several times cannot exceed what the depot holds. The constructor
' and DepoGetir share one connection, and each closes and reopens it before use.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObredexCariForms
Imports ObredexCommon
Imports ObredexCommon.Gorsel
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms

Partial Public Class FrmDepoTalKarsila
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Staging table for prepared output lines; every column is String, so quantities are converted
    ''' with CDec when balances are computed.
    ''' </summary>
    Dim DtHazirlanan As New DataTable
    Dim Dt As New DataTable
    Dim Bekle As Boolean = False
    ''' <summary>
    ''' Shared by the constructor and DepoGetir; each closes it if open and reopens it.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim TalepHarId As Integer = 0

    Dim Con As New Obredex.Convert
    Sub New(_List As List(Of Integer), _TalepHarId As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' The String argument is converted to Integer here, so a non-numeric value throws.
        TalepHarId = _TalepHarId
        ' Add any initialization after the InitializeComponent() call.
        If (Baglan.State = ConnectionState.Open) Then Baglan.Close()
        Baglan.Open()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Baglan
        Dim ad As New SqlClient.SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        Dim Dt2 As New DataTable
        List = _List

        ' The same query runs once per ID and fills the same table, so rows pile up in Dt2; an ID
        ' with no match adds nothing. KALANMIKTAR is requested minus all outputs with the same
        ' tracking number, e.g. 10 requested with outputs of 3 and 2 gives 5.
        For Each Satir In _List

            cmd.CommandText = "SELECT 
ISNULL(T1.TALHARSTKMIKTAR - ISNULL((SELECT SUM(T4.TALCIKISMIKTAR) FROM " & Islemler.SirketName & "..TDEPTALCIKIS T4 WITH(NOLOCK) WHERE T4.TALCIKISTAKIPNO = T1.TALHARTAKIPNO), 0), 0) AS KALANMIKTAR,
ISNULL((SELECT SUM(T4.TALCIKISMIKTAR) FROM " & Islemler.SirketName & "..TDEPTALCIKIS T4 WITH(NOLOCK) WHERE T4.TALCIKISTAKIPNO = T1.TALHARTAKIPNO ), 0) AS KARSIMIKTAR,
DEPBAKIYE = (SELECT SUM(STKBORC) - SUM(STKALACAK) FROM STKMIZDEGER TX WHERE TX.STKKOD = T1.TALHARSTKKOD AND TX.STKRAKTIP = 1),
T3.STKREYKODU,
T3.STKRAFKODU,
T1.*,
T2.*

FROM " & Islemler.SirketName & "..TDEPTALHAR  T1 WITH(NOLOCK)
LEFT JOIN " & Islemler.SirketName & "..TDEPTALFIS T2  WITH(NOLOCK) ON (T1.TALHARFISID = T2.TALFISID)
LEFT JOIN " & Islemler.SirketName & "..STKKART T3 WITH(NOLOCK) ON (T1.TALHARSTKKOD = T3.STKKOD)
WHERE T1.TALHARID = @TalHarId ORDER BY T1.TALHARID ASC;"
            ' Without clearing, AddWithValue would add a second @TalHarId on the next pass.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@TalHarId", Satir)

            ad.Fill(Dt2)

        Next

        GridControl1.DataSource = Dt2

        ' Must run once before any balance check, which reads these columns; a second call would
        ' fail on duplicate column names.
        Hazirlanan()
        ' Closes and reopens Baglan, which cmd also uses, so the header query below runs on the
        ' reopened connection.
        DepoGetir()
        KullaniciGetir()
        KaynakGetir()
        Dim TalFisKullanici As String = ""
        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT TOP 1 * FROM " & Islemler.SirketName & "..TDEPTALFIS WITH(NOLOCK) WHERE TALFISID=@TalFisId"
        ' Needs at least one matched line, since Dt2(0) is read; the header always comes from the
        ' first line's slip.
        cmd.Parameters.AddWithValue("@TalFisId", Dt2(0).Item("TALHARFISID"))
        Dim Dr = cmd.ExecuteReader
        If Dr.Read Then
            txtFisId.Text = Dt2(0).Item("TALHARFISID").ToString.Trim
            txtKaynak.EditValue = Dr("TALFISKAYNAK").ToString.Trim
            txtCarKod.Text = Dr("TALFISCARKOD").ToString.Trim
            txtCarUnvan.Text = Dr("TALFISCARUNVAN").ToString.Trim
            txtEvrNo.Text = Dr("TALFISEVRNO").ToString.Trim
            txtTalKulkod.EditValue = Dr("TALFISSONKULKOD").ToString.Trim
            ' The date is parsed from its text form using the current culture.
            txtTalTar.EditValue = CDate(Dr("TALFISTAR").ToString.Trim)

            ' The reader must be closed before anything else runs a command on this connection.
            Dr.Close()
        Else
            Dr.Close()
        End If


        XtraTabControl1.SelectedTabPage = tabBekleyenDepoTalepleri
        Obredex.Editors.HaneBoy.CalcEdit(txtMiktar, Islemler.HaneBoy.Miktar)

    End Sub
    Sub Hazirlanan()
        Try
            DtHazirlanan.Columns.Add("TALCIKISSTKKOD", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISSTKCINS", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISBIRIM", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISMIKTAR", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISACIKLAMA", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISDEPO", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISSERINO", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISBARKOD", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISTALID", GetType(String))
            DtHazirlanan.Columns.Add("TALHARDEPO", GetType(String))
            DtHazirlanan.Columns.Add("TALFISCARKOD", GetType(String))
            DtHazirlanan.Columns.Add("TALFISCARUNVAN", GetType(String))
            DtHazirlanan.Columns.Add("TALCIKISTAKIPNO", GetType(String))
            GridControl2.DataSource = DtHazirlanan
        Catch ex As Exception
            Msg.Hata(ex)
        End Try


    End Sub


    ''' <summary>
    ''' Database balance is the sum of movements for the stock in the output depot, ignoring rows
    ''' with STKHAROZELFIS other than 0: flag 1 adds, flag 2 subtracts, other flags count 0.
    ''' Matching staged quantities are then taken off, e.g. 100 in, 30 out, 20 staged gives 50.
    ''' </summary>
    Private Function KullanilabilirDepoBakiyesi(komut As SqlClient.SqlCommand, stokKodu As String, cikisDepo As String, seriNo As String) As Decimal
        komut.Parameters.Clear()
        ' The serial filter and its parameter are added only together, when a serial is given;
        ' otherwise all serials count.
        komut.CommandText = "SELECT ISNULL(SUM(CASE WHEN T1.STKHARGCFLAG = 1 THEN T1.STKHARMIKTAR WHEN T1.STKHARGCFLAG = 2 THEN -T1.STKHARMIKTAR ELSE 0 END), 0) " &
                            "FROM " & Islemler.SirketName & "..STKHAR T1 WITH (NOLOCK) " &
                            "WHERE T1.STKHARSTKKOD = @StokKodu AND T1.STKHARANADEPO = @CikisDepo AND T1.STKHAROZELFIS = 0" &
                            If(String.IsNullOrWhiteSpace(seriNo), "", " AND ISNULL(T1.STKHARPARTINO, '') = @SeriNo")
        komut.Parameters.AddWithValue("@StokKodu", stokKodu.Trim())
        komut.Parameters.AddWithValue("@CikisDepo", cikisDepo.Trim())
        If Not String.IsNullOrWhiteSpace(seriNo) Then
            komut.Parameters.AddWithValue("@SeriNo", seriNo.Trim())
        End If

        Dim sonuc = komut.ExecuteScalar()
        ' Null or DBNull becomes 0, so a stock with no movements starts from zero.
        Dim depoBakiyesi As Decimal = If(sonuc Is Nothing OrElse sonuc Is DBNull.Value, 0D, CDec(sonuc))

        Dim tasinacakMiktar As Decimal = 0D
        For Each satir As DataRow In DtHazirlanan.Rows
            ' Fields of a deleted row cannot be read normally, so such rows are skipped.
            If satir.RowState = DataRowState.Deleted OrElse satir.RowState = DataRowState.Detached Then
                Continue For
            End If

            Dim depoStok = satir("TALCIKISSTKKOD").ToString().Trim()
            Dim barkodDepo = satir("TALHARDEPO").ToString().Trim()
            Dim barkodSeri = satir("TALCIKISSERINO").ToString().Trim()

            ' Stock code and depot are compared trimmed and ignoring case; the staged row's depot
            ' comes from TALHARDEPO. A blank serial matches every staged serial.
            If String.Equals(depoStok, stokKodu.Trim(), StringComparison.OrdinalIgnoreCase) AndAlso
               String.Equals(barkodDepo, cikisDepo.Trim(), StringComparison.OrdinalIgnoreCase) AndAlso
               (String.IsNullOrWhiteSpace(seriNo) OrElse String.Equals(barkodSeri, seriNo.Trim(), StringComparison.OrdinalIgnoreCase)) Then
                ' An empty quantity string would make CDec throw.
                tasinacakMiktar += CDec(satir("TALCIKISMIKTAR"))
            End If
        Next

        Return depoBakiyesi - tasinacakMiktar
    End Function

    ''' <summary>
    ''' Shows the available amount and returns False only when the request exceeds it, so equality
    ''' passes: with 50 available, 50 is accepted and 50.5 refused.
    ''' </summary>
    Private Function BakiyeYeterliMi(komut As SqlClient.SqlCommand, stokKodu As String, cikisDepo As String, seriNo As String, istenenMiktar As Decimal) As Boolean
        Dim kullanilabilir = KullanilabilirDepoBakiyesi(komut, stokKodu, cikisDepo, seriNo)

        If istenenMiktar > kullanilabilir Then
            Dim seriBilgisi = If(String.IsNullOrWhiteSpace(seriNo), "", " / Seri No: " & seriNo.Trim())
            Msg.Mesaj(stokKodu & " Kodlu Stok İçin Yetersiz Depo Bakiyesi ..." & vbCrLf & "Kullanılabilir Bakiye: " & kullanilabilir & seriBilgisi, True)
            Return False
        End If

        Return True
    End Function

    Private Sub FrmDepoTalKarsila_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub KaynakGetir()
        Try
            ' The enum becomes a table with ID and NAME columns, and the constructor's EditValue
            ' is matched against ID.
            txtKaynak.Properties.DataSource = New Obredex.Convert().EnumToDatatable(GetType(Obredex.Enums.Moduller))
            txtKaynak.Properties.ValueMember = "ID"
            txtKaynak.Properties.DisplayMember = "NAME"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub




    ''' <summary>
    ''' One depot table feeds all four depot lookups, each keyed by DEPKOD and showing DEPADI.
    ''' </summary>
    Sub DepoGetir()
        Try
            ' Closing first means Open is never called on an already open connection.
            If (Baglan.State = ConnectionState.Open) Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan

            cmd.CommandText = "SELECT DEPKOD,DEPADI FROM " & Islemler.SirketName & "..DEPO WITH(NOLOCK) ORDER BY DEPADI ASC"
            Dim ad As New SqlClient.SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            ad.Fill(Dt)

            ' The same DataTable instance is bound to every lookup rather than a separate copy for
            ' each.
            lookCikisDepo.Properties.DataSource = Dt
            lookCikisDepo.Properties.ValueMember = "DEPKOD"
            lookCikisDepo.Properties.DisplayMember = "DEPADI"
            lookGirenDepo.Properties.DataSource = Dt
            lookGirenDepo.Properties.ValueMember = "DEPKOD"
            lookGirenDepo.Properties.DisplayMember = "DEPADI"

            txtCikisDepo.Properties.DataSource = Dt
            txtCikisDepo.Properties.ValueMember = "DEPKOD"
            txtCikisDepo.Properties.DisplayMember = "DEPADI"
            txtGirisDepo.Properties.DataSource = Dt
            txtGirisDepo.Properties.ValueMember = "DEPKOD"
            txtGirisDepo.Properties.DisplayMember = "DEPADI"
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


End Class
