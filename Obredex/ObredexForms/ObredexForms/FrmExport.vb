Imports DevExpress.XtraEditors
Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Writes the view it is given (a grid view, tree list or pivot grid: anything with ExportToXlsx) to an xlsx file
    ''' the user chooses (txtDosya, or Gözat); Dışa Ver writes it and closes the form with OK.
    ''' </summary>
    Public Class FrmExport
        Inherits XtraForm
        Public txtDosya As New TextEdit With {.Name = "txtDosya", .Dock = DockStyle.Fill}
        Public WithEvents btnGozat As New SimpleButton With {.Text = "Gözat...", .Name = "btnGozat"}
        Public WithEvents btnDisaVer As New SimpleButton With {.Text = "Dışa Ver", .Name = "btnDisaVer"}
        Public WithEvents btnKapat As New SimpleButton With {.Text = "Kapat", .Name = "btnKapat"}
        ''' <summary>
        ''' The view is late-bound: ExportToXlsx is looked up at run time, and a view without that
        ''' method fails in btnDisaVer_Click with the error shown.
        ''' </summary>
        Private ReadOnly Gorunum As Object
        Private Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

        Public Sub New(view As Object, baslik As String)
            Gorunum = view
            Text = "Dışa Ver - " & baslik : Name = "FrmExport"
            Size = New Size(560, 130) : StartPosition = FormStartPosition.CenterParent
            ' Characters that file names cannot hold are removed, so "Stok/Liste" becomes
            ' "StokListe"; a Nothing title uses "Liste".
            Dim ad = String.Concat(If(baslik, "Liste").Split(IO.Path.GetInvalidFileNameChars)).Trim
            ' The default path is in My Documents; a title with no usable characters falls back to
            ' "Liste".
            txtDosya.Text = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), If(ad = "", "Liste", ad) & ".xlsx")
            Dim ust As New Panel With {.Dock = DockStyle.Top, .Height = 34, .Padding = New Padding(50, 6, 6, 4)}
            ust.Controls.Add(txtDosya)
            ust.Controls.Add(New Label With {.Text = "Dosya", .Location = New Point(8, 10), .AutoSize = True})
            Controls.Add(ust)
            Controls.Add(AltSerit(btnKapat, btnDisaVer, btnGozat))
        End Sub

        Private Sub btnGozat_Click(sender As Object, e As EventArgs) Handles btnGozat.Click
            ' The dialog starts with only the current file name, not its folder.
            Using d As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = IO.Path.GetFileName(txtDosya.Text)}
                If d.ShowDialog(Me) = DialogResult.OK Then txtDosya.Text = d.FileName
            End Using
        End Sub

        Private Sub btnDisaVer_Click(sender As Object, e As EventArgs) Handles btnDisaVer.Click
            Try
                Dim yol = txtDosya.Text.Trim
                ' A blank path exports nothing and shows a message.
                If yol = "" Then Msg.Mesaj("Dosya adı giriniz ...", True) : Exit Sub
                ' The extension is added when missing ("rapor" becomes "rapor.xlsx"); the check
                ' ignores case, so ".XLSX" is kept.
                If Not yol.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then yol &= ".xlsx"
                Gorunum.ExportToXlsx(yol)
                Msg.Mesaj("Dışa verildi: " & yol)
                ' Setting DialogResult closes a form opened with ShowDialog; the next line closes
                ' one opened with Show.
                DialogResult = DialogResult.OK
                If Not Modal Then Close()   ' opened with Show
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub
    End Class
End Namespace
