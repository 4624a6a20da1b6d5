Imports System.Data.SqlClient
Imports ObredexCommon

Namespace ObredexForms
    ' Helpers the library forms share: reading a table, the bottom button strip.
    Friend Module Veri
        ' Runs a query on its own connection; prm holds name, value pairs ("@KOD", kod, ...).
        Function Tablo(sql As String, ParamArray prm() As Object) As DataTable
            Dim dt As New DataTable
            Using cn As New SqlConnection(Islemler.Command.Connection.ConnectionString), cmd As New SqlCommand(sql, cn)
                For i As Integer = 0 To prm.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(prm(i)), If(prm(i + 1), DBNull.Value))
                Next
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ' Table name in the company database.
        Function S(tablo As String) As String
            Return Islemler.SirketName & ".." & tablo
        End Function

        ' A bottom strip holding the given buttons from the right.
        Function AltSerit(ParamArray dugmeler() As Control) As FlowLayoutPanel
            Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
            For Each d In dugmeler
                d.Size = New Size(100, 26)
                p.Controls.Add(d)
            Next
            Return p
        End Function
    End Module
End Namespace
