' Stand-in for Microsoft SQL Server: entry point (work in progress).
Module Program
    Sub Main(args As String())
    End Sub
End Module
