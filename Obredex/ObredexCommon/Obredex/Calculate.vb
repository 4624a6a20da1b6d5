Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Data

Namespace ObredexCommon.Obredex.Calculate

    ''' <summary>Quantity conversions between a stock's units (STKKART.STKBRMnCAR / STKBRMnBOL:
    ''' quantity in unit n = quantity in unit 1 × CAR / BOL).</summary>
    Public Class Hesapla
        Public Enum MiktarType
            Miktar1 = 1
            Miktar2 = 2
        End Enum

        Public Class Miktars
            Public Property Miktar As Decimal
            Public Property Miktar2 As Decimal
            Public Property Miktar3 As Decimal
        End Class

        ''' <summary>Given the quantity in unit 1 (Tip Miktar2: compute the others) or in unit 2 (Tip Miktar1:
        ''' compute unit 1 from it), returns all three; a unit without factors gives 0. The factors are read on a connection
        ''' of its own, as the caller may hold a reader open on _Command's.</summary>
        Function MiktarConvert(Tip As MiktarType, Miktar As Decimal, StkKod As String, _Command As SqlCommand) As Miktars
            Dim Car2 As Decimal, Bol2 As Decimal, Car3 As Decimal, Bol3 As Decimal
            Using con As New SqlConnection(_Command.Connection.ConnectionString), dr = Komut(New SqlCommand With {.Connection = con}, "SELECT STKBRM2CAR, STKBRM2BOL, STKBRM3CAR, STKBRM3BOL FROM " & S("STKKART") & " WITH(NOLOCK) WHERE STKKOD=@Kod", "@Kod", StkKod).ExecuteReader()
                If dr.Read() Then
                    Car2 = Ondalik(dr(0)) : Bol2 = Ondalik(dr(1)) : Car3 = Ondalik(dr(2)) : Bol3 = Ondalik(dr(3))
                End If
            End Using
            Dim r As New Miktars
            If Tip = MiktarType.Miktar1 Then
                r.Miktar2 = Miktar
                r.Miktar = If(Car2 <> 0 AndAlso Bol2 <> 0, Miktar * Bol2 / Car2, 0D)
            Else
                r.Miktar = Miktar
                r.Miktar2 = If(Bol2 <> 0, Miktar * Car2 / Bol2, 0D)
            End If
            r.Miktar3 = If(Bol3 <> 0, r.Miktar * Car3 / Bol3, 0D)
            Return r
        End Function

        Private Shared Function Ondalik(o As Object) As Decimal
            Return If(IsDBNull(o), 0D, CDec(o))
        End Function
    End Class

    ''' <summary>Line totals of a document line: discounts one after the other, then special consumption
    ''' tax (ÖTV) on the net, then VAT on net + ÖTV.</summary>
    Public Class Toplamlar
        Public Class Values
            Public Property Miktar As Decimal
            Public Property Fiyat As Decimal
            Public Property IskYuz1 As Decimal
            Public Property IskYuz2 As Decimal
            Public Property IskYuz3 As Decimal
            Public Property IskYuz4 As Decimal
            Public Property IskYuz5 As Decimal
            Public Property KdvYuz As Decimal
            Public Property KdvDahil As Boolean
            Public Property OtvYuz As Decimal
            Public Property TevkifatYuz As Decimal
        End Class

        Public Class IResult
            Public Property Tutar As Decimal
            Public Property ToplamIskonto As Decimal
            Public Property NetTutar As Decimal
            Public Property NetFiyat As Decimal
            Public Property OtvMatrahi As Decimal
            Public Property OtvTutari As Decimal
            Public Property KdvMatrahi As Decimal
            Public Property KdvTutari As Decimal
            Public Property ToplamTutar As Decimal
        End Class

        Function Calculate(v As Values) As IResult
            Dim Fiyat = v.Fiyat
            ' A price with VAT (and ÖTV) included is brought back to the price without them.
            If v.KdvDahil Then Fiyat = Fiyat / (1 + v.KdvYuz / 100) / (1 + v.OtvYuz / 100)
            Dim r As New IResult With {.Tutar = v.Miktar * Fiyat}
            Dim Net = r.Tutar
            For Each Yuz In {v.IskYuz1, v.IskYuz2, v.IskYuz3, v.IskYuz4, v.IskYuz5}
                Net -= Net * Yuz / 100
            Next
            r.ToplamIskonto = r.Tutar - Net
            r.NetTutar = Net
            r.NetFiyat = If(v.Miktar <> 0, Net / v.Miktar, 0D)
            r.OtvMatrahi = Net
            r.OtvTutari = Net * v.OtvYuz / 100
            r.KdvMatrahi = Net + r.OtvTutari
            r.KdvTutari = r.KdvMatrahi * v.KdvYuz / 100 * (1 - v.TevkifatYuz / 100)
            r.ToplamTutar = r.KdvMatrahi + r.KdvTutari
            Return r
        End Function
    End Class

End Namespace
