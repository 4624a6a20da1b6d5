Imports ObredexCommon.Obredex.Enums
Imports ObredexForms

Namespace ObredexCariForms
    ''' <summary>A customer/supplier card (the CARKART row), shown read-only.</summary>
    Public Class FrmCariKart
        Inherits FrmBelge

        ''' <summary>
        ''' Cari is the only member. The constructor ignores both modul and tip.
        ''' </summary>
        Public Enum PotType
            Cari
        End Enum

        Public Sub New(modul As Moduller, tip As PotType)
            ' The base form receives the window title "Cari Kart".
            MyBase.New("Cari Kart")
        End Sub

        ''' <summary>Shows the card of account kod.</summary>
        Public Sub Eski_carkart(kod As String)
            Try
                ' A Nothing kod is turned into an empty string and trimmed. TOP 1 has no ORDER BY.
                Dim bas = Tablo("SELECT TOP 1 * FROM " & S("CARKART") & " WITH(NOLOCK) WHERE CARKOD=@KOD", "@KOD", If(kod, "").Trim)
                ' Goster is called even when no row was found, so the form is cleared before the
                ' warning appears.
                Goster(bas, Nothing)
                If bas.Rows.Count = 0 Then Msg.Mesaj("Kayıt Bulunamadı ...", True)
            Catch ex As Exception
                ' A failure in the query or in Goster appears as an error box, and the form stays
                ' open.
                Msg.Hata(ex)
            End Try
        End Sub

        ''' <summary>Shows an empty card.</summary>
        Public Sub Yeni_carkart()
            Try
                ' WHERE 1=0 returns no rows but keeps all the CARKART columns. This gives an empty
                ' table with the card's structure.
                Goster(Tablo("SELECT * FROM " & S("CARKART") & " WHERE 1=0"), Nothing)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
