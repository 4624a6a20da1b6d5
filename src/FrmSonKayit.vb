' Shows the most recently logged record for either the stock or the customer module, chosen by the
' value passed to the constructor. The constructor sets the captions for that module and then
' calls Liste. Liste reads the newest matching row from the company's log table, looks up the
' record's name and fills four fields. Pressing Escape in any of those fields closes the form.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Enums

Public Class FrmSonKayit
    ''' <summary>
    ''' Shared by every Liste call, which opens it and always closes it again.
    ''' </summary>
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Messages(ApplicationName)
    Dim Mdl As Moduller

    Public Sub New(_Mdl As Moduller)
        InitializeComponent()
        Mdl = _Mdl

        ' Any other module value keeps the designer captions.
        If Mdl = Moduller.Stok Then
            Me.Text = "Son Kaydedilen Stok Bilgisi"
            lblKod.Text = "Stok Kodu"
            lblCins.Text = "Stok Cinsi"
        ElseIf Mdl = Moduller.Cariler Then
            Me.Text = "Son Kaydedilen Cari Bilgisi"
            lblKod.Text = "Cari Kodu"
            lblCins.Text = "Cari Ünvanı"
        End If
        ' Must run after Mdl is set, because the query is built from it.
        Liste()
    End Sub

    Public Sub Liste()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim CmdBul As New SqlCommand
            CmdBul.Connection = Baglan
            ' Module and subject are both matched against the enum's integer value. The subquery
            ' aliased CINS fetches the name for the logged code, and TOP 1 with a descending
            ' first-save date keeps only the newest entry.
            CmdBul.CommandText = "SELECT TOP 1 *," _
                    + If(Mdl = Moduller.Stok, "(SELECT STKCINSI FROM " + SirketName + "..STKKART WHERE STKKOD=SIRLOGKYTKODU) ", "") +
                    If(Mdl = Moduller.Cariler,
                       "(SELECT CARUNVAN AS CINS FROM " + SirketName + "..CARKART WHERE CARKOD=SIRLOGKYTKODU)", "") + " AS CINS" _
                    + " FROM " + SirketName + "..SIRKETLOG" _
                    + " WHERE SIRLOGMODUL='" + CStr(CInt(Mdl)) + "' AND SIRLOGKONU='" + CStr(CInt(Mdl)) + "' ORDER BY SIRLOGILKTAR DESC "


            Using DR As SqlDataReader = CmdBul.ExecuteReader
                If DR.Read Then
                    txtKod.Text = DR("SIRLOGKYTKODU").ToString.Trim
                    txtCins.Text = DR("CINS").ToString.Trim
                    txtTarih.EditValue = CDate(DR("SIRLOGILKTAR").ToString.Trim)
                    txtKullanici.Text = DR("SIRLOGILKKULKOD").ToString.Trim
                    DR.Close()
                Else
                    ' Clears the fields when no log row exists, so values from an earlier call
                    ' don't remain.
                    txtKod.Text = ""
                    txtCins.Text = ""
                    txtTarih.EditValue = Nothing
                    txtKullanici.Text = ""
                    DR.Close()
                End If
            End Using

        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Runs on both success and error, so the connection is never left open.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
        End Try
    End Sub

    Private Sub txtKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCins.KeyDown, txtKod.KeyDown, txtKullanici.KeyDown, txtTarih.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Me.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
