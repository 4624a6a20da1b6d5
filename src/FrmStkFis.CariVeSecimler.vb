' Button and key handlers fill the header editors of the form, and one grid event handler marks
' line edits. Each lookup opens a list dialog and, on OK, copies a code from the first selected
' result into its text box. The currency code and currency type editors pass their second button
' to Degistir instead. The account code box searches CARKART through the shared Baglan connection,
' and both a single match and a dialog pick end in CariGetir, which checks the record's flags and
' fills code and title. Exceptions in every handler are passed to Msg.Hata.
Imports System.Data.SqlClient
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports ObredexCariForms
Imports ObredexForms

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Txtstkfismasmer_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtstkfismasmer.ButtonClick
        Try

            Dim frm As FrmListMasMer
            With Me
                frm = New FrmListMasMer
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' Only the first selected row of Result is taken, and its code is trimmed
                    ' before display.
                    txtstkfismasmer.Text = frm.Result(0).MasMerKod.Trim
                End If
            End With


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    Private Sub Txtstkfisdovkod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtstkfisdovkod.ButtonClick

        Try

            Dim frm As FrmListDovizKod
            ' Button index 0 opens the picker, index 1 hands the editor to Degistir, and any other
            ' index does nothing.
            If e.Button.Index = 0 Then
                With Me
                    frm = New FrmListDovizKod
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        txtstkfisdovkod.Text = frm.Result(0).DovKod.Trim
                    End If
                End With

            ElseIf e.Button.Index = 1 Then

                Degistir(sender)

            End If

        Catch ex As Exception

            Msg.Hata(ex)

        End Try

    End Sub


    Private Sub Txtstkfisdovtur_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtstkfisdovtur.ButtonClick
        Try


            Dim frm As FrmListDovizTur

            If e.Button.Index = 0 Then

                With Me
                    frm = New FrmListDovizTur
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Unlike the other pickers, this code is copied without trimming.
                        txtstkfisdovtur.Text = frm.Result(0).DovTurKod
                    End If
                End With

            ElseIf e.Button.Index = 1 Then

                Degistir(sender)

            End If


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub Txtstkfisdiskod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtstkfisdiskod.ButtonClick

        Try

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub Txtstkfisisykod_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtstkfisisykod.ButtonClick

        Try

            Dim Form As FrmListIsyeri

            With Me

                Form = New FrmListIsyeri(True)

                If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    txtstkfisisykod.Text = Form.Result(0).ISYKOD.Trim
                End If

            End With

        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Private Sub Txtstkfiscarkod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtstkfiscarkod.KeyDown
        Try
            ' An empty box clears the title instead of searching; a non-empty box searches only
            ' when Return is pressed.
            If txtstkfiscarkod.Text.Trim <> "" Then
                If e.KeyCode = Keys.Return Then
                    ' Closing first means a connection left open elsewhere does not make Open
                    ' fail.
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Baglan.Open()
                    Dim Test As New SqlCommand()
                    Test.Connection = Baglan
                    ' Asterisks become SQL wildcards and the query also wraps the term in %, so
                    ' typing AB*C matches any code-plus-title containing AB, then anything, then
                    ' C.
                    Test.Parameters.AddWithValue("@Ara", Replace(txtstkfiscarkod.Text.Trim, "*", "%"))
                    ' SirketName and CariKartSorguKisit are joined into the SQL text, while the
                    ' typed term stays a parameter; the match runs against code and title joined
                    ' by a space.
                    Test.CommandText = "select count(*) FROM " & SirketName & "..CARKART WITH(NOLOCK) WHERE 1=1 " & CariKartSorguKisit() & " AND CARKOD + ' ' + CARUNVAN LIKE '%' + @Ara +'%'"
                    Dim Res As Integer = CInt(Test.ExecuteScalar())
                    ' Exactly one match is loaded directly; zero or several matches open the
                    ' account list pre-filled with the typed text.
                    If Res = 1 Then
                        ' The same command and its @Ara parameter are reused, so the row read is
                        ' the one the count found.
                        Test.CommandText = "select top 1 CARKOD FROM " & SirketName & "..CARKART WITH(NOLOCK) WHERE 1=1 " & CariKartSorguKisit() & " AND CARKOD + ' ' + CARUNVAN LIKE '%' + @Ara +'%'"
                        Dim DR As SqlDataReader
                        DR = Test.ExecuteReader()
                        If DR.Read Then
                            Dim ad As String = DR("CARKOD").ToString
                            ' The reader and connection are released before CariGetir, which opens
                            ' Baglan again itself.
                            DR.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                            CariGetir(ad)
                        Else
                            DR.Close()
                            If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        End If
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        With Me
                            Dim frm As New FrmListCarKart(True)
                            frm.txtAra.Text = txtstkfiscarkod.Text
                            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                                CariGetir(frm.Result(0).CarKod)
                            End If
                        End With
                    End If
                End If
            Else
                txtstkfiscarunvan.Text = ""
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one account by exact code and rejects or confirms it by its flags before writing code
    ''' and title to the header; an unknown code clears both boxes.
    ''' </summary>
    Public Sub CariGetir(Kod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim Test As New SqlCommand()
            Test.Connection = Baglan
            ' Nothing is turned into an empty string so the parameter always carries a value.
            Test.Parameters.AddWithValue("@Kod", If(Kod, ""))
            Test.CommandText = "select TOP 1 CARKOD,CARUNVAN,CARYETKILI,CARCALFLAG,CARKARALISTEFLAG,CARUYARI,CARMUAFGUN,CARBAKIYE,CAROZKOD2,CARHESAPGUN,CARYAZADRNO,CARVERDAIRE,CARVERHESNO FROM " & SirketName & "..CARKART WITH(NOLOCK) WHERE 1=1 " & CariKartSorguKisit() & " AND CARKOD=@Kod"
            Dim DR As SqlDataReader
            DR = Test.ExecuteReader()
            If DR.Read Then
                ' A working flag of 0 stops the load and leaves the header boxes as they were.
                If DR("CARCALFLAG").ToString.Trim = "0" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Seçmiş Olduğunuz Cari Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                    Exit Sub
                End If
                If DR("CARKARALISTEFLAG").ToString.Trim = "1" Then
                    ' Only an OK answer lets loading continue; any other answer leaves the boxes
                    ' unchanged.
                    If Msg.Sor("Dikkat Cari Kara Liste Olarak İşaretlenmiş." & vbCrLf & "Yinede Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                End If

                ' Warning text is only shown; loading goes on after the message.
                If DR("CARUYARI").ToString.Trim <> "" Then
                    Msg.Mesaj(DR("CARUYARI").ToString.Trim, False)
                End If

                txtstkfiscarkod.Text = DR("CARKOD").ToString.Trim
                txtstkfiscarunvan.Text = DR("CARUNVAN").ToString.Trim
                DR.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()

            Else
                Msg.Mesaj("Seçmiş Olduğunuz Kart Tabloda Kayıtlı Değil ...", True)
                txtstkfiscarkod.Text = ""
                txtstkfiscarunvan.Text = ""
                DR.Close()
                If Baglan.State = ConnectionState.Open Then Baglan.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any cell edit sets bekle and GridDegisim, while YanTopla runs only when kolonbekle is False,
    ''' so code that sets kolonbekle can change cells without triggering it.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewsStokFisKalem.CellValueChanged
        Try

            bekle = True

            GridDegisim = True

            If kolonbekle = False Then
                YanTopla(e)
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
