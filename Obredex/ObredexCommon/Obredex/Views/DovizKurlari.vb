Imports ObredexCommon.Obredex.Data

Namespace ObredexCommon.Obredex.Views

    ''' <summary>Today's exchange rates: the newest selling rates (DOVTUR 'SATIS') of SirketName..DOVKUR
    ''' dated today or earlier.</summary>
    Public Class DovizKurlari
        ''' <summary>
        ''' Holds the two selling rates. A value of 0 means no rate was found.
        ''' </summary>
        Public Class Kurlar
            Public Property UsdSatis As Decimal
            Public Property EuroSatis As Decimal
        End Class

        ''' <summary>
        ''' Filled only by the constructor, so the rates are not refreshed later. A new instance
        ''' reads them again.
        ''' </summary>
        Public ReadOnly Property Detay As New Kurlar

        Sub New()
            ' Each call runs its own query.
            Detay.UsdSatis = Kur("USD")
            Detay.EuroSatis = Kur("EURO")
        End Sub

        Private Shared Function Kur(DovKod As String) As Decimal
            ' The bound is midnight tonight minus one second, so a rate dated any time today still
            ' counts.
            Dim dt = Tablo("SELECT TOP 1 DOVKUR FROM " & S("DOVKUR") & " WITH(NOLOCK) WHERE DOVKOD=@Kod AND DOVTUR='SATIS' AND DOVTAR<=@Tar ORDER BY DOVTAR DESC",
                           "@Kod", DovKod, "@Tar", Date.Today.AddDays(1).AddSeconds(-1))
            ' When there is no row, or the value is NULL, the result is 0 rather than an
            ' exception.
            Return If(dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0)))
        End Function
    End Class

End Namespace
