Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Base of the document forms (invoice, waybill, customer card, statement): the fields of one record in
    ''' read-only editors (named "txt" + column) above the record's lines in a read-only grid.
    ''' </summary>
    Public MustInherit Class FrmBelge
        Inherits XtraForm
        Public Baslik As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 180, .AutoScroll = True, .Name = "Baslik"}
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)
        Public WithEvents btnKapat As New SimpleButton With {.Text = "Kapat", .Name = "btnKapat"}
        Protected Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)

        Protected Sub New(baslik As String)
            Text = baslik : Name = Me.GetType.Name
            Size = New Size(900, 560) : StartPosition = FormStartPosition.CenterScreen
            Controls.Add(GridControl1)
            Controls.Add(Me.Baslik)
            Controls.Add(AltSerit(btnKapat))
        End Sub

        ''' <summary>Shows row 0 of bas (every column; empty editors when it has no row) and the lines; no lines hides the grid.</summary>
        Protected Sub Goster(bas As DataTable, satirlar As DataTable)
            Baslik.SuspendLayout()
            Baslik.Controls.Clear()
            For Each c As DataColumn In bas.Columns
                Dim p As New Panel With {.Size = New Size(280, 24), .Margin = New Padding(2)}
                Dim t As New TextEdit With {.Name = "txt" & c.ColumnName, .Location = New Point(130, 1), .Width = 145}
                t.Properties.ReadOnly = True
                Dim v = If(bas.Rows.Count > 0, bas.Rows(0)(c), Nothing)
                t.Text = If(TypeOf v Is Date, CDate(v).ToShortDateString, Convert.ToString(v).Trim)
                p.Controls.Add(t)
                p.Controls.Add(New LabelControl With {.Text = c.ColumnName, .Location = New Point(2, 4)})
                Baslik.Controls.Add(p)
            Next
            Baslik.ResumeLayout()
            GridControl1.Visible = satirlar IsNot Nothing
            Baslik.Dock = If(satirlar Is Nothing, DockStyle.Fill, DockStyle.Top)
            If satirlar IsNot Nothing Then Kolonlar(GridView1, "", satirlar) : GridControl1.DataSource = satirlar
        End Sub

        ''' <summary>
        ''' A document whose header table is fis and lines table har (ETA naming: fis & "REFNO", har & "REFNO",
        ''' har & "SIRANO"), found by the header column fis &amp; alan = deger.
        ''' </summary>
        Protected Sub Yukle(fis As String, har As String, alan As String, deger As Object)
            Try
                Dim bas = Tablo("SELECT TOP 1 * FROM " & S(fis) & " WITH(NOLOCK) WHERE " & fis & alan & "=@DEGER", "@DEGER", deger)
                Dim refNo = If(bas.Rows.Count > 0, bas.Rows(0)(fis & "REFNO"), -1)
                Goster(bas, Tablo("SELECT * FROM " & S(har) & " WITH(NOLOCK) WHERE " & har & "REFNO=@REFNO ORDER BY " & har & "SIRANO", "@REFNO", refNo))
                If bas.Rows.Count = 0 Then Msg.Mesaj("Kayıt Bulunamadı ...", True)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        Private Sub btnKapat_Click(sender As Object, e As EventArgs) Handles btnKapat.Click
            Close()
        End Sub
    End Class
End Namespace
