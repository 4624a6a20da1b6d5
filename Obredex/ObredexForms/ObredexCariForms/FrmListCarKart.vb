Imports ObredexForms

Namespace ObredexCariForms
    ''' <summary>
    ''' One picked account: the account code and its title, each trimmed, with an empty string for
    ''' NULL.
    ''' </summary>
    Public Class CarKartSatir
        Public Property CarKod As String
        Public Property Unvan1 As String
    End Class

    ''' <summary>Customer/supplier accounts (CARKART) picker; callers may preset the search text in txtAra.</summary>
    Public Class FrmListCarKart
        Inherits FrmListe(Of CarKartSatir)
        Public Sub New(secim As Boolean)
            ' The picker's search text for each row joins CARKOD and CARUNVAN, so a search matches
            ' on either one.
            MyBase.New("Cari Listesi", "SELECT CARKOD, CARUNVAN FROM " & S("CARKART") & " WITH(NOLOCK) ORDER BY CARKOD", "CARKOD:Cari Kodu|CARUNVAN:Ünvan")
        End Sub
        Protected Overrides Function Satir(r As DataRow) As CarKartSatir
            ' Yazi trims each value and turns NULL into an empty string.
            Return New CarKartSatir With {.CarKod = Yazi(r, "CARKOD"), .Unvan1 = Yazi(r, "CARUNVAN")}
        End Function
    End Class
End Namespace
