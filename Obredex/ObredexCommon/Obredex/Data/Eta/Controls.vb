Imports System.Data.SqlClient

Namespace ObredexCommon.Obredex.Data.Eta

    ''' <summary>Checks a slip makes before saving; each refusal tells the user why (Depo leaves that to the caller).</summary>
    Public Class Controls
        ''' <summary>
        ''' Komut builds each query as a new command on this command's connection and transaction,
        ''' so the checks run inside the caller's transaction and leave its CommandText and
        ''' parameters as they were.
        ''' </summary>
        Private ReadOnly Cmd As SqlCommand
        Private ReadOnly Msg As New Editors.Messages()

        Sub New(_Command As SqlCommand)
            Cmd = _Command
        End Sub

        ''' <summary>
        ''' True when at least one row of the company table (through S) has the column equal to the
        ''' code; the table and column names go into the SQL text as given and only the code is a
        ''' parameter.
        ''' </summary>
        Private Function Var(tablo As String, alan As String, kod As String) As Boolean
            Return CInt(Komut(Cmd, "SELECT COUNT(*) FROM " & S(tablo) & " WITH(NOLOCK) WHERE " & alan & "=@Kod", "@Kod", kod).ExecuteScalar()) > 0
        End Function

        Function Cari(CarKod As String) As Boolean
            ' A code with no card row shows a warning naming the code and returns False, so
            ' callers only need to stop on False.
            If Var("CARKART", "CARKOD", CarKod) Then Return True
            Msg.Mesaj("Cari Kart Bulunamadı : " & CarKod, True)
            Return False
        End Function

        Function Stok(StkKod As String) As Boolean
            If Var("STKKART", "STKKOD", StkKod) Then Return True
            Msg.Mesaj("Stok Kartı Bulunamadı : " & StkKod, True)
            Return False
        End Function

        ''' <summary>An empty warehouse code passes (whether it may be empty is the caller's parameter check).</summary>
        Function Depo(DepKod As String) As Boolean
            ' The empty code short-circuits before any query; any other code must exist in DEPO.
            Return DepKod = "" OrElse Var("DEPO", "DEPKOD", DepKod)
        End Function

        ''' <summary>Whether the quantity may leave the warehouse, as the parameter
        ''' Stok.GDepoKartBakiyeKontroluOnayFlagi says: 0 refuse, 1 allow, 2 ask the user.</summary>
        Function DepoBakiye(StkKod As String, DepKod As String, Miktar As Decimal) As Boolean
            ' SUM yields one row even when the stock has no DEPSTKKART row in that warehouse, but
            ' its value is then NULL, which the next line turns into 0.
            Dim b = Komut(Cmd, "SELECT SUM(DEPSTKBAKIYE) FROM " & S("DEPSTKKART") & " WITH(NOLOCK) WHERE DEPSTKSTKKOD=@Kod AND DEPSTKDEPOKOD=@Depo",
                          "@Kod", StkKod, "@Depo", DepKod).ExecuteScalar()
            Dim Bakiye As Decimal = If(b Is Nothing OrElse IsDBNull(b), 0D, CDec(b))
            ' A quantity up to the balance passes. For example, with balance 10, a quantity of 10
            ' passes, but 12 would leave -2, so the parameter decides.
            If Miktar <= Bakiye Then Return True
            Dim Metin = "Depo Bakiyesi Sıfırın Altına Düşüyor ..." & vbCrLf & "Stok Kodu : " & StkKod & vbCrLf & "Depo : " & DepKod & vbCrLf & "Bakiye : " & Bakiye & vbCrLf & "Fiş Miktarı : " & Miktar
            ' The texts built above go into either the refusal or the question, so the user sees
            ' the stock, warehouse, balance and quantity either way.
            Select Case Params.ParamList.Stok.GDepoKartBakiyeKontroluOnayFlagi
                Case 0
                    Msg.Mesaj(Metin & vbCrLf & "Fiş Kayıt Edilemez ...", True)
                    Return False
                Case 2
                    Return Msg.Sor(Metin & vbCrLf & "Emin Misiniz ?", True) = DialogResult.OK
                ' Flag 1, and any value other than 0 and 2, lets the slip through without a
                ' message.
                Case Else
                    Return True
            End Select
        End Function
    End Class

End Namespace

Namespace ObredexCommon.Obredex.Data.Eta.Manage

    ''' <summary>The settings of one slip type: ParamFisTip reads them for stock slips from
    ''' MasterName..STKGENFISTIP and SirketName..STKFISTIP.</summary>
    Public Class ManageFisTip
        ''' <summary>
        ''' Master is the master database name, which is written straight into the first query
        ''' because that table is not read through S.
        ''' </summary>
        Private ReadOnly Cmd As SqlCommand, FisTipNo As Integer, Modul As Enums.Moduller, Master As String

        Sub New(_Command As SqlCommand, _FisTipNo As Integer, _Modul As Enums.Moduller, _MasterName As String)
            Cmd = _Command : FisTipNo = _FisTipNo : Modul = _Modul : Master = _MasterName
        End Sub

        Public Class Sonuc
            Public StokGenel As New Models.MdlFisTip.StokGenel
            Public Stok As New Models.MdlFisTip.Stok
            Public FaturaGenel As New Models.MdlFisTip.FaturaGenel
            Public Fatura As New Models.MdlFisTip.Fatura
            Public Irsaliye As New Models.MdlFisTip.Irsaliye
        End Class

        Function ParamFisTip() As Sonuc
            Dim r As New Sonuc
            ' Modules other than Stok get a Sonuc with default, empty models and no query is run.
            If Modul <> Enums.Moduller.Stok Then Return r
            Using dr = Komut(Cmd, "SELECT TOP 1 * FROM " & Master & "..STKGENFISTIP WITH(NOLOCK) WHERE STKGENFTNO=@No", "@No", FisTipNo).ExecuteReader()
                ' A slip type missing from either table throws instead of returning partial
                ' settings.
                If Not dr.Read() Then Throw New Exception("Fiş Tipi Bulunamadı : " & FisTipNo)
                With r.StokGenel
                    .STKGENFTNO = Sayi(dr, "STKGENFTNO") : .STKGENFTTIP = Sayi(dr, "STKGENFTTIP") : .STKGENFTOZELFIS = Sayi(dr, "STKGENFTOZELFIS")
                    .STKGENFTKAYONC = Sayi(dr, "STKGENFTKAYONC") : .STKGENFTDEPO = Sayi(dr, "STKGENFTDEPO") : .STKGENFTIADE = Sayi(dr, "STKGENFTIADE")
                End With
            End Using
            Using dr = Komut(Cmd, "SELECT TOP 1 * FROM " & S("STKFISTIP") & " WITH(NOLOCK) WHERE STKFTNO=@No", "@No", FisTipNo).ExecuteReader()
                If Not dr.Read() Then Throw New Exception("Fiş Tipi Bulunamadı : " & FisTipNo)
                With r.Stok
                    ' Code and description are trimmed, as fixed-width columns come back padded
                    ' with spaces.
                    .STKFTNO = Sayi(dr, "STKFTNO") : .STKFTKOD = dr("STKFTKOD").ToString.Trim : .STKFTACIKLAMA = dr("STKFTACIKLAMA").ToString.Trim
                    .STKFTEVRAKNO = Sayi(dr, "STKFTEVRAKNO") : .STKFTMAXSATIR = Sayi(dr, "STKFTMAXSATIR") : .STKFTOTVFLAG = Sayi(dr, "STKFTOTVFLAG")
                End With
            End Using
            Return r
        End Function

        Private Shared Function Sayi(dr As SqlDataReader, alan As String) As Integer
            ' A NULL column reads as 0.
            Return If(IsDBNull(dr(alan)), 0, CInt(dr(alan)))
        End Function
    End Class

End Namespace
