Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexCommon.Obredex.Enums

Namespace ObredexForms
    ''' <summary>
    ''' Record information: the SIRKETLOG entries (who created and last changed it, when) of one record of a module,
    ''' found by its reference number (refNo &lt;&gt; 0) or its code.
    ''' </summary>
    Public Class FrmKayitBilgi
        Inherits XtraForm
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)
        Public WithEvents btnKapat As New SimpleButton With {.Text = "Kapat", .Name = "btnKapat"}

        ''' <summary>
        ''' The records are read here in the constructor, so the grid is already filled when the
        ''' form is shown.
        ''' </summary>
        Public Sub New(modul As Moduller, refNo As Integer, kod As String)
            Text = "Kayıt Bilgisi" : Name = "FrmKayitBilgi"
            Size = New Size(760, 300) : StartPosition = FormStartPosition.CenterParent
            Kolonlar(GridView1, "SIRLOGKYTREFNO:Ref No|SIRLOGKYTKODU:Kod|SIRLOGKYTTIPI:Kayıt Tipi|SIRLOGKONU:Konu|SIRLOGILKKULKOD:Kaydeden|SIRLOGILKTAR:Kayıt Tarihi|SIRLOGSONKULKOD:Son Değiştiren|SIRLOGSONTAR:Son Değişiklik")
            Controls.Add(GridControl1)
            Controls.Add(AltSerit(btnKapat))
            Try
                ' A non-zero refNo selects by reference number; otherwise the trimmed code is
                ' used. All three parameters are always passed, but the WHERE uses only two. With
                ' refNo 0 and kod " A1 ", the entries with code "A1" are listed, oldest first.
                GridControl1.DataSource = Tablo("SELECT SIRLOGKYTREFNO, SIRLOGKYTKODU, SIRLOGKYTTIPI, SIRLOGKONU, SIRLOGILKKULKOD, SIRLOGILKTAR, SIRLOGSONKULKOD, SIRLOGSONTAR FROM " & S("SIRKETLOG") & " WITH(NOLOCK) " &
                    "WHERE SIRLOGMODUL=@MODUL AND " & If(refNo <> 0, "SIRLOGKYTREFNO=@REFNO", "SIRLOGKYTKODU=@KOD") & " ORDER BY SIRLOGILKTAR",
                    "@MODUL", CInt(modul), "@REFNO", refNo, "@KOD", If(kod, "").Trim)
            Catch ex As Exception
                ' On error the form still opens, with an empty grid.
                Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub
    End Class
End Namespace
