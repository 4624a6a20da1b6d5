Imports System.Data.SqlClient
Imports DevExpress.XtraGrid

Namespace ObredexCommon.Obredex.Data

    Public Class DataFill
        ''' <summary>Runs the command's query (with its parameters, which are cleared afterwards) and shows the rows in the grid.</summary>
        Shared Sub View(Command As SqlCommand, Grid As GridControl)
            Dim dt As New DataTable
            Try
                Using da As New SqlDataAdapter(Command)
                    da.Fill(dt)
                End Using
            Finally
                Command.Parameters.Clear()
            End Try
            Grid.DataSource = dt
        End Sub
    End Class

End Namespace
