Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data

    ''' <summary>Small SQL helpers of this library.</summary>
    Friend Module Veri
        ''' <summary>A command on the caller's connection and transaction (opened if closed), so the work
        ''' joins what the caller is doing without touching the caller's CommandText or parameters.</summary>
        Function Komut(cmd As SqlCommand, sql As String, ParamArray prm() As Object) As SqlCommand
            If cmd.Connection.State = ConnectionState.Closed Then cmd.Connection.Open()
            Dim k As New SqlCommand(sql, cmd.Connection, cmd.Transaction)
            For i As Integer = 0 To prm.Length - 2 Step 2
                k.Parameters.AddWithValue(CStr(prm(i)), If(prm(i + 1), DBNull.Value))
            Next
            Return k
        End Function

        ''' <summary>Runs a query on a connection of its own (the program's connection string).</summary>
        Function Tablo(sql As String, ParamArray prm() As Object) As DataTable
            Dim dt As New DataTable
            Using con As New SqlConnection(Islemler.Command.Connection.ConnectionString), cmd As New SqlCommand(sql, con)
                For i As Integer = 0 To prm.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(prm(i)), If(prm(i + 1), DBNull.Value))
                Next
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>Company table name as the screens write it: SirketName..TABLE</summary>
        Function S(tablo As String) As String
            Return Islemler.SirketName & ".." & tablo
        End Function

        ''' <summary>Master table name: MasterName..TABLE</summary>
        Function M(tablo As String) As String
            Return Islemler.MasterName & ".." & tablo
        End Function
    End Module

End Namespace
