Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon

Namespace ObredexForms
    ''' <summary>
    ''' Base of the pickers: lists a table in GridView1, narrowed by the text in txtAra ("*" separates words that must
    ''' all appear). Double-click, Enter or Seç puts the focused row into Result and closes with OK; Esc or İptal closes
    ''' with Cancel and leaves Result empty. The rows are read in the constructor.
    ''' </summary>
    Public MustInherit Class FrmListe(Of T)
        Inherits XtraForm
        Public WithEvents txtAra As New TextEdit With {.Dock = DockStyle.Fill, .Name = "txtAra"}
        Public WithEvents GridView1 As New GridView With {.Name = "GridView1"}
        Public GridControl1 As DevExpress.XtraGrid.GridControl = Izgara(GridView1)
        Public WithEvents btnSec As New SimpleButton With {.Text = "Seç", .Name = "btnSec"}
        Public WithEvents btnIptal As New SimpleButton With {.Text = "İptal", .Name = "btnIptal"}
        Public Result As New List(Of T)
        Protected Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
        Private Liste As DataView

        ''' <param name="alanlar">"FIELD:Caption|…" shown in the grid.</param>
        ''' <param name="prm">Query parameters as name, value pairs.</param>
        Protected Sub New(baslik As String, sorgu As String, alanlar As String, ParamArray prm() As Object)
            Text = baslik : Name = Me.GetType.Name
            Size = New Size(700, 480) : StartPosition = FormStartPosition.CenterParent
            Kolonlar(GridView1, alanlar)
            Dim ust As New Panel With {.Dock = DockStyle.Top, .Height = 30, .Padding = New Padding(50, 4, 4, 4)}
            ust.Controls.Add(txtAra)
            ust.Controls.Add(New Label With {.Text = "Ara", .Location = New Point(8, 8), .AutoSize = True})
            Controls.Add(GridControl1)
            Controls.Add(ust)
            Controls.Add(AltSerit(btnIptal, btnSec))
            Try
                Dim dt = Tablo(sorgu, prm)
                ' One text column per row, so that the search covers every column.
                dt.Columns.Add("ARAMA__", GetType(String))
                For Each r As DataRow In dt.Rows
                    r("ARAMA__") = String.Join(" ", r.ItemArray.Select(Function(v) Convert.ToString(v).Trim))
                Next
                Liste = dt.DefaultView
                GridControl1.DataSource = Liste
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Turns a chosen row into a Result item.</summary>
        Protected MustOverride Function Satir(r As DataRow) As T

        Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
            If Liste Is Nothing Then Exit Sub
            Dim kosul = From k In txtAra.Text.Split("*"c) Where k.Trim <> ""
                        Select "ARAMA__ LIKE '%" & Kacir(k.Trim) & "%'"
            Liste.RowFilter = String.Join(" AND ", kosul)
        End Sub

        ' Escapes a word for a DataView LIKE pattern.
        Private Shared Function Kacir(k As String) As String
            Dim sb As New System.Text.StringBuilder
            For Each c In k
                If "*%[]".IndexOf(c) >= 0 Then sb.Append("[" & c & "]") Else If c = "'"c Then sb.Append("''") Else sb.Append(c)
            Next
            Return sb.ToString
        End Function

        Private Sub Sec()
            Result.Clear()
            Dim r = If(GridView1.FocusedRowHandle >= 0, GridView1.GetDataRow(GridView1.FocusedRowHandle), Nothing)
            If r Is Nothing Then Exit Sub
            Result.Add(Satir(r))
            DialogResult = DialogResult.OK
        End Sub

        Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
            Sec()
        End Sub

        Private Sub btnSec_Click(sender As Object, e As EventArgs) Handles btnSec.Click
            Sec()
        End Sub

        Private Sub btnIptal_Click(sender As Object, e As EventArgs) Handles btnIptal.Click
            Result.Clear()
            DialogResult = DialogResult.Cancel
        End Sub

        ' Enter picks, Esc cancels, whichever control has the focus.
        Protected Overrides Function ProcessCmdKey(ByRef m As Message, keyData As Keys) As Boolean
            If keyData = Keys.Enter Then Sec() : Return True
            If keyData = Keys.Escape Then Result.Clear() : DialogResult = DialogResult.Cancel : Return True
            Return MyBase.ProcessCmdKey(m, keyData)
        End Function

        ' Text of a column, trimmed ("" for NULL).
        Protected Shared Function Yazi(r As DataRow, alan As String) As String
            Return Convert.ToString(r(alan)).Trim
        End Function
    End Class
End Namespace
