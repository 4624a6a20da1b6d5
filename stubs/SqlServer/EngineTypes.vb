' Stand-in for Microsoft SQL Server: the types the T-SQL engine (running on SQLite) hands to the TDS side.
Imports System.IO

Public Class SqlParam
    Public Name As String        ' with the leading @
    Public Value As Object       ' DBNull.Value for NULL
    Public TypeName As String    ' T-SQL type name: "int","nvarchar","decimal","datetime","xml",...
End Class

Public Class SqlColumn
    Public Name As String
    Public TypeName As String
    Public Length As Integer     ' chars/bytes for strings/binary, -1 for max
    Public Precision As Integer, Scale As Integer
End Class

Public Class SqlResult
    Public Columns As List(Of SqlColumn)   ' Nothing when the statement returned no result set
    Public Rows As List(Of Object())
    Public RowsAffected As Integer = -1
End Class

Public Class SqlServerError
    Inherits Exception
    Public Number As Integer
    Public Severity As Integer = 16
    Public State As Integer = 1
    Public Sub New(number As Integer, message As String, Optional severity As Integer = 16)
        MyBase.New(message)
        Me.Number = number : Me.Severity = severity
    End Sub
End Class

Public Module Databases
    Friend Function FilePath(dataFolder As String, database As String) As String
        Return Path.Combine(dataFolder, database.ToUpperInvariant() & ".db")
    End Function

    Public Function Exists(dataFolder As String, database As String) As Boolean
        If Not Directory.Exists(dataFolder) Then Return False
        Return Directory.GetFiles(dataFolder, "*.db").Any(Function(f) String.Equals(Path.GetFileNameWithoutExtension(f), database, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>Creates the database file and runs the GO-separated batches of a T-SQL script.</summary>
    Public Sub RunScript(dataFolder As String, database As String, scriptPath As String)
        Dim s As New Session(dataFolder, database, True)
        Dim n = 0
        Try
            For Each batch In SplitGo(File.ReadAllText(scriptPath))
                n += 1
                If batch.Trim() = "" Then Continue For
                Try
                    s.Execute(batch, Nothing)
                Catch ex As SqlServerError
                    Throw New SqlServerError(ex.Number, $"{Path.GetFileName(scriptPath)}, batch {n} ({batch.Trim().Split(ChrW(10))(0).Trim()}): {ex.Message}")
                End Try
            Next
        Finally
            s.Close()
        End Try
    End Sub

    Friend Function SplitGo(script As String) As List(Of String)
        Dim res As New List(Of String), cur As New Text.StringBuilder
        For Each line In script.Replace(vbCrLf, vbLf).Split(vbLf)
            If line.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                res.Add(cur.ToString()) : cur.Clear()
            Else
                cur.Append(line).Append(vbLf)
            End If
        Next
        res.Add(cur.ToString())
        Return res
    End Function
End Module
