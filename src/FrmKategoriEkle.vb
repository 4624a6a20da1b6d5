' Adds a new stock group or edits an existing one in the company database's TSTKGRUP table, and
' warns the user before closing the form with unsaved edits. The constructor's flag decides
' whether Save runs an UPDATE or an INSERT. Most editors set the shared dirty flag when they
' change. A successful save clears that flag and then sets the dialog result, which closes the
' form without the unsaved-data prompt. One connection field is shared by the save and by the
' quality-control lookup loader, and each of them closes it before reopening it.
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Editors
Imports ObredexForms
Imports ObredexCommon.Islemler

Public Class FrmKategoriEkle
    ''' <summary>
    ''' A single connection is reused by KaliteGetir and the save handler. Calling Open on a
    ''' connection that is already open throws, so each user checks the state and closes it first.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim con As New ObredexCommon.Obredex.Convert
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    ''' <summary>
    ''' True means an existing group is being edited. Save then runs an UPDATE keyed on the group
    ''' code instead of an INSERT.
    ''' </summary>
    Public Eski As Boolean = False
    ''' <summary>
    ''' Dirty flag. It is set by the change handlers and cleared on construction and after a
    ''' successful save. FormClosing reads it to decide whether to ask before closing.
    ''' </summary>
    Public bekle As Boolean = False
    '--------------------------------------------------------------------------------------------------------------------------------
    Sub New(ByVal _Eski As Boolean)
        InitializeComponent()
        Eski = _Eski
        If Eski Then
            ' The UPDATE matches rows by STKGRPKOD, so the code is locked while editing. Changing
            ' it would update a different row or none at all.
            txtGrupKodu.Enabled = False
        End If
        ' New groups start active. When editing, the checkbox keeps whatever value it already has.
        chkAktif.Checked = If(Eski, chkAktif.Checked, True)
        ' Setting chkAktif.Checked can raise CheckedChanged, and that handler sets bekle.
        ' Resetting the flag here keeps a freshly opened form from counting as unsaved.
        bekle = False
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub FrmKategoriEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' KaliteGetir reports its own errors. This catch silently swallows anything else thrown
        ' during load.
        Try
            Call KaliteGetir()
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnKaydet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKaydet.ItemClick
        ' Steps run in a fixed order: code and name must be non-blank, then the user must confirm,
        ' then the SQL runs. Any failure exits before the database is touched.
        Try
            '-----------------------------------------------
            If txtGrupKodu.Text.Trim = "" Then
                Msg.Mesaj("Grup Kodu Alanı Boş Bırakılamaz ...", True)
                txtGrupKodu.Focus()
                Exit Sub
            End If
            '------------------------------------------------------
            If txtGrupAdi.Text.Trim = "" Then
                Msg.Mesaj("Grup Adı Alanı Boş Bırakılamaz ...", True)
                txtGrupAdi.Focus()
                Exit Sub
            End If
            '------------------------------------------------------
            If Msg.Sor(Msg.AskSave, False) = System.Windows.Forms.DialogResult.OK Then
            Else : Exit Sub
            End If
            '-----------------------------------------------------------
            If Baglan.State = ConnectionState.Open Then
                ' A connection left open by an earlier failure is closed so that the Open below
                ' does not throw.
                Baglan.Close()
            End If
            Baglan.Open()
            Dim comt As New SqlCommand
            comt.Connection = Baglan

            ' Both branches bind the same values from the same editors. The only difference is
            ' that the UPDATE never writes STKGRPUSTKOD, so an edit leaves the parent group
            ' unchanged.
            If Eski = True Then
                comt.CommandText = "UPDATE " & SirketName & "..TSTKGRUP SET
                STKGRPADI = @STKGRPADI,STKGRPADI2 = @STKGRPADI2,STKGRPADI3 = @STKGRPADI3,
                STKGRPOZKOD1 = @STKGRPOZKOD1,STKGRPOZKOD2 = @STKGRPOZKOD2,STKGRPOZKOD3 = @STKGRPOZKOD3,STKGRPOZKOD4 = @STKGRPOZKOD4,STKGRPOZKOD5 = @STKGRPOZKOD5,
                STKGRPACIK1 = @STKGRPACIK1,STKGRPACIK2 = @STKGRPACIK2,STKGRPACIK3 = @STKGRPACIK3,STKGRPACIK4 = @STKGRPACIK4,STKGRPACIK5 = @STKGRPACIK5,STKGRPCALFLAG = @STKGRPCALFLAG ,
                STKGRPBIRIM=@STKGRPBIRIM, STKGRPTEDARIKSURE=@STKGRPTEDARIKSURE, STKGRPMINTEDMIKTAR=@STKGRPMINTEDMIKTAR, STKGRPKALKONT=@STKGRPKALKONT,STKGRPSATINALMALIMIT=@STKGRPSATINALMALIMIT,
                STKGRPMUHKOD=@STKGRPMUHKOD
                WHERE STKGRPKOD = @STKGRPKOD"
                ' The command is newly created, so clearing it only guarantees that the parameter
                ' list matches this statement exactly.
                comt.Parameters.Clear()
                comt.Parameters.AddWithValue("@STKGRPKOD", txtGrupKodu.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPADI", txtGrupAdi.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPADI2", txtGrupAdi2.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPADI3", txtGrupAdi3.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD1", txtOzKod1.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD2", txtOzKod2.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD3", txtOzKod3.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD4", txtOzKod4.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD5", txtOzKod5.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK1", txtAciklama1.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK2", txtAciklama2.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK3", txtAciklama3.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK4", txtAciklama4.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK5", txtAciklama5.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPBIRIM", txtbirim1.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPMUHKOD", txtMuhKod.Text.Trim)
                ' The masked text is read with the current culture and rounded to an integer; empty
                ' text gives 0.
                comt.Parameters.AddWithValue("@STKGRPTEDARIKSURE", con.StringToInteger(txtTedarik.Text.Trim))
                ' The update reads the numeric editors through EditValue, while the insert below
                ' reads their trimmed Text. Both go through con.DecimalToSting.
                comt.Parameters.AddWithValue("@STKGRPMINTEDMIKTAR", con.DecimalToSting(CStr(txtMinAlisMik.EditValue)))
                ' An empty quality-control lookup is stored as 0. Otherwise the selected GRPID is
                ' stored, because the lookup's value member is GRPID (set in KaliteGetir).
                comt.Parameters.AddWithValue("@STKGRPKALKONT", If(lkKaliteKontrol.EditValue Is Nothing, 0, lkKaliteKontrol.EditValue))
                comt.Parameters.AddWithValue("@STKGRPSATINALMALIMIT", con.DecimalToSting(CStr(txtSatinalmaLimit.EditValue)))
                ' The active checkbox is stored as 1 when checked and 0 when not.
                comt.Parameters.AddWithValue("@STKGRPCALFLAG", If(chkAktif.Checked, 1, 0))
                comt.ExecuteNonQuery()
            Else
                comt.CommandText = "INSERT INTO " & SirketName & "..TSTKGRUP(STKGRPKOD,STKGRPADI,STKGRPADI2,STKGRPADI3,STKGRPOZKOD1,STKGRPOZKOD2,STKGRPOZKOD3,STKGRPOZKOD4,STKGRPOZKOD5,
            STKGRPACIK1,STKGRPACIK2,STKGRPACIK3,STKGRPACIK4,STKGRPACIK5,STKGRPUSTKOD,STKGRPBIRIM,STKGRPTEDARIKSURE,STKGRPMINTEDMIKTAR,STKGRPKALKONT,STKGRPSATINALMALIMIT,STKGRPCALFLAG,STKGRPMUHKOD) 
            VALUES(@STKGRPKOD,@STKGRPADI,@STKGRPADI2,@STKGRPADI3,@STKGRPOZKOD1,@STKGRPOZKOD2,@STKGRPOZKOD3,@STKGRPOZKOD4,@STKGRPOZKOD5,
            @STKGRPACIK1,@STKGRPACIK2,@STKGRPACIK3,@STKGRPACIK4,@STKGRPACIK5,@STKGRPUSTKOD,@STKGRPBIRIM,@STKGRPTEDARIKSURE,@STKGRPMINTEDMIKTAR,@STKGRPKALKONT,@STKGRPSATINALMALIMIT,@STKGRPCALFLAG,@STKGRPMUHKOD)"
                comt.Parameters.Clear()
                comt.Parameters.AddWithValue("@STKGRPKOD", txtGrupKodu.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPADI", txtGrupAdi.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPADI2", txtGrupAdi2.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPADI3", txtGrupAdi3.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD1", txtOzKod1.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD2", txtOzKod2.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD3", txtOzKod3.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD4", txtOzKod4.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPOZKOD5", txtOzKod5.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK1", txtAciklama1.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK2", txtAciklama2.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK3", txtAciklama3.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK4", txtAciklama4.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPACIK5", txtAciklama5.Text.Trim)
                ' Only the insert stores the parent group code, taken from the trimmed text as
                ' typed.
                comt.Parameters.AddWithValue("@STKGRPUSTKOD", txtUstGrupKodu.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPBIRIM", txtbirim1.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPMUHKOD", txtMuhKod.Text.Trim)
                comt.Parameters.AddWithValue("@STKGRPTEDARIKSURE", con.StringToInteger(txtTedarik.Text.Trim))
                comt.Parameters.AddWithValue("@STKGRPMINTEDMIKTAR", con.DecimalToSting(txtMinAlisMik.Text.Trim))
                comt.Parameters.AddWithValue("@STKGRPKALKONT", If(lkKaliteKontrol.EditValue Is Nothing, 0, lkKaliteKontrol.EditValue))
                comt.Parameters.AddWithValue("@STKGRPSATINALMALIMIT", con.DecimalToSting(txtSatinalmaLimit.Text.Trim))
                comt.Parameters.AddWithValue("@STKGRPCALFLAG", If(chkAktif.Checked, 1, 0))
                comt.ExecuteNonQuery()
            End If
            ' The order matters here. The dirty flag must be cleared before DialogResult is set,
            ' because setting it closes the modal form and FormClosing would otherwise ask about
            ' unsaved data.
            Msg.Mesaj(Msg.Saved, False)
            bekle = False
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on both success and failure, so the shared connection is never left open after
            ' a save attempt.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnKapat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            ' Closing goes through FormClosing, which may cancel it when bekle is set.
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub txtGrupAdi3_TextChanged(sender As Object, e As EventArgs) Handles txtGrupAdi3.TextChanged, chkAktif.CheckedChanged, txtGrupKodu.TextChanged, _
        txtGrupAdi2.TextChanged, txtGrupAdi.TextChanged, txtUstGrupKodu.TextChanged, txtOzKod1.TextChanged, txtUstGrupAdi.TextChanged, txtOzKod2.TextChanged, txtOzKod3.TextChanged, _
        txtOzKod4.TextChanged, txtOzKod5.TextChanged, txtAciklama1.TextChanged, txtAciklama2.TextChanged, txtAciklama3.TextChanged, txtAciklama4.TextChanged, _
        txtAciklama5.TextChanged, txtbirim1.TextChanged, txtMinAlisMik.TextChanged, lkKaliteKontrol.EditValueChanged, _
        txtMuhKod.TextChanged, txtTedarik.TextChanged, txtSatinalmaLimit.TextChanged
        ' Filling an editor from a picker also raises these events. A chosen unit or accounting
        ' code therefore counts as an unsaved change.
        Try
            ' Only the listed editors mark the form dirty.
            bekle = True
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub FrmKategoriEkle_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Only a dirty form asks for confirmation. Any answer other than OK cancels the close
            ' and keeps the form open.
            If bekle Then
                If Msg.Sor("Ekrandaki Bilgi Kayıt Edilmemiş." & vbNewLine & "Yinede Pencereyi Kapatmak İstediğinizden Emin misiniz ...", True) = System.Windows.Forms.DialogResult.OK Then
                    e.Cancel = False
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub txtbirim1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtbirim1.ButtonClick
        Try
            Dim Frm As ObredexForms.FrmListStkBirim = New ObredexForms.FrmListStkBirim
            If (Frm.ShowDialog = DialogResult.OK) Then
                ' Only the first selected row's BrmKod is used. Writing it to the sender editor's
                ' Text fires TextChanged, which marks the form dirty.
                CType(sender, DevExpress.XtraEditors.ButtonEdit).Text = Frm.Result(0).BrmKod.ToString
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Sub KaliteGetir()
        Try
            ' This closes a connection that might still be open from a failed earlier call before
            ' it is reopened.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim comt As New SqlCommand
            comt.Connection = Baglan
            ' Loads every row of TKALTANKONT, read without shared locks, as id and description
            ' pairs for the quality-control lookup.
            comt.CommandText = "select GRPID,GRUPACIK from " & SirketName & "..TKALTANKONT WITH(NOLOCK) WHERE 1=1"
            Dim dttb As New DataTable
            Dim adptr As New SqlDataAdapter(comt)
            ' The adapter leaves an already-open connection open after filling, which is why the
            ' explicit close below is needed. If Fill throws, the catch runs and the connection
            ' stays open until the next close-then-open.
            adptr.Fill(dttb)
            Me.lkKaliteKontrol.Properties.DataSource = dttb
            Me.lkKaliteKontrol.Properties.ValueMember = "GRPID"         'Kolon ismi Büyük Harf Olmalı
            Me.lkKaliteKontrol.Properties.DisplayMember = "GRUPACIK"    'Kolon ismi Büyük Harf Olmalı

            ' This close is skipped when an exception occurs. The next user of Baglan handles that
            ' case with its own state check.
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub txtMuhKod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtMuhKod.ButtonClick
        Try
            Dim Frm As FrmListStkMuhGrup = New FrmListStkMuhGrup
            If (Frm.ShowDialog = DialogResult.OK) Then
                ' Only the first selected row's Kod is written into the accounting code editor,
                ' and that write marks the form dirty.
                txtMuhKod.Text = CStr(Frm.IResult(0).Kod)
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
End Class
