Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Kisit

    ''' <summary>Which query a restriction is asked for (TKISIT.KISITISLEM; 0 in the table means all).</summary>
    Public Enum IslemTuru
        Kart = 1
        Listeleme = 2
    End Enum

    ''' <summary>User restrictions: the rows of TKISIT (master database) for the user's KULKISITKOD hold
    ''' SQL conditions on the module's table, which the screens add to their WHERE clauses.</summary>
    Public Class Controls
        Private ReadOnly KisitKod As String
        Private ReadOnly Baglanti As String

        Sub New(_KisitKod As String, _Command As SqlCommand)
            KisitKod = If(_KisitKod, "")
            Baglanti = _Command.Connection.ConnectionString
        End Sub

        ''' <summary>"" when the user has no restriction for the module, else " AND (condition) …".</summary>
        Function ModulKontrol(Modul As Enums.Moduller, Optional Islem As Integer = 0) As String
            If KisitKod = "" Then Return ""
            Dim Sonuc As String = ""
            Using con As New SqlConnection(Baglanti), cmd As New SqlCommand(
                "SELECT KISITSART FROM " & Islemler.MasterName & "..TKISIT WITH(NOLOCK) WHERE KISITKOD=@Kod AND KISITMODUL=@Modul AND (KISITISLEM=0 OR KISITISLEM=@Islem) ORDER BY KISITSIRA", con)
                cmd.Parameters.AddWithValue("@Kod", KisitKod)
                cmd.Parameters.AddWithValue("@Modul", CInt(Modul))
                cmd.Parameters.AddWithValue("@Islem", Islem)
                con.Open()
                Using dr = cmd.ExecuteReader()
                    While dr.Read()
                        If dr(0).ToString.Trim <> "" Then Sonuc &= " AND (" & dr(0).ToString.Trim & ")"
                    End While
                End Using
            End Using
            Return Sonuc
        End Function
    End Class

End Namespace
