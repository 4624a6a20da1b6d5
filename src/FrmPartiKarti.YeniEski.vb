' Sets up and fills the PARTI card on this form. yeni clears every field to the defaults of a new
' card. eski reads one PARTI row by its code from the company database and copies its columns into
' the fields. Both end by pointing UserDocument1 at the card's document folder and clearing Bekle,
' the form-wide flag that makes New, list selection and closing ask before edits are dropped. Load
' fills the lookups and field captions first, so values set later have matching items to show.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports ObredexCommon

Partial Public Class FrmPartiKarti
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' One connection shared by the form; eski opens and closes it, and it is disposed when the
    ''' form is disposed.
    ''' </summary>
    Dim Baglan As SqlConnection = New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim KulKod As String = Islemler.KulKod
    Dim Con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Pending-changes flag: while True, New, choosing a card from the list and closing each ask
    ''' first; yeni and eski set it back to False.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Yetki As New ObredexCommon.Obredex.Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    Dim General As New ObredexCommon.Obredex.Data.Eta.Genel(Islemler.Command)

    Sub New()

        ' Bu çağrı Windows Konu Tasarımcısı için gereklidir.
        InitializeComponent()

        ' The module lookup lists the Moduller enum, storing ID and showing NAME; eski puts
        ' PARTIKAYPROG into it, so stored numbers display through this table.
        txtmodul.Properties.DataSource = Con.EnumToDatatable(GetType(ObredexCommon.Obredex.Enums.Moduller))
        txtmodul.Properties.ValueMember = "ID"
        txtmodul.Properties.DisplayMember = "NAME"

    End Sub

    Private Sub frm_partino_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dt As New DataTable

            ' The three rows give txtcalflag its choices; ITEMNO (0, 1 or 2) is the value kept in
            ' PARTICALFLAG.
            dt.Columns.Add("ITEMNO", GetType(Integer))
            dt.Columns.Add("DURUM", GetType(String))

            dt.Rows.Add(0, "0-İzin Verme")
            dt.Rows.Add(1, "1-İzin Ver")
            dt.Rows.Add(2, "2-Uyar")

            txtcalflag.Properties.DataSource = dt

            BaslikGetir()
            ' A card opened empty starts with the defaults of a new card (source -1, permission 1).
            If txtdurum.Text = "Yeni Kart" Then yeni()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub BaslikGetir()
        Try
            ' Captions come from the PartiKart titles: the Ozel set names the five özel kod labels
            ' and the Aciklama set the five description labels, Saha1 to Saha5 in order.
            Dim titl As New ObredexCommon.Obredex.Data.Eta.Titles(Islemler.Command, ObredexCommon.Obredex.Enums.Moduller.PartiKart)
            Dim rs = titl.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Ozel)

            lblozkod1.Text = rs.Saha1
            lblozkod2.Text = rs.Saha2
            lblozkod3.Text = rs.Saha3
            lblozkod4.Text = rs.Saha4
            lblozkod5.Text = rs.Saha5

            rs = titl.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.Aciklama)

            lblaciklama1.Text = rs.Saha1
            lblaciklama2.Text = rs.Saha2
            lblaciklama3.Text = rs.Saha3
            lblaciklama4.Text = rs.Saha4
            lblaciklama5.Text = rs.Saha5

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub frm_partino_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Try
                If Bekle = True Then
                    ' With edits pending, only OK from the prompt lets the form close; any other
                    ' answer cancels the close.
                    If Msg.Sor(Msg.AskCloseSave, True) = DialogResult.OK Then
                        e.Cancel = False
                    Else
                        e.Cancel = True
                    End If
                Else
                    e.Cancel = False
                End If

            Catch ex As Exception
                Msg.Hata(ex)
            End Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeni.ItemClick
        Try

            ' Adding needs the Ekleme permission; if the check fails, the method returns before
            ' any prompt or clearing.
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.Ekleme, True) = False Then Exit Sub
            If Bekle = True Then
                If Msg.Sor(Msg.AskNew, True) = DialogResult.OK Then
                Else
                    Exit Sub
                End If
            End If

            yeni()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub yeni()
        Try
            txtPartiKod.Properties.ReadOnly = False
            txtPartiKod.Text = ""

            txtdurum.Text = "Yeni Kart"

            txtkartkodu.Text = ""
            txtmodul.EditValue = -1
            txtozkod1.Text = ""
            txtozkod2.Text = ""
            txtozkod3.Text = ""
            txtozkod4.Text = ""
            txtozkod5.Text = ""
            txtaciklama1.Text = ""
            txtaciklama2.Text = ""
            txtaciklama3.Text = ""
            txtaciklama4.Text = ""
            txtaciklama5.Text = ""

            txtpartiaciklama.Text = ""
            ' Nothing leaves both dates empty, the same way eski shows the placeholder day.
            txtpartibaslama.EditValue = Nothing
            txtpartibitis.EditValue = Nothing

            txtcalflag.EditValue = 1
            txten.EditValue = 0D
            txtboy.EditValue = 0D
            txtagirlik.EditValue = 0D
            txthacim.EditValue = 0D
            txtyukseklik.EditValue = 0D

            ' An empty path empties the document panel, since a new card has no folder.
            UserDocument1.Getir("")

            txtPartiKod.Focus()
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Sub eski(ByVal partino As String)
        Try
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.GoruntulemeYetkisi, True) = False Then Exit Sub
            ' Closing first means Open does not fail when an earlier call left the connection
            ' open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim sql As New SqlCommand
            sql.Connection = Baglan
            sql.CommandText = "select TOP 1 * FROM " & Islemler.SirketName & "..PARTI WITH(NOLOCK) WHERE PARTIKOD=@PARTIKOD"
            ' A Nothing code is sent as an empty string.
            sql.Parameters.AddWithValue("@PARTIKOD", If(partino, ""))
            Dim RD As SqlDataReader = sql.ExecuteReader


            ' Only one row is read (TOP 1). If none matches, the fields keep what they showed, and
            ' the folder path below is built from the code still in the box.
            If RD.Read = True Then

                txtdurum.Text = "Eski Kart"

                ' An existing card's code is locked; yeni unlocks it.
                txtPartiKod.Properties.ReadOnly = True

                txtPartiKod.Text = RD("PARTIKOD").ToString.Trim
                txtpartiaciklama.Text = RD("PARTIACIKLAMA").ToString.Trim
                ' Each date is read as text, parsed with CDate and formatted dd.MM.yyyy; the
                ' placeholder day the code compares against is shown as an empty box.
                txtpartibaslama.EditValue = If(CDate(RD("PARTIBASTAR").ToString.Trim).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(RD("PARTIBASTAR").ToString.Trim).ToString("dd.MM.yyyy"))
                txtpartibitis.EditValue = If(CDate(RD("PARTIBITTAR").ToString.Trim).ToString("dd.MM.yyyy") = "01.01.1900", "", CDate(RD("PARTIBITTAR").ToString.Trim).ToString("dd.MM.yyyy"))
                txtmodul.EditValue = CInt(RD("PARTIKAYPROG").ToString.Trim)
                txtkartkodu.Text = RD("PARTIKAYKOD").ToString.Trim
                txtaciklama1.Text = RD("PARTIACIKLAMA1").ToString.Trim
                txtaciklama2.Text = RD("PARTIACIKLAMA2").ToString.Trim
                txtaciklama3.Text = RD("PARTIACIKLAMA3").ToString.Trim
                txtaciklama4.Text = RD("PARTIACIKLAMA4").ToString.Trim
                txtaciklama5.Text = RD("PARTIACIKLAMA5").ToString.Trim
                txtozkod1.Text = RD("PARTIOZKOD1").ToString.Trim
                txtozkod2.Text = RD("PARTIOZKOD2").ToString.Trim
                txtozkod3.Text = RD("PARTIOZKOD3").ToString.Trim
                txtozkod4.Text = RD("PARTIOZKOD4").ToString.Trim
                txtozkod5.Text = RD("PARTIOZKOD5").ToString.Trim

                ' Numeric columns are read as text and converted with CInt and CDec, so they
                ' follow the current culture's number format.
                txtcalflag.EditValue = CInt(RD("PARTICALFLAG").ToString.Trim)
                txten.EditValue = CDec(RD("PARTIEBTEN").ToString.Trim)
                txtboy.EditValue = CDec(RD("PARTIEBTBOY").ToString.Trim)
                txtagirlik.EditValue = CDec(RD("PARTIEBTAGR").ToString.Trim)
                txthacim.EditValue = CDec(RD("PARTIEBTHCM").ToString.Trim)
                txtyukseklik.EditValue = CDec(RD("PARTIEBTYUK").ToString.Trim)

                RD.Close()
            Else
                RD.Close()
            End If

            Dim path As String

            ' The document folder is PartiPath followed by the trimmed code; for example, code
            ' "P01" gives PartiPath & "P01".
            path = Islemler.Path.PartiPath & txtPartiKod.Text.Trim

            UserDocument1.Getir(path)

            Bekle = False

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            ' On any failure the connection is closed, so the next eski call can open it again.
            If Baglan.State <> ConnectionState.Closed Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPartiListesi.ItemClick
        Try
            Dim x As New FrmListParti(True)
            If x.ShowDialog = DialogResult.OK Then
                ' With edits pending, the AskAdd prompt must return OK before the chosen card
                ' replaces the current one; only the first selected result is loaded.
                If Bekle = True Then
                    If Msg.Sor(Msg.AskAdd, False) = DialogResult.OK Then
                        eski(x.Result(0).PartiKod)
                    End If
                Else
                    eski(x.Result(0).PartiKod)
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub FrmPartiKarti_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' The form owns Baglan, so it is released here together with the form.
        Baglan.Dispose()
    End Sub

End Class
