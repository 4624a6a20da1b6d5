Imports ObredexForms

Namespace ObredexCariForms
    ''' <summary>Account statement: the account's movements (CARHAR) by date with a running balance (BAKIYE).</summary>
    Public Class FrmRprCarEkstre
        Inherits FrmBelge

        Public Sub New()
            MyBase.New("Cari Hesap Ekstresi")
            ' The header is 34 pixels high, enough for one row of the 28-pixel field panels that
            ' Goster builds (24 plus the 2+2 margin), which holds both header fields.
            Baslik.Height = 34
        End Sub

        ''' <summary>Clears the statement.</summary>
        Public Sub Yeni()
            Baslik.Controls.Clear()
            GridControl1.DataSource = Nothing
        End Sub

        ''' <summary>Shows the statement of account kod.</summary>
        Public Sub TekCariGetir(kod As String)
            Try
                ' A Nothing code becomes an empty string, so the queries find nothing instead of
                ' failing.
                kod = If(kod, "").Trim
                Dim bas = Tablo("SELECT TOP 1 CARKOD, CARUNVAN FROM " & S("CARKART") & " WITH(NOLOCK) WHERE CARKOD=@KOD", "@KOD", kod)
                ' The running balance below adds rows in this order, by date and then by reference
                ' number, so the order decides every BAKIYE value.
                Dim har = Tablo("SELECT CARHARTAR, CARHARREFNO, CARHARACIKLAMA, CARHARBORC, CARHARALACAK FROM " & S("CARHAR") & " WITH(NOLOCK) WHERE CARHARCARKOD=@KOD ORDER BY CARHARTAR, CARHARREFNO", "@KOD", kod)
                har.Columns.Add("BAKIYE", GetType(Decimal))
                Dim bakiye As Decimal = 0
                For Each r As DataRow In har.Rows
                    ' Debit adds and credit subtracts, and NULL counts as 0; debit 100 then credit
                    ' 30 gives 70, and a later credit 50 gives 20.
                    bakiye += If(IsDBNull(r("CARHARBORC")), 0D, CDec(r("CARHARBORC"))) - If(IsDBNull(r("CARHARALACAK")), 0D, CDec(r("CARHARALACAK")))
                    r("BAKIYE") = bakiye
                Next
                ' The header and the movements are shown even when the account is not found, and
                ' the message comes after that.
                Goster(bas, har)
                If bas.Rows.Count = 0 Then Msg.Mesaj("Kayıt Bulunamadı ...", True)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
        End Sub
    End Class
End Namespace
