Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>The company's own captions for the special-code and description fields of a module: rows of
    ''' SirketName..BASLIKTAN (BASMODUL, BASKONU = the Type, BASITEMNO 1-5, BASKOD); standard captions where none are set.</summary>
    Public Class Titles
        Private ReadOnly Cmd As SqlCommand, Modul As Enums.Moduller

        ''' <summary>Which group of fields: special codes or descriptions, of the card or of the slip.</summary>
        Public Enum Type
            Ozkod = 11
            Oz = 11
            OzelKod = 11
            Oz_Kod = 11
            Ozel = 11
            StokOzelAdlar = 11
            DepoPartiOzkod = 11
            Aciklama = 12
            Ac = 12
            DepoPartiAciklama = 12
            FisOzKod = 13
            FisOzelKod = 13
            FisAciklama = 14
        End Enum

        Public Class IResult
            Public Property Saha1 As String
            Public Property Saha2 As String
            Public Property Saha3 As String
            Public Property Saha4 As String
            Public Property Saha5 As String
        End Class

        Sub New(_Command As SqlCommand, _Modul As Enums.Moduller)
            Cmd = _Command : Modul = _Modul
        End Sub

        Function Islem(Optional Tip As Type = Type.Ozkod) As IResult
            Dim Ad As String = If(Tip = Type.Aciklama OrElse Tip = Type.FisAciklama, "Açıklama ", "Özel Kod ")
            Dim s(4) As String
            For i = 0 To 4 : s(i) = Ad & (i + 1) : Next
            Using dr = Komut(Cmd, "SELECT BASITEMNO, BASKOD FROM " & Veri.S("BASLIKTAN") & " WITH(NOLOCK) WHERE BASMODUL=@Modul AND BASKONU=@Konu",
                             "@Modul", CInt(Modul), "@Konu", CInt(Tip)).ExecuteReader()
                While dr.Read()
                    Dim No = CInt(dr("BASITEMNO")), Baslik = dr("BASKOD").ToString.Trim
                    If No >= 1 AndAlso No <= 5 AndAlso Baslik <> "" Then s(No - 1) = Baslik
                End While
            End Using
            Return New IResult With {.Saha1 = s(0), .Saha2 = s(1), .Saha3 = s(2), .Saha4 = s(3), .Saha5 = s(4)}
        End Function
    End Class

End Namespace
