Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon
Imports ObredexForms

Namespace ObredexEtiketForms
    ''' <summary>
    ''' Label print: the caller fills dt (KOD1, KOD2, ETIKETMIK = number of labels) before ShowDialog; the form shows
    ''' the rows and Yazdır opens the print preview with ETIKETMIK lines of each row.
    ''' </summary>
    Public Class FrmDizaynList
        Inherits XtraForm
        ''' <summary>
        ''' The caller fills this table; it is bound only in Load, so rows must be in it before the
        ''' form is shown.
        ''' </summary>
        Public dt As New DataTable
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)
        Public WithEvents btnYazdir As New SimpleButton With {.Text = "Yazdır", .Name = "btnYazdir"}
        Public WithEvents btnKapat As New SimpleButton With {.Text = "Kapat", .Name = "btnKapat"}

        ''' <param name="tur">The kind of label ("Stok").</param>
        Public Sub New(tur As String)
            Text = "Etiket - " & tur : Name = "FrmDizaynList"
            Size = New Size(600, 400) : StartPosition = FormStartPosition.CenterParent
            Controls.Add(GridControl1)
            Controls.Add(AltSerit(btnKapat, btnYazdir))
        End Sub

        Private Sub FrmDizaynList_Load(sender As Object, e As EventArgs) Handles Me.Load
            Kolonlar(GridView1, "KOD1:Kod 1|KOD2:Kod 2|ETIKETMIK:Etiket Miktarı")
            ' The table is bound as it is; columns outside the three listed stay hidden.
            GridControl1.DataSource = dt
        End Sub

        Private Sub btnYazdir_Click(sender As Object, e As EventArgs) Handles btnYazdir.Click
            Try
                ' Clone copies only the schema, so the preview table starts empty and does not
                ' touch dt.
                Dim etiketler = dt.Clone
                For Each r As DataRow In dt.Rows
                    ' Copies per row: ETIKETMIK, or 1 when that column is missing or NULL; a value
                    ' of 3 prints the row three times, and 0 or less prints none.
                    For i As Integer = 1 To If(dt.Columns.Contains("ETIKETMIK") AndAlso Not IsDBNull(r("ETIKETMIK")), CInt(r("ETIKETMIK")), 1)
                        etiketler.ImportRow(r)
                    Next
                Next
                ' The preview is given only the KOD1 and KOD2 fields, with the form caption as its
                ' title.
                Onizle(Text, etiketler, New List(Of String()) From {New String() {"KOD1", "Kod 1"}, New String() {"KOD2", "Kod 2"}}, Me)
            Catch ex As Exception
                Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub
    End Class
End Namespace
