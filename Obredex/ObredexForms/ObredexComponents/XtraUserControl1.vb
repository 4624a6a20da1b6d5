Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexComponents
    ''' <summary>A row strip for an editable grid view: Satır Ekle adds a row, Satır Sil deletes the focused row.</summary>
    Public Class XtraUserControl1
        Inherits UserControl
        Public WithEvents btnEkle As New SimpleButton With {.Text = "Satır Ekle", .Name = "btnEkle", .Location = New Point(2, 2), .Size = New Size(100, 24)}
        Public WithEvents btnSil As New SimpleButton With {.Text = "Satır Sil", .Name = "btnSil", .Location = New Point(106, 2), .Size = New Size(100, 24)}
        Private Gorunum As GridView

        Public Sub New()
            Controls.Add(btnEkle)
            Controls.Add(btnSil)
        End Sub

        ''' <summary>The view the strip works on.</summary>
        Public Sub Parameters(view As GridView)
            Gorunum = view
        End Sub

        Private Sub btnEkle_Click(sender As Object, e As EventArgs) Handles btnEkle.Click
            If Gorunum IsNot Nothing Then Gorunum.AddNewRow()
        End Sub

        Private Sub btnSil_Click(sender As Object, e As EventArgs) Handles btnSil.Click
            If Gorunum IsNot Nothing AndAlso Gorunum.FocusedRowHandle >= 0 Then Gorunum.DeleteRow(Gorunum.FocusedRowHandle)
        End Sub
    End Class
End Namespace
