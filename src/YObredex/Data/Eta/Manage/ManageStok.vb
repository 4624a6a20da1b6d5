Imports ObredexCommon

Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup
Namespace YObredex.Data.Eta.Manage
''' <summary>
''' Writes stock data through the one SqlCommand handed to the constructor. It covers stock cards
''' with their barcode, detail, price, size, general and reservation rows, and stock slips made of
''' an STKFIS header and STKHAR lines, including the mirrored copy made for depot slips. It also
''' writes stock slips built from invoice and waybill models. Table names are prefixed with a
''' database name and two dots, taken either from Islemler.SirketName or from a sirketname argument.
''' Every method rewrites CommandText and the shared Parameters collection, so calls on one instance
''' must run one after another and must not overlap.
''' </summary>
Public Class ManageStok
    Inherits Obredex.Data.Eta.Models.ModelStokGrup

    ''' <summary>
    ''' The single command that every method reuses; the constructor opens its connection and leaves
    ''' it open. Each method overwrites CommandText, so a method's statement is gone once another
    ''' method runs. Parameters added for one statement stay in the collection until
    ''' Parameters.Clear is called, which is why most methods clear it before and after their own
    ''' work.
    ''' </summary>
    Dim Command As SqlCommand
    ''' <summary>
    ''' Passed only to the ManageFisTip constructor when a slip type's settings are loaded in
    ''' InsertStokFis, FaturaToStok and IrsaliyeToStok.
    ''' </summary>
    Dim MasterName As String
    ''' <summary>
    ''' User code written with every Genel.SetSirketLog entry this class makes, for both cards and
    ''' slips.
    ''' </summary>
    Dim KulKod As String
    ''' <summary>
    ''' Used only by DeleteStok, which passes its message here instead of throwing when a card has
    ''' movements.
    ''' </summary>
    Dim Msg As Obredex.Editors.Messages = New Obredex.Editors.Messages()
    ''' <summary>
    ''' Turns decimals and dates into text for both literal SQL and string parameters. InsertStokFis
    ''' declares its own local Con, which hides this field inside that method.
    ''' </summary>
    Dim Con As Obredex.Convert = New Obredex.Convert()
    ''' <summary>
    ''' Stores the three arguments and makes sure the command's connection can be used. An empty
    ''' connection string throws; a Nothing connection string throws too, because VB's = treats
    ''' Nothing and an empty string as equal. Any state other than Open leads to Open being called.
    ''' A Nothing command or connection fails here with a NullReferenceException. No method in this
    ''' class closes the connection, so closing it is left to whoever owns the command.
    ''' </summary>
    Sub New(_Command As SqlCommand, _MasterName As String, _KulKod As String)
        Command = _Command
        MasterName = _MasterName
        KulKod = _KulKod
        If Command.Connection.ConnectionString = "" Then
            Throw New Exception("Sql Connection String Özelliği Başlatılmamış ...")
        Else
            If Command.Connection.State = ConnectionState.Open Then
            Else
                Command.Connection.Open()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling each apostrophe; Nothing
    ''' becomes an empty string. For example it's becomes it''s, which SQL Server reads back as
    ''' it's. Unlike the Replace calls in CreateStok, the apostrophe is kept rather than removed.
    ''' </summary>
    Private Function SqlMetin(Deger As String) As String
        Return If(Deger, "").Replace("'", "''")
    End Function
#Region "Stok Kart Ekle Sil"
    ''' <summary>
    ''' Creates or recreates each card in the list, in list order, between Genel.GetLockTable and
    ''' SetLockTable for the stock module. For each card the order is: check and trim the code,
    ''' remove an existing card with its child rows, insert the child lists, clean the text fields,
    ''' insert the STKKART row, log it and call Mizan.Stok. A failure on one card leaves through the
    ''' Catch. Later cards are then not processed and SetLockTable is not called.
    ''' </summary>
    Sub CreateStok(_StkKart As List(Of STKKART))

        Try

            Dim dr As SqlDataReader = Nothing
            Dim Genel As Obredex.Data.Eta.Genel = New Obredex.Data.Eta.Genel(Command)
            Genel.GetLockTable(Moduller.Stok)
            Dim Mizan As Obredex.Data.Eta.Mizan = New Obredex.Data.Eta.Mizan(Command)
            For Each StkKart In _StkKart
                ' A code of Nothing also throws here, because VB's = treats Nothing and an empty
                ' string as equal. Apostrophes are then removed and the code is cut to 40
                ' characters, so a 45-character code keeps its first 40. The trimmed code is
                ' written back into the item, and every later query and child insert uses it.
                If StkKart.STKKOD = "" Then Throw New Exception("Lütfen Stok Kodu Belirtiniz ...")
                StkKart.STKKOD = StkKart.STKKOD.Replace("'", "")
                If StkKart.STKKOD.Length > 40 Then StkKart.STKKOD = StkKart.STKKOD.Substring(0, 40)
                Dim Kontrol As Boolean = False
                ' Clearing first keeps parameters left by an earlier card or another method from
                ' clashing with the @STKKOD added here.
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("@STKKOD", StkKart.STKKOD)
                Command.CommandText = "select top 1 STKKOD FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                ' Existence check on the trimmed code; TOP 1 with NOLOCK only has to tell whether
                ' any row exists. The reader is closed on both paths before the next statement. A
                ' connection cannot run another command while a reader is open on it, unless
                ' multiple active result sets are enabled.
                dr = Command.ExecuteReader()
                If dr.Read Then
                    dr.Close()
                    Kontrol = True
                Else
                    dr.Close()
                    Kontrol = False
                End If
                Command.Parameters.Clear()
                ' An existing card is removed together with its child rows before it is inserted
                ' again. DeleteStok does not throw when the card has STKHAR movements; it passes a
                ' message to Msg and returns with nothing deleted. The recount below is how this
                ' method notices that case: a count above zero means the card is still there, and
                ' the exception stops the whole batch.
                If Kontrol = True Then
                    DeleteStok(StkKart.STKKOD)
                    Command.Parameters.Clear()
                    Command.Parameters.AddWithValue("@STKKOD", StkKart.STKKOD)
                    Command.CommandText = "select count(*) FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                    Dim Kalan As Integer = CInt(Command.ExecuteScalar)
                    Command.Parameters.Clear()
                    If Kalan > 0 Then Throw New Exception("Hareket Görmüş Stok Kartı Yeniden Oluşturulamaz ...")
                End If
                ' Child lists are optional: Nothing or an empty list skips the insert. Count is an
                ' Integer used as a condition, so any nonzero count is treated as true. These rows
                ' are written before the STKKART row itself, keyed by the trimmed code.
                If StkKart.LISTSTKBARKOD IsNot Nothing Then
                    If StkKart.LISTSTKBARKOD.Count Then
                        InsertBarKod(StkKart.STKKOD, StkKart.LISTSTKBARKOD)
                    End If
                End If

                If StkKart.LISTSTKDETAY IsNot Nothing Then
                    If StkKart.LISTSTKDETAY.Count Then
                        InsertDetay(StkKart.STKKOD, StkKart.LISTSTKDETAY)
                    End If
                End If

                If StkKart.LISTSTKFIYAT IsNot Nothing Then
                    If StkKart.LISTSTKFIYAT.Count Then
                        InsertFiyat(StkKart.STKKOD, StkKart.LISTSTKFIYAT)
                    End If
                End If

                If StkKart.LISTSTKEBAT IsNot Nothing Then
                    If StkKart.LISTSTKEBAT.Count Then
                        InsertEbat(StkKart.STKKOD, StkKart.LISTSTKEBAT)
                    End If
                End If

                If StkKart.LISTGENEL IsNot Nothing Then
                    If StkKart.LISTGENEL.Count Then
                        InsertGenel(StkKart.STKKOD, StkKart.LISTGENEL)
                    End If
                End If

                If StkKart.LISTREZERV IsNot Nothing Then
                    If StkKart.LISTREZERV.Count Then
                        InsertRezerv(StkKart.STKKOD, StkKart.LISTREZERV)
                    End If
                End If

                ' Apostrophes are removed, not escaped, from these text fields so they can go into
                ' the literal INSERT below as they are; for example A'B becomes AB. Each of these
                ' fields must be non-Nothing here, because Replace is called on it directly and a
                ' Nothing value raises NullReferenceException.
                StkKart.STKCINSI = StkKart.STKCINSI.Replace("'", "")
                StkKart.STKCINSI2 = StkKart.STKCINSI2.Replace("'", "")
                StkKart.STKCINSI3 = StkKart.STKCINSI3.Replace("'", "")
                StkKart.STKOZKOD1 = StkKart.STKOZKOD1.Replace("'", "")
                StkKart.STKOZKOD2 = StkKart.STKOZKOD2.Replace("'", "")
                StkKart.STKOZKOD3 = StkKart.STKOZKOD3.Replace("'", "")
                StkKart.STKOZKOD4 = StkKart.STKOZKOD4.Replace("'", "")
                StkKart.STKOZKOD5 = StkKart.STKOZKOD5.Replace("'", "")
                StkKart.STKACIK1 = StkKart.STKACIK1.Replace("'", "")
                StkKart.STKACIK2 = StkKart.STKACIK2.Replace("'", "")
                StkKart.STKACIK3 = StkKart.STKACIK3.Replace("'", "")
                StkKart.STKACIK4 = StkKart.STKACIK4.Replace("'", "")
                StkKart.STKACIK5 = StkKart.STKACIK5.Replace("'", "")


                ' Length limits are applied after the apostrophes are gone. Names and descriptions
                ' keep at most 80 characters and special codes at most 40, so an 85-character
                ' description keeps its first 80.
                If StkKart.STKCINSI.Length > 80 Then StkKart.STKCINSI = StkKart.STKCINSI.Substring(0, 80)
                If StkKart.STKCINSI2.Length > 80 Then StkKart.STKCINSI2 = StkKart.STKCINSI2.Substring(0, 80)
                If StkKart.STKCINSI3.Length > 80 Then StkKart.STKCINSI3 = StkKart.STKCINSI3.Substring(0, 80)
                If StkKart.STKACIK1.Length > 80 Then StkKart.STKACIK1 = StkKart.STKACIK1.Substring(0, 80)
                If StkKart.STKACIK2.Length > 80 Then StkKart.STKACIK2 = StkKart.STKACIK2.Substring(0, 80)
                If StkKart.STKACIK3.Length > 80 Then StkKart.STKACIK3 = StkKart.STKACIK3.Substring(0, 80)
                If StkKart.STKACIK4.Length > 80 Then StkKart.STKACIK4 = StkKart.STKACIK4.Substring(0, 80)
                If StkKart.STKACIK5.Length > 80 Then StkKart.STKACIK5 = StkKart.STKACIK5.Substring(0, 80)

                If StkKart.STKOZKOD1.Length > 40 Then StkKart.STKOZKOD1 = StkKart.STKOZKOD1.Substring(0, 40)
                If StkKart.STKOZKOD2.Length > 40 Then StkKart.STKOZKOD2 = StkKart.STKOZKOD2.Substring(0, 40)
                If StkKart.STKOZKOD3.Length > 40 Then StkKart.STKOZKOD3 = StkKart.STKOZKOD3.Substring(0, 40)
                If StkKart.STKOZKOD4.Length > 40 Then StkKart.STKOZKOD4 = StkKart.STKOZKOD4.Substring(0, 40)
                If StkKart.STKOZKOD5.Length > 40 Then StkKart.STKOZKOD5 = StkKart.STKOZKOD5.Substring(0, 40)


                ' Builds one literal INSERT in which every value is wrapped in quotes, numbers and
                ' dates included. Con turns decimals and dates into text, and SQL Server converts
                ' the quoted text to each column's type. The fields cleaned above go in unchanged
                ' and several others pass through SqlMetin, so a new text column added here needs
                ' one of these two treatments to keep the literal intact. The column list and the
                ' value list must stay in the same order and count.
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKKART(STKKOD,STKCINSI,STKCINSI2,STKCINSI3,STKBIRIM,STKBIRIM2,STKBRM2CAR,STKBRM2BOL,STKBIRIM3,STKBRM3CAR,STKBRM3BOL,STKBIRIM4," &
                                      vbNewLine &
                                      "STKBRM4CAR,STKBRM4BOL,STKBIRIM5,STKBRM5CAR,STKBRM5BOL,STKOZKOD1,STKOZKOD2,STKOZKOD3,STKOZKOD4,STKOZKOD5,STKKARTTIP1,STKKARTTIP2,STKKARTTIP3,STKKARTTIP4,STKKARTTIP5," &
                                      vbNewLine &
                                      "STKKARTTIP6,STKKARTTIP7,STKKARTTIP8,STKKARTTIP9,STKKARTTIP10,STKKARTTIP11,STKKARTTIP12,STKKARTTIP13,STKKARTTIP14,STKBAKIYE,STKBAKIYE2,STKBAKIYE3,STKBAKIYE4,STKBAKIYE5," &
                                      vbNewLine &
                                      "STKYAOFIYAT,STKACIK1,STKACIK2,STKACIK3,STKACIK4,STKACIK5,STKGENKDVNO,STKGENISK1,STKGENISK2,STKGENISK3,STKGENISK4,STKGENISK5,STKKRITIKSEVIYE,STKOPTIMALSEVIYE,STKODEGUN," &
                                      vbNewLine &
                                      "STKPROKOD,STKSYFTARIHI,STKSYFSAATI,STKBOZULMASURESI,STKKULLANIMSURESI,STKEKSAHA1,STKEKSAHA2,STKEUAFIYAT,STKEPAFIYAT,STKEUSFIYAT,STKEPSFIYAT,STKURTSNKOD,STKURTBRTIP," &
                                      vbNewLine &
                                      "STKBOLKODU,STKREYKODU,STKRAFKODU,STKCALFLAG,STKINDKONT,STKFIYDEGALFLAG,STKFIYDEGSATFLAG,STKIADEALFLAG,STKIADESATFLAG,STKMIKKONTALFLAG,STKMIKKONTALMIN,STKMIKKONTALMAX," &
                                      vbNewLine &
                                      "STKMIKKONTSATFLAG,STKMIKKONTSATMIN,STKMIKKONTSATMAX,STKFIYKONTALFLAG,STKFIYKONTALMIN,STKFIYKONTALMAX,STKFIYKONTSATFLAG,STKFIYKONTSATMIN,STKFIYKONTSATMAX,STKOTOGIRFIY," &
                                      vbNewLine &
                                      "STKOTOCIKFIY,STKDOVKOD1,STKDOVTUR1,STKDOVKOD2,STKDOVTUR2,STKDOVKOD3,STKDOVTUR3,STKDOVKOD4,STKDOVTUR4,STKDOVKOD5,STKDOVTUR5,STKURUNSOR,STKURETKOD,STKURETADI,STKTEDARIKKOD," &
                                      vbNewLine &
                                      "STKTEDARIKADI,STKKALKONTKOD,STKSN1EVRAKNO,STKSN2EVRAKNO,STKGRUPKOD,STKSEVNO,STKOZELBAKIYE,STKOZELBAKIYE2,STKOZELBAKIYE3,STKOZELBAKIYE4,STKOZELBAKIYE5,STKREZGIRSIPMIK," &
                                      vbNewLine &
                                      "STKREZGIRSIPTUT,STKREZCIKSIPMIK,STKREZCIKSIPTUT,STKREZGIRURTMIK,STKREZGIRURTTUT,STKREZCIKURTMIK,STKREZCIKURTTUT,STKOTVORAN,STKOTVTUTAR,STKFIREORAN,STKKARORAN,STKPARTIEVRAKNO," &
                                      vbNewLine &
                                      "STKOTVVERGIKOD,STKEKVERGIKOD,STKURESTKKOD,STKTEDSTKKOD,STKEKCHAR1,STKEKCHAR2,STKEKINT1,STKEKINT2,STKEKDATE1,STKEKDATE2,STKEKDBL1,STKEKDBL2,STKDISGTIPKOD,STKDISMENSEI,STKDISREJIM," &
                                      vbNewLine &
                                      "STKDISMARKATIP,STKDISMARKATUR,STKDISTESCILNO,STKDISMARKAADI,STKDISMARKAREFNO,STKDISKABBRM,STKDISKABNO,STKDISKABADET,STKOKCTARTFLAG,STKOKCPLUNO,STKOKCDEPNO,STKOKCGONFLAG) " &
                                      vbNewLine &
                                      "VALUES('" & StkKart.STKKOD & "','" & StkKart.STKCINSI & "','" & StkKart.STKCINSI2 & "','" & StkKart.STKCINSI3 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKBIRIM & "','" & StkKart.STKBIRIM2 & "','" & Con.DecimalToSting(StkKart.STKBRM2CAR) & "','" & Con.DecimalToSting(StkKart.STKBRM2BOL) & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKBIRIM3 & "','" & Con.DecimalToSting(StkKart.STKBRM3CAR) & "','" & Con.DecimalToSting(StkKart.STKBRM3BOL) & "','" & StkKart.STKBIRIM4 & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKBRM4CAR) & "','" & Con.DecimalToSting(StkKart.STKBRM4BOL) & "','" & StkKart.STKBIRIM5 & "','" & Con.DecimalToSting(StkKart.STKBRM5CAR) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKBRM5BOL) & "','" & StkKart.STKOZKOD1 & "','" & StkKart.STKOZKOD2 & "','" & StkKart.STKOZKOD3 & "','" & StkKart.STKOZKOD4 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKOZKOD5 & "','" & StkKart.STKKARTTIP1 & "','" & StkKart.STKKARTTIP2 & "','" & StkKart.STKKARTTIP3 & "','" & StkKart.STKKARTTIP4 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKKARTTIP5 & "','" & StkKart.STKKARTTIP6 & "','" & StkKart.STKKARTTIP7 & "','" & StkKart.STKKARTTIP8 & "','" & StkKart.STKKARTTIP9 & "','" & StkKart.STKKARTTIP10 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKKARTTIP11 & "','" & StkKart.STKKARTTIP12 & "','" & StkKart.STKKARTTIP13 & "','" & StkKart.STKKARTTIP14 & "','" & Con.DecimalToSting(StkKart.STKBAKIYE) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKBAKIYE2) & "','" & Con.DecimalToSting(StkKart.STKBAKIYE3) & "','" & Con.DecimalToSting(StkKart.STKBAKIYE4) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKBAKIYE5) & "','" & Con.DecimalToSting(StkKart.STKYAOFIYAT) & "','" & StkKart.STKACIK1 & "','" & StkKart.STKACIK2 & "','" & StkKart.STKACIK3 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKACIK4 & "','" & StkKart.STKACIK5 & "','" & StkKart.STKGENKDVNO & "','" & Con.DecimalToSting(StkKart.STKGENISK1) & "','" & Con.DecimalToSting(StkKart.STKGENISK2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKGENISK3) & "','" & Con.DecimalToSting(StkKart.STKGENISK4) & "','" & Con.DecimalToSting(StkKart.STKGENISK5) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKKRITIKSEVIYE) & "','" & Con.DecimalToSting(StkKart.STKOPTIMALSEVIYE) & "','" & StkKart.STKODEGUN & "','" & StkKart.STKPROKOD & "'," &
                                      vbNewLine &
                                      "'" & Con.DateToSting(StkKart.STKSYFTARIHI) & "','" & StkKart.STKSYFSAATI & "','" & StkKart.STKBOZULMASURESI & "','" & StkKart.STKKULLANIMSURESI & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKEKSAHA1) & "','" & Con.DecimalToSting(StkKart.STKEKSAHA2) & "','" & Con.DecimalToSting(StkKart.STKEUAFIYAT) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKEPAFIYAT) & "','" & Con.DecimalToSting(StkKart.STKEUSFIYAT) & "','" & Con.DecimalToSting(StkKart.STKEPSFIYAT) & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKURTSNKOD & "','" & StkKart.STKURTBRTIP & "','" & StkKart.STKBOLKODU & "','" & StkKart.STKREYKODU & "','" & StkKart.STKRAFKODU & "','" & StkKart.STKCALFLAG & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKINDKONT & "','" & StkKart.STKFIYDEGALFLAG & "','" & StkKart.STKFIYDEGSATFLAG & "','" & StkKart.STKIADEALFLAG & "','" & StkKart.STKIADESATFLAG & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKMIKKONTALFLAG & "','" & Con.DecimalToSting(StkKart.STKMIKKONTALMIN) & "','" & Con.DecimalToSting(StkKart.STKMIKKONTALMAX) & "','" & StkKart.STKMIKKONTSATFLAG & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKMIKKONTSATMIN) & "','" & Con.DecimalToSting(StkKart.STKMIKKONTSATMAX) & "','" & StkKart.STKFIYKONTALFLAG & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKFIYKONTALMIN) & "','" & Con.DecimalToSting(StkKart.STKFIYKONTALMAX) & "','" & StkKart.STKFIYKONTSATFLAG & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKFIYKONTSATMIN) & "','" & Con.DecimalToSting(StkKart.STKFIYKONTSATMAX) & "','" & StkKart.STKOTOGIRFIY & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKOTOCIKFIY & "','" & StkKart.STKDOVKOD1 & "','" & StkKart.STKDOVTUR1 & "','" & StkKart.STKDOVKOD2 & "','" & StkKart.STKDOVTUR2 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKDOVKOD3 & "','" & StkKart.STKDOVTUR3 & "','" & StkKart.STKDOVKOD4 & "','" & StkKart.STKDOVTUR4 & "','" & StkKart.STKDOVKOD5 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKDOVTUR5 & "','" & StkKart.STKURUNSOR & "','" & SqlMetin(StkKart.STKURETKOD) & "','" & SqlMetin(StkKart.STKURETADI) & "','" & SqlMetin(StkKart.STKTEDARIKKOD) & "'," &
                                      vbNewLine &
                                      "'" & SqlMetin(StkKart.STKTEDARIKADI) & "','" & SqlMetin(StkKart.STKKALKONTKOD) & "','" & StkKart.STKSN1EVRAKNO & "','" & StkKart.STKSN2EVRAKNO & "','" & SqlMetin(StkKart.STKGRUPKOD) & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKSEVNO & "','" & Con.DecimalToSting(StkKart.STKOZELBAKIYE) & "','" & Con.DecimalToSting(StkKart.STKOZELBAKIYE2) & "','" & Con.DecimalToSting(StkKart.STKOZELBAKIYE3) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKOZELBAKIYE4) & "','" & Con.DecimalToSting(StkKart.STKOZELBAKIYE5) & "','" & Con.DecimalToSting(StkKart.STKREZGIRSIPMIK) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKREZGIRSIPTUT) & "','" & Con.DecimalToSting(StkKart.STKREZCIKSIPMIK) & "','" & Con.DecimalToSting(StkKart.STKREZCIKSIPTUT) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKREZGIRURTMIK) & "','" & Con.DecimalToSting(StkKart.STKREZGIRURTTUT) & "','" & Con.DecimalToSting(StkKart.STKREZCIKURTMIK) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKREZCIKURTTUT) & "','" & Con.DecimalToSting(StkKart.STKOTVORAN) & "','" & Con.DecimalToSting(StkKart.STKOTVTUTAR) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKFIREORAN) & "','" & Con.DecimalToSting(StkKart.STKKARORAN) & "','" & StkKart.STKPARTIEVRAKNO & "','" & StkKart.STKOTVVERGIKOD & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKEKVERGIKOD & "','" & SqlMetin(StkKart.STKURESTKKOD) & "','" & SqlMetin(StkKart.STKTEDSTKKOD) & "','" & SqlMetin(StkKart.STKEKCHAR1) & "','" & SqlMetin(StkKart.STKEKCHAR2) & "','" & StkKart.STKEKINT1 & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKEKINT2 & "','" & Con.DateToSting(StkKart.STKEKDATE1) & "','" & Con.DateToSting(StkKart.STKEKDATE2) & "','" & Con.DecimalToSting(StkKart.STKEKDBL1) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(StkKart.STKEKDBL2) & "','" & StkKart.STKDISGTIPKOD & "','" & StkKart.STKDISMENSEI & "','" & StkKart.STKDISREJIM & "','" & StkKart.STKDISMARKATIP & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKDISMARKATUR & "','" & SqlMetin(StkKart.STKDISTESCILNO) & "','" & SqlMetin(StkKart.STKDISMARKAADI) & "','" & SqlMetin(StkKart.STKDISMARKAREFNO) & "','" & StkKart.STKDISKABBRM & "'," &
                                      vbNewLine &
                                      "'" & StkKart.STKDISKABNO & "','" & StkKart.STKDISKABADET & "','" & StkKart.STKOKCTARTFLAG & "','" & StkKart.STKOKCPLUNO & "','" & StkKart.STKOKCDEPNO & "','" & StkKart.STKOKCGONFLAG & "')"

                ' The log entry uses reference 0 and the card code, and it is written only after
                ' the insert has succeeded.
                Command.ExecuteNonQuery()
                Genel.SetSirketLog(Moduller.Stok, KulKod, 0, StkKart.STKKOD, SirlogKytTipi.StokKartı, SirlogKonu.Kartlar)

                ' Runs once per card, after that card's row exists; Mizan was built on this
                ' instance's command.
                Mizan.Stok(StkKart.STKKOD)
            Next

            ' Reached only when every card has been processed; it is the counterpart of the
            ' GetLockTable call made before the loop.
            Genel.SetLockTable(Moduller.Stok)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one STKBARKOD row per barcode, in list order, using literal SQL. Only the barcode
    ''' text and the stock code pass through SqlMetin. The multiplier is formatted by Con, and the
    ''' other fields are concatenated as they are. The method neither clears nor adds parameters, so
    ''' it works with whatever the collection holds; CreateStok clears it before calling.
    ''' </summary>
    Sub InsertBarKod(_StkKod As String, _Barkod As List(Of STKBARKOD))
        Try
            For Each Barkod In _Barkod
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKBARKOD(STKBARKOD,STKBARSTKKOD,STKBARBRMNO,STKBARKATSAYI,STKBARTIP,STKBARYAPINO," &
                    vbNewLine &
                    "STKBARBOYUT1,STKBARBOYUT2,STKBARBOYUT3,STKBARBOYUT4,STKBARBOYUT5,STKBARFIYTIP,STKBARITEMNO) VALUES('" & SqlMetin(Barkod.STKBARKOD) & "','" & SqlMetin(_StkKod) & "'," &
                                vbNewLine &
                                "'" & Barkod.STKBARBRMNO & "','" & Con.DecimalToSting(Barkod.STKBARKATSAYI) & "','" & Barkod.STKBARTIP & "','" & Barkod.STKBARYAPINO & "','" & Barkod.STKBARBOYUT1 & "'," &
                                vbNewLine &
                                "'" & Barkod.STKBARBOYUT2 & "','" & Barkod.STKBARBOYUT3 & "'," &
                                vbNewLine &
                                "'" & Barkod.STKBARBOYUT4 & "','" & Barkod.STKBARBOYUT5 & "','" & Barkod.STKBARFIYTIP & "','" & Barkod.STKBARITEMNO & "')"

                Command.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes one STKDETAY row per item. The item number does not come from the input. Sira starts
    ''' at 1 and grows by one per row, so three details are stored as 1, 2 and 3 in list order,
    ''' whatever numbering they carried.
    ''' </summary>
    Sub InsertDetay(_StkKod As String, _Detay As List(Of STKDETAY))
        Try
            Dim Sira As Integer = 1
            For Each Detay In _Detay
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKDETAY(STKDETBKOD,STKDETSKOD,STKDETTIP,STKDETITEMNO) " &
                                  vbNewLine &
                                  "VALUES('" & Detay.STKDETBKOD & "','" & _StkKod & "','" & Detay.STKDETTIP & "','" & Sira & "')"

                Command.ExecuteNonQuery()
                Sira += 1
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes one STKFIYAT row per price using literal SQL. Unlike InsertDetay and InsertEbat,
    ''' STKFIYITEMNO is taken from each input item, so duplicates or gaps in the input are stored as
    ''' given. Dates go through Con.DateToSting, and amounts and discounts go through
    ''' Con.DecimalToSting.
    ''' </summary>
    Public Sub InsertFiyat(_StkKod As String, _Fiyat As List(Of STKFIYAT))
        Try
            For Each Fiyat In _Fiyat
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKFIYAT(STKFIYSTKKOD,STKFIYDEPKOD,STKFIYNO,STKFIYITEMNO,STKFIYTUTAR,STKFIYDOVKOD,STKFIYDOVTUR," &
                                    vbNewLine &
                                    "STKFIYISKYUZ1,STKFIYISKYUZ2,STKFIYISKYUZ3,STKFIYISKYUZ4,STKFIYISKYUZ5,STKFIYISKTUT1,STKFIYISKTUT2,STKFIYISKTUT3,STKFIYISKTUT4,STKFIYISKTUT5,STKFIYKDVNO," &
                                    vbNewLine &
                                    "STKFIYKDVFLAG,STKFIYODEGUN,STKFIYBASTAR,STKFIYBASSAAT,STKFIYBITTAR,STKFIYBITSAAT,STKFIYKONTFLAG,STKFIYODEKOD) VALUES('" & _StkKod & "','" & Fiyat.STKFIYDEPKOD & "'," &
                                    vbNewLine &
                                    "'" & Fiyat.STKFIYNO & "','" & Fiyat.STKFIYITEMNO & "','" & Con.DecimalToSting(Fiyat.STKFIYTUTAR) & "','" & Fiyat.STKFIYDOVKOD & "','" & Fiyat.STKFIYDOVTUR & "'," &
                                    vbNewLine &
                                    "'" & Con.DecimalToSting(Fiyat.STKFIYISKYUZ1) & "','" & Con.DecimalToSting(Fiyat.STKFIYISKYUZ2) & "','" & Con.DecimalToSting(Fiyat.STKFIYISKYUZ3) & "'," &
                                    vbNewLine &
                                    "'" & Con.DecimalToSting(Fiyat.STKFIYISKYUZ4) & "','" & Con.DecimalToSting(Fiyat.STKFIYISKYUZ5) & "','" & Con.DecimalToSting(Fiyat.STKFIYISKTUT1) & "'," &
                                    vbNewLine &
                                    "'" & Con.DecimalToSting(Fiyat.STKFIYISKTUT2) & "','" & Con.DecimalToSting(Fiyat.STKFIYISKTUT3) & "','" & Con.DecimalToSting(Fiyat.STKFIYISKTUT4) & "'," &
                                    vbNewLine &
                                    "'" & Con.DecimalToSting(Fiyat.STKFIYISKTUT5) & "','" & Fiyat.STKFIYKDVNO & "','" & Fiyat.STKFIYKDVFLAG & "','" & Fiyat.STKFIYODEGUN & "','" & Con.DateToSting(Fiyat.STKFIYBASTAR) & "'," &
                                    vbNewLine &
                                    "'" & Fiyat.STKFIYBASSAAT & "','" & Con.DateToSting(Fiyat.STKFIYBITTAR) & "','" & Fiyat.STKFIYBITSAAT & "','" & Fiyat.STKFIYKONTFLAG & "','" & Fiyat.STKFIYODEKOD & "')"

                Command.ExecuteNonQuery()
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes one EBATLAR row per size entry. Each row is tagged with the stock module number as
    ''' EBATMODUL and the Kartlar log topic number as EBATKONU, and EBATSIRANO is numbered from 1 in
    ''' list order. Each row holds seven quantity and unit pairs. DeleteEbatlar later matches on
    ''' EBATKOD and EBATMODUL only.
    ''' </summary>
    Sub InsertEbat(_StkKod As String, _Ebatlar As List(Of EBATLAR))
        Try
            Dim Sira As Integer = 1
            For Each Eba In _Ebatlar
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..EBATLAR(EBATMODUL,EBATKONU,EBATKOD,EBATSIRANO,EBATMIK1,EBATBIR1,EBATMIK2,EBATBIR2,EBATMIK3,EBATBIR3,EBATMIK4,EBATBIR4,EBATMIK5,EBATBIR5,EBATMIK6,EBATBIR6,EBATMIK7,EBATBIR7)" &
                    vbNewLine &
                    "VALUES('" & CInt(Moduller.Stok) & "','" & CInt(SirlogKonu.Kartlar) & "','" & _StkKod & "','" & Sira & "','" & Con.DecimalToSting(Eba.EBATMIK1) & "','" & Eba.EBATBIR1 & "'," &
                    vbNewLine &
                    "'" & Con.DecimalToSting(Eba.EBATMIK2) & "','" & Eba.EBATBIR2 & "','" & Con.DecimalToSting(Eba.EBATMIK3) & "','" & Eba.EBATBIR3 & "','" & Con.DecimalToSting(Eba.EBATMIK4) & "','" & Eba.EBATBIR4 & "'," &
                    vbNewLine &
                    "'" & Con.DecimalToSting(Eba.EBATMIK5) & "','" & Eba.EBATBIR5 & "','" & Con.DecimalToSting(Eba.EBATMIK6) & "','" & Eba.EBATBIR6 & "','" & Con.DecimalToSting(Eba.EBATMIK7) & "','" & Eba.EBATBIR7 & "')"

                Command.ExecuteNonQuery()
                Sira += 1
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Parameterised insert into TSTKGENEL. Every row uses the same parameter names, so the
    ''' collection is cleared at the top of each pass; without this a second row would add a second
    ''' set under the same names. GENMODUL is taken from each item, but DeleteGenel removes only
    ''' rows whose GENMODUL equals the stock module. Rows stored with another module value therefore
    ''' remain after DeleteStok.
    ''' </summary>
    Sub InsertGenel(_StkKod As String, _Genel As List(Of TSTKGENEL))
        Try
            For Each Gen In _Genel
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("@StkKod", _StkKod)
                Command.Parameters.AddWithValue("@Modul", Gen.GENMODUL)
                Command.Parameters.AddWithValue("@Konu", Gen.GENKONU)
                Command.Parameters.AddWithValue("@Int", Gen.GENINT)
                Command.Parameters.AddWithValue("@Str", Gen.GENSTR)
                Command.Parameters.AddWithValue("@Dbl", Gen.GENDBL)
                Command.Parameters.AddWithValue("@Date", Gen.GENDATE)
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..TSTKGENEL(GENSTKKOD,GENMODUL,GENKONU,GENINT,GENSTR,GENDBL,GENDATE) VALUES(@StkKod,@Modul,@Konu,@Int,@Str,@Dbl,@Date)"
                Command.ExecuteNonQuery()
            Next
            ' Clearing after the loop leaves no TSTKGENEL parameters behind for the next statement
            ' on the command.
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Follows the InsertGenel pattern: one parameterised STKREZERV row per item, with the
    ''' parameters cleared before each row and again after the loop.
    ''' </summary>
    Sub InsertRezerv(_StkKod As String, _Rezerv As List(Of STKREZERV))
        Try
            For Each Rez In _Rezerv
                Command.Parameters.Clear()
                Command.Parameters.AddWithValue("@StkKod", _StkKod)
                Command.Parameters.AddWithValue("@TemGun", Rez.STKREZGIRSIPTEMGUN)
                Command.Parameters.AddWithValue("@MinMik", Rez.STKREZGIRSIPMINMIK)
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKREZERV(STKREZSTKKOD,STKREZGIRSIPTEMGUN,STKREZGIRSIPMINMIK) VALUES(@StkKod,@TemGun,@MinMik)"
                Command.ExecuteNonQuery()
            Next
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes a card and all its child rows, but only when STKHAR holds no movement for the code.
    ''' If movements exist, it passes a message to Msg.Mesaj and returns normally with nothing
    ''' removed. Callers that need the outcome must check afterwards, as CreateStok does with its
    ''' recount. A Nothing code is sent as an empty string.
    ''' </summary>
    Sub DeleteStok(_StkKod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_StkKod, ""))
            Command.CommandText = "select count(*) from " & Islemler.SirketName & "..STKHAR WITH(NOLOCK) WHERE STKHARSTKKOD=@StkKod"
            ' A count of 0 takes the empty Then branch and falls through to the deletes; any other
            ' count ends the method here.
            If CInt(Command.ExecuteScalar) = 0 Then
            Else
                Command.Parameters.Clear()
                Msg.Mesaj("Hareket Görmüş Stok Kartı Silme İşlemi Yapılamaz ...", True)
                Exit Sub
            End If
            ' The card row is deleted first, reusing the @StkKod already in the collection. The
            ' parameters are then cleared because each child delete below adds its own @StkKod.
            ' The six child deletes run one after another on the same command.
            Command.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKKART WHERE STKKOD=@StkKod"
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
            DeleteBarkod(_StkKod)
            DeleteDetay(_StkKod)
            DeleteFiyat(_StkKod)
            DeleteEbatlar(_StkKod)
            DeleteGenel(_StkKod)
            DeleteRezerv(_StkKod)
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Removes every barcode row of the code. A Nothing code is sent as an empty string, and the
    ''' collection is cleared both before and after the statement, as in the other child deletes.
    ''' </summary>
    Sub DeleteBarkod(_StkKod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_StkKod, ""))
            Command.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKBARKOD WHERE STKBARSTKKOD=@StkKod"
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Matches on STKDETSKOD, the column InsertDetay fills with the card code.
    ''' </summary>
    Sub DeleteDetay(_Stkkod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_Stkkod, ""))
            Command.CommandText = "delete from " & Islemler.SirketName & "..STKDETAY WHERE STKDETSKOD=@StkKod"
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Matches on STKFIYSTKKOD, the column InsertFiyat fills with the card code.
    ''' </summary>
    Sub DeleteFiyat(_StkKod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_StkKod, ""))
            Command.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKFIYAT WHERE STKFIYSTKKOD=@StkKod"
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Removes only rows whose EBATMODUL equals the stock module number; rows with the same EBATKOD
    ''' under another module stay. The module number is written into the SQL text as an integer,
    ''' while the code is sent as a parameter.
    ''' </summary>
    Sub DeleteEbatlar(_StkKod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_StkKod, ""))
            Command.CommandText = "DELETE FROM " & Islemler.SirketName & "..EBATLAR WHERE EBATKOD=@StkKod AND EBATMODUL=" & CInt(Moduller.Stok) & ""
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Applies the DeleteEbatlar module restriction to GENMODUL, matching the module value that
    ''' InsertGenel takes from each item.
    ''' </summary>
    Sub DeleteGenel(_StkKod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_StkKod, ""))
            Command.CommandText = "DELETE FROM " & Islemler.SirketName & "..TSTKGENEL WHERE GENSTKKOD=@StkKod AND GENMODUL=" & CInt(Moduller.Stok) & ""
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Matches on STKREZSTKKOD, the column InsertRezerv fills with the card code.
    ''' </summary>
    Sub DeleteRezerv(_StkKod As String)
        Try
            Command.Parameters.Clear()
            Command.Parameters.AddWithValue("@StkKod", If(_StkKod, ""))
            Command.CommandText = "DELETE FROM " & Islemler.SirketName & "..STKREZERV WHERE STKREZSTKKOD=@StkKod"
            Command.ExecuteNonQuery()
            Command.Parameters.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub

#End Region

#Region "Stok Fiş"
    ''' <summary>
    ''' Result returned for each stock slip. RefNo is the slip's reference. KarRefNo is the
    ''' STKFISREFNO2 value used for the slip, which for a new depot slip is the reference of the
    ''' copy made by StkFisCopy. DepoFlag repeats the slip type's depot setting. FaturaToStok and
    ''' IrsaliyeToStok set only RefNo and EvrakNo, so the other two stay 0.
    ''' </summary>
    Public Class IResultStk
        Public Property RefNo As Integer
        Public Property KarRefNo As Integer
        Public Property EvrakNo As String
        Public Property DepoFlag As Integer
    End Class
    ''' <summary>
    ''' Writes each slip in the list as one STKFIS header plus its STKHAR lines, between
    ''' GetLockTable and SetLockTable for the stock module. It returns one IResultStk per slip, in
    ''' input order. A slip with STKFISREFNO 0 gets a new reference from GetEtaRefNo. A nonzero
    ''' reference is treated as an edit: DeleteStokFis removes the stored slip, which is then
    ''' written again under the same number. Lines are inserted first so the header can carry VAT,
    ''' discount and excise totals summed from them. Depot slips are then copied to a second
    ''' reference by StkFisCopy.
    ''' </summary>
    Function InsertStokFis(sirketname As String, _StkFis As List(Of STKFIS)) As List(Of IResultStk)
        Try
            ' Islemler.SirketName is filled only while it is still Nothing; an existing value is
            ' kept even if it differs from sirketname. Header, lines and DeleteStokFis use
            ' sirketname, while StkFisCopy and the card methods use Islemler.SirketName.
            If Islemler.SirketName Is Nothing Then Islemler.SirketName = sirketname
            ' Genel and Gnl are two Genel objects on the same command. Genel hands out new
            ' reference numbers; Gnl handles GetLockTable, SetLockTable, the counter update and
            ' logging.
            Dim Genel As New Obredex.Data.Eta.Genel(Command)
            Dim Con As New Obredex.Convert()
            Dim Gnl As Obredex.Data.Eta.Genel = New Obredex.Data.Eta.Genel(Command)
            Gnl.GetLockTable(Moduller.Stok)
            Dim Mizan As Obredex.Data.Eta.Mizan = New Obredex.Data.Eta.Mizan(Command)

            Dim Rslt As New List(Of IResultStk)() From {}
            For Each Stk In _StkFis
                ' Slip type and source module are required. A zero in either stops the whole batch
                ' with an exception, so slips after this one are not written.
                If Stk.STKFISTIPI = 0 Then Throw New Exception("Fiş Tipi Belirtilmemiş ...")
                If Stk.STKFISKAYNAK = 0 Then Throw New Exception("Lütfen Modül Belirtiniz ...")

                ' Working copies of the input reference numbers and the document number. Later
                ' steps change these locals; the only value written back to the input item is
                ' STKFISREFNO2.
                Dim StkFisRefNo As Integer = Stk.STKFISREFNO
                Dim StkFisKarRef As Integer = Stk.STKFISREFNO2
                Dim StkFisDepo As Integer = 0
                Dim StkEvrakNo1 As String = Stk.STKFISEVRAKNO1
                ' The slip date becomes an eight-digit year, month and day string. The current
                ' date is used only when IsDBNull reports the value as DBNull.
                Dim StkFisTar As String = If(IsDBNull(Stk.STKFISTAR), Now.ToString("yyyyMMdd"), Stk.STKFISTAR.ToString("yyyyMMdd"))
                If StkFisTar = "" Then Throw New Exception("Lütfen Tarih Belirtiniz ...")


                ' Loads the slip type's settings for the stock module. StokGenel supplies the
                ' STKGENFT values copied into the GCFLAG, KAYONC, OZELFIS, IADE and DEPO columns,
                ' plus the line type STKGENFTNO. Stok supplies the header type STKFTNO and
                ' STKFTEVRAKNO, which is passed to GetEtaEvrakNo.
                Dim FisTip As Obredex.Data.Eta.Manage.ManageFisTip
                FisTip = New Obredex.Data.Eta.Manage.ManageFisTip(Command, Stk.STKFISTIPI, Moduller.Stok, MasterName)
                Dim StkGenel As Obredex.Data.Eta.Models.MdlFisTip.StokGenel = FisTip.ParamFisTip().StokGenel
                Dim ParStk As Obredex.Data.Eta.Models.MdlFisTip.Stok = FisTip.ParamFisTip().Stok


                Dim STKGENEL_STKGENFTTIP As Integer = StkGenel.STKGENFTTIP
                Dim STKGENEL_STKGENFTOZELFIS As Integer = StkGenel.STKGENFTOZELFIS
                Dim STKGENEL_STKGENFTKAYONC As Integer = StkGenel.STKGENFTKAYONC
                ' The depot flag comes from the slip type, not from the slip itself. It decides
                ' three things: whether a second reference is allocated, whether lines fall back
                ' to a second depot, and whether the copy step runs.
                StkFisDepo = StkGenel.STKGENFTDEPO
                Dim _StkFisTip As Integer = Stk.STKFISTIPI
                Dim STKGENEL_STKGENFTEVRAKNO As Integer = ParStk.STKFTEVRAKNO


                ' Allocates references. A new slip with depot flag 1 takes two consecutive
                ' numbers: if GetEtaRefNo returns 500, the slip gets 500 and its copy 501. The
                ' input's STKFISREFNO2 is set to 501 so the header insert stores it. For an
                ' existing reference, StkFisKarRef keeps the STKFISREFNO2 supplied with the input.
                If StkFisRefNo = 0 Then
                    StkFisRefNo = Genel.GetEtaRefNo(Moduller.Stok)
                    If StkFisDepo = 1 Then
                        StkFisKarRef = StkFisRefNo + 1
                        Stk.STKFISREFNO2 = StkFisKarRef
                    End If
                Else
                    ' Editing removes the stored header, lines, ACIKLAMALAR rows and any copy
                    ' recorded under STKFISREFNO2 before the new rows are written under the same
                    ' reference.
                    DeleteStokFis(StkFisRefNo, sirketname)
                End If


                ' An empty document number is replaced by the next one from the slip type's
                ' sequence; a supplied number is kept.
                If StkEvrakNo1 = "" Then StkEvrakNo1 = Obredex.Data.Eta.Genel.GetEtaEvrakNo(Moduller.Stok, STKGENEL_STKGENFTEVRAKNO, Command)

                ' On the second and later passes the collection still holds the previous slip's
                ' header parameters. Clearing it here lets the header below add its @ names again
                ' without duplicates.
                If Command.Parameters.Count Then Command.Parameters.Clear()

                ' Per-slip accumulators. HarSira numbers the lines from 1, CariKod gathers the
                ' lines' stock codes, and the three totals sum the calculated VAT, discount and
                ' excise of every line.
                Dim HarSira As Integer = 1
                Dim CariKod As List(Of String) = New List(Of String)
                Dim Top As New Obredex.Calculate.Toplamlar
                Dim KdvTutari As Decimal = 0
                Dim IskTutari As Decimal = 0
                Dim OtvTutari As Decimal = 0
                Dim _AnaDepo As String
                Dim _KarDepo As String
                Dim _MasMer As String
                Dim _DovKod As String
                Dim _CarKod As String
                If Command.Parameters.Count Then Command.Parameters.Clear()
                For Each Har In Stk.STKHARLIST
                    ' A line value overrides the header value only when it is not empty. For
                    ' example, a line with an empty STKHARANADEPO under a header STKFISANADEPO of
                    ' D1 is stored with D1. The second depot is used only when the depot flag is
                    ' 1; all other slips store an empty string there.
                    _AnaDepo = If(Har.STKHARANADEPO = "", Stk.STKFISANADEPO, Har.STKHARANADEPO)
                    _KarDepo = If(StkFisDepo = 1, If(Har.STKHARKARDEPO = "", Stk.STKFISKARDEPO, Har.STKHARKARDEPO), "")
                    _MasMer = If(Har.STKHARMASMER = "", Stk.STKFISMASMER, Har.STKHARMASMER)
                    _DovKod = If(Har.STKHARDOVKOD = "", Stk.STKFISDOVKOD, Har.STKHARDOVKOD)
                    _CarKod = If(Har.STKHARCARKOD = "", Stk.STKFISCARKOD, Har.STKHARCARKOD)

                    ' Amounts are recalculated here rather than taken from the line. Price,
                    ' quantity, five discount rates and the VAT and excise rates are passed in,
                    ' with KdvDahil False and a withholding rate of 0. The result supplies
                    ' STKHARTUTAR, the discount total (stored in both STKHARDIGERIND and
                    ' STKHARTOPLAMIND), the VAT base and amount, the total, the net amount and
                    ' price, and the excise base and amount. The line's own values for these
                    ' columns are not written.
                    Dim Rsltp As Obredex.Calculate.Toplamlar.IResult = Top.Calculate(New Obredex.Calculate.Toplamlar.Values() With {.Fiyat = Har.STKHARFIYAT, .IskYuz1 = Har.STKHARISKYUZ1,
                                                                                                   .IskYuz2 = Har.STKHARISKYUZ2, .IskYuz3 = Har.STKHARISKYUZ3,
                                                                                                   .IskYuz4 = Har.STKHARISKYUZ4, .IskYuz5 = Har.STKHARISKYUZ5,
                                                                                                   .KdvDahil = False, .KdvYuz = Har.STKHARKDVYUZ, .Miktar = Har.STKHARMIKTAR,
                                                                                                   .OtvYuz = Har.STKHAROTVORAN, .TevkifatYuz = 0})
                    ' Running totals for the header: two lines with VAT of 18 and 36 give an
                    ' STKFISTOPKDV of 54.
                    KdvTutari += Rsltp.KdvTutari
                    IskTutari += Rsltp.ToplamIskonto
                    OtvTutari += Rsltp.OtvTutari
                    ' Literal INSERT of one line. STKHARTIPI comes from StokGenel.STKGENFTNO,
                    ' while the header's STKFISTIPI comes from Stok.STKFTNO. STKHARREFNO2 is
                    ' StkFisKarRef, and STKHARSIRANO is the running HarSira, so stored line
                    ' numbers run 1, 2, 3 in list order. Text fields wrapped in SqlMetin have
                    ' their apostrophes doubled; the rest are concatenated as they are.
                    Command.CommandText = "INSERT INTO " & sirketname & "..STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI," &
                                      vbNewLine &
                                      "STKHARGCFLAG,STKHARKAYONC,STKHARDEPO,STKHAROZELFIS,STKHARIADE,STKHARKAYNAK,STKHARCARKOD,STKHARREFNO2," &
                                      vbNewLine &
                                      "STKHARANADEPO,STKHARKARDEPO,STKHARSTKKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHAROZDESKOD,STKHARBENZERKOD," &
                                      vbNewLine &
                                      "STKHARMIKTAR,STKHARMIKTAR2,STKHARMIKTAR3,STKHARMIKTAR4,STKHARMIKTAR5,STKHARFIYAT,STKHARTUTAR,STKHARDOVKOD,STKHARDOVTUR," &
                                      vbNewLine &
                                      "STKHARDOVTUTAR,STKHAROZKOD,STKHARACIKLAMA,STKHARKDVYUZ,STKHARISKYUZ1,STKHARISKYUZ2,STKHARISKYUZ3,STKHARISKYUZ4," &
                                      vbNewLine &
                                      "STKHARISKYUZ5,STKHARISKYTUT1,STKHARISKYTUT2,STKHARISKYTUT3,STKHARISKYTUT4,STKHARISKYTUT5,STKHARISKGTUT1,STKHARISKGTUT2," &
                                      vbNewLine &
                                      "STKHARISKGTUT3,STKHARISKGTUT4,STKHARISKGTUT5,STKHARDIGERIND,STKHARTOPLAMIND,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT," &
                                      vbNewLine &
                                      "STKHARVADETAR,STKHARACIKLAMA1,STKHARACIKLAMA2,STKHARACIKLAMA3,STKHARPARTINO,STKHARMASMER,STKHARSERINO1,STKHARSERINO2," &
                                      vbNewLine &
                                      "STKHARRB1,STKHARRB2,STKHARRB3,STKHARRB4,STKHARRB5,STKHARFIYTIP,STKHARSIRANO,STKHARTOPLAMMAS,STKHARNETTUTAR,STKHARNETFIYAT," &
                                      vbNewLine &
                                      "STKHARMALIYET,STKHAROTVMATRAH,STKHAROTVORAN,STKHAROTVFIYAT,STKHARTOPOTV,STKHAROTVTUTAR,STKHARDOVFIYAT,STKHAREBTEN," &
                                      vbNewLine &
                                      "STKHAREBTBOY,STKHAREBTYUK,STKHAREBTHCM,STKHAREBTAGR,STKHAREKCHAR1,STKHAREKCHAR2,STKHAREKINT1,STKHAREKINT2,STKHAREKDATE1," &
                                      vbNewLine &
                                      "STKHAREKDATE2,STKHAREKTUT1,STKHAREKTUT2,STKHAREKMIK1,STKHAREKMIK2,STKHAREKDOVTUT1,STKHAREKDOVTUT2,STKHAREKORAN1," &
                                      vbNewLine &
                                      "STKHAREKORAN2,STKHARDOVKUR,STKHARDISTIP,STKHARDISKOD) VALUES('" & StkFisTar & "'," &
                                      vbNewLine &
                                      "'" & StkFisRefNo & "','" & StkGenel.STKGENFTNO & "','" & STKGENEL_STKGENFTTIP & "'," &
                                      vbNewLine &
                                      "'" & STKGENEL_STKGENFTKAYONC & "','" & StkFisDepo & "','" & STKGENEL_STKGENFTOZELFIS & "'," &
                                      vbNewLine &
                                      "'" & StkGenel.STKGENFTIADE & "','" & Stk.STKFISKAYNAK & "','" & _CarKod & "','" & StkFisKarRef & "'," &
                                      vbNewLine &
                                      "'" & _AnaDepo & "','" & _KarDepo & "','" & Har.STKHARSTKKOD & "'," &
                                      vbNewLine &
                                      "'" & SqlMetin(Har.STKHARSTKCINS) & "','" & Har.STKHARSTKBRM & "'," &
                                      vbNewLine &
                                      "'" & Har.STKHARBARKOD & "','" & Har.STKHAROZDESKOD & "'," &
                                      vbNewLine &
                                      "'" & Har.STKHARBENZERKOD & "','" & Con.DecimalToSting(Har.STKHARMIKTAR) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARMIKTAR2) & "','" & Con.DecimalToSting(Har.STKHARMIKTAR3) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARMIKTAR4) & "','" & Con.DecimalToSting(Har.STKHARMIKTAR5) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARFIYAT) & "','" & Con.DecimalToSting(Rsltp.Tutar) & "'," &
                                      vbNewLine &
                                      "'" & _DovKod & "','" & Har.STKHARDOVTUR & "','" & Con.DecimalToSting(Har.STKHARDOVTUTAR) & "'," &
                                      vbNewLine &
                                      "'" & SqlMetin(Har.STKHAROZKOD) & "','" & SqlMetin(Har.STKHARACIKLAMA) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARKDVYUZ) & "','" & Con.DecimalToSting(Har.STKHARISKYUZ1) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKYUZ2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKYUZ3) & "','" & Con.DecimalToSting(Har.STKHARISKYUZ4) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKYUZ5) & "','" & Con.DecimalToSting(Har.STKHARISKYTUT1) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKYTUT2) & "','" & Con.DecimalToSting(Har.STKHARISKYTUT3) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKYTUT4) & "','" & Con.DecimalToSting(Har.STKHARISKYTUT5) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKGTUT1) & "','" & Con.DecimalToSting(Har.STKHARISKGTUT2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKGTUT3) & "','" & Con.DecimalToSting(Har.STKHARISKGTUT4) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARISKGTUT5) & "','" & Con.DecimalToSting(Rsltp.ToplamIskonto) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Rsltp.ToplamIskonto) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Rsltp.KdvMatrahi) & "','" & Con.DecimalToSting(Rsltp.KdvTutari) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Rsltp.ToplamTutar) & "','" & Con.DateToSting(Har.STKHARVADETAR) & "'," &
                                      vbNewLine &
                                      "'" & SqlMetin(Har.STKHARACIKLAMA1) & "','" & SqlMetin(Har.STKHARACIKLAMA2) & "','" & SqlMetin(Har.STKHARACIKLAMA3) & "'," &
                                      vbNewLine &
                                      "'" & Har.STKHARPARTINO & "','" & _MasMer & "','" & Har.STKHARSERINO1 & "'," &
                                      vbNewLine &
                                      "'" & Har.STKHARSERINO2 & "','" & Har.STKHARRB1 & "','" & Har.STKHARRB2 & "'," &
                                      vbNewLine &
                                      "'" & Har.STKHARRB3 & "','" & Har.STKHARRB4 & "','" & Har.STKHARRB5 & "'," &
                                      vbNewLine &
                                      "'" & Har.STKHARFIYTIP & "','" & HarSira & "','" & Con.DecimalToSting(Har.STKHARTOPLAMMAS) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Rsltp.NetTutar) & "','" & Con.DecimalToSting(Rsltp.NetFiyat) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARMALIYET) & "','" & Con.DecimalToSting(Rsltp.OtvMatrahi) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAROTVORAN) & "','" & Con.DecimalToSting(Har.STKHAROTVFIYAT) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARTOPOTV) & "','" & Con.DecimalToSting(Rsltp.OtvTutari) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARDOVFIYAT) & "','" & Con.DecimalToSting(Har.STKHAREBTEN) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREBTBOY) & "','" & Con.DecimalToSting(Har.STKHAREBTYUK) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREBTHCM) & "','" & Con.DecimalToSting(Har.STKHAREBTAGR) & "'," &
                                      vbNewLine &
                                      "'" & SqlMetin(Har.STKHAREKCHAR1) & "','" & SqlMetin(Har.STKHAREKCHAR2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREKINT1) & "','" & Con.DecimalToSting(Har.STKHAREKINT2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DateToSting(Har.STKHAREKDATE1) & "','" & Con.DateToSting(Har.STKHAREKDATE2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREKTUT1) & "','" & Con.DecimalToSting(Har.STKHAREKTUT2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREKMIK1) & "','" & Con.DecimalToSting(Har.STKHAREKMIK2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREKDOVTUT1) & "','" & Con.DecimalToSting(Har.STKHAREKDOVTUT2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHAREKORAN1) & "','" & Con.DecimalToSting(Har.STKHAREKORAN2) & "'," &
                                      vbNewLine &
                                      "'" & Con.DecimalToSting(Har.STKHARDOVKUR) & "','" & Har.STKHARDISTIP & "','" & Har.STKHARDISKOD & "')"
                    ' Each line adds its stock code to CariKod, duplicates included. A code that
                    ' appears on three lines therefore triggers Mizan.Stok three times once the
                    ' header is written.
                    Command.ExecuteNonQuery()
                    HarSira += 1
                    CariKod.Add(Har.STKHARSTKKOD)
                Next

                ' The header is written after all lines so the accumulated totals are known. It is
                ' parameterised, but decimal and date values are still passed as strings formatted
                ' by Con. STKFISTOPISK, STKFISTOPKDV and STKFISTOPOTUT come from the line
                ' calculations. STKFISTOPBTUT, STKFISTOPNTUT, STKFISTOPKTUT and STKFISTOPOTV are
                ' taken from the input unchanged. Unlike the lines, the header keeps its own
                ' STKFISANADEPO, STKFISCARKOD and STKFISMASMER with no fallback.
                Command.CommandText = "INSERT INTO " & sirketname & "..STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG," &
                                vbNewLine &
                                "STKFISKAYONC,STKFISDEPO,STKFISOZELFIS,STKFISIADE,STKFISKAYNAK,STKFISCARKOD,STKFISREFNO2,STKFISANADEPO,STKFISKARDEPO," &
                                vbNewLine &
                                "STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3,STKFISEVRAKNO1,STKFISEVRAKNO2," &
                                "STKFISEVRAKNO3,STKFISDOVTAR,STKFISPARTIKOD,STKFISMASMER,STKFISTOPBTUT,STKFISTOPISK,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT," &
                                "STKFISSEVNO,STKFISISYKOD,STKFISOTVFLAG,STKFISTOPOTV,STKFISTOPOTUT,STKFISDOVKOD,STKFISDOVTUR,STKFISDOVKUR,STKFISDOVTOP," &
                                "STKFISTRNTAR,STKFISTRNREFNO,STKFISTRNTIPI,STKFISDISTIP,STKFISDISKOD,STKFISMUHREFNO) VALUES(@STKFISTAR,@STKFISREFNO,@STKFISTIPI," &
                                "@STKFISGCFLAG,@STKFISKAYONC,@STKFISDEPO,@STKFISOZELFIS,@STKFISIADE,@STKFISKAYNAK,@STKFISCARKOD,@STKFISREFNO2,@STKFISANADEPO,@STKFISKARDEPO," &
                                "@STKFISOZKOD1,@STKFISOZKOD2,@STKFISOZKOD3,@STKFISACIKLAMA1,@STKFISACIKLAMA2,@STKFISACIKLAMA3,@STKFISEVRAKNO1,@STKFISEVRAKNO2," &
                                "@STKFISEVRAKNO3,@STKFISDOVTAR,@STKFISPARTIKOD,@STKFISMASMER,@STKFISTOPBTUT,@STKFISTOPISK,@STKFISTOPNTUT,@STKFISTOPKDV,@STKFISTOPKTUT," &
                                "@STKFISSEVNO,@STKFISISYKOD,@STKFISOTVFLAG,@STKFISTOPOTV,@STKFISTOPOTUT,@STKFISDOVKOD,@STKFISDOVTUR,@STKFISDOVKUR,@STKFISDOVTOP," &
                                "@STKFISTRNTAR,@STKFISTRNREFNO,@STKFISTRNTIPI,@STKFISDISTIP,@STKFISDISKOD,@STKFISMUHREFNO)"


                Command.Parameters.AddWithValue("@STKFISTAR", StkFisTar)
                Command.Parameters.AddWithValue("@STKFISREFNO", StkFisRefNo)
                ' The header's type is Stok.STKFTNO. Its GC flag is StokGenel.STKGENFTTIP, the
                ' same value each line received.
                Command.Parameters.AddWithValue("@STKFISTIPI", ParStk.STKFTNO)
                Command.Parameters.AddWithValue("@STKFISGCFLAG", StkGenel.STKGENFTTIP)
                Command.Parameters.AddWithValue("@STKFISKAYONC", STKGENEL_STKGENFTKAYONC)
                Command.Parameters.AddWithValue("@STKFISDEPO", StkFisDepo)
                Command.Parameters.AddWithValue("@STKFISOZELFIS", STKGENEL_STKGENFTOZELFIS)
                Command.Parameters.AddWithValue("@STKFISIADE", StkGenel.STKGENFTIADE)
                Command.Parameters.AddWithValue("@STKFISKAYNAK", Stk.STKFISKAYNAK)
                Command.Parameters.AddWithValue("@STKFISCARKOD", Stk.STKFISCARKOD)
                ' Read from the input item; for a new depot slip this value was set to the copy's
                ' reference earlier in this pass.
                Command.Parameters.AddWithValue("@STKFISREFNO2", Stk.STKFISREFNO2)
                Command.Parameters.AddWithValue("@STKFISANADEPO", Stk.STKFISANADEPO)
                Command.Parameters.AddWithValue("@STKFISKARDEPO", Stk.STKFISKARDEPO)
                Command.Parameters.AddWithValue("@STKFISOZKOD1", Stk.STKFISOZKOD1)
                Command.Parameters.AddWithValue("@STKFISOZKOD2", Stk.STKFISOZKOD2)
                Command.Parameters.AddWithValue("@STKFISOZKOD3", Stk.STKFISOZKOD3)
                Command.Parameters.AddWithValue("@STKFISACIKLAMA1", Stk.STKFISACIKLAMA1)
                Command.Parameters.AddWithValue("@STKFISACIKLAMA2", Stk.STKFISACIKLAMA2)
                Command.Parameters.AddWithValue("@STKFISACIKLAMA3", Stk.STKFISACIKLAMA3)
                Command.Parameters.AddWithValue("@STKFISEVRAKNO1", StkEvrakNo1)
                Command.Parameters.AddWithValue("@STKFISEVRAKNO2", Stk.STKFISEVRAKNO2)
                Command.Parameters.AddWithValue("@STKFISEVRAKNO3", Stk.STKFISEVRAKNO3)
                ' Date values are passed as strings formatted by Con.DateToSting. AddWithValue
                ' therefore sends them as text, and SQL Server converts them to the column type.
                Command.Parameters.AddWithValue("@STKFISDOVTAR", Con.DateToSting(Stk.STKFISDOVTAR))
                Command.Parameters.AddWithValue("@STKFISPARTIKOD", Stk.STKFISPARTIKOD)
                Command.Parameters.AddWithValue("@STKFISMASMER", Stk.STKFISMASMER)
                Command.Parameters.AddWithValue("@STKFISTOPBTUT", Con.DecimalToSting(Stk.STKFISTOPBTUT))
                Command.Parameters.AddWithValue("@STKFISTOPISK", Con.DecimalToSting(IskTutari))
                Command.Parameters.AddWithValue("@STKFISTOPNTUT", Con.DecimalToSting(Stk.STKFISTOPNTUT))
                Command.Parameters.AddWithValue("@STKFISTOPKDV", Con.DecimalToSting(KdvTutari))
                Command.Parameters.AddWithValue("@STKFISTOPKTUT", Con.DecimalToSting(Stk.STKFISTOPKTUT))
                Command.Parameters.AddWithValue("@STKFISSEVNO", Stk.STKFISSEVNO)
                Command.Parameters.AddWithValue("@STKFISISYKOD", Stk.STKFISISYKOD)
                Command.Parameters.AddWithValue("@STKFISOTVFLAG", Stk.STKFISOTVFLAG)
                Command.Parameters.AddWithValue("@STKFISTOPOTV", Con.DecimalToSting(Stk.STKFISTOPOTV))
                Command.Parameters.AddWithValue("@STKFISTOPOTUT", Con.DecimalToSting(OtvTutari))
                Command.Parameters.AddWithValue("@STKFISDOVKOD", Stk.STKFISDOVKOD)
                Command.Parameters.AddWithValue("@STKFISDOVTUR", Stk.STKFISDOVTUR)
                Command.Parameters.AddWithValue("@STKFISDOVKUR", Con.DecimalToSting(Stk.STKFISDOVKUR))
                Command.Parameters.AddWithValue("@STKFISDOVTOP", Con.DecimalToSting(Stk.STKFISDOVTOP))
                Command.Parameters.AddWithValue("@STKFISTRNTAR", Con.DateToSting(Stk.STKFISTRNTAR))
                Command.Parameters.AddWithValue("@STKFISTRNREFNO", Stk.STKFISTRNREFNO)
                Command.Parameters.AddWithValue("@STKFISTRNTIPI", Stk.STKFISTRNTIPI)
                Command.Parameters.AddWithValue("@STKFISDISTIP", Stk.STKFISDISTIP)
                Command.Parameters.AddWithValue("@STKFISDISKOD", Stk.STKFISDISKOD)
                Command.Parameters.AddWithValue("@STKFISMUHREFNO", Stk.STKFISMUHREFNO)
                Command.ExecuteNonQuery()
                ' Any nonzero depot flag creates a mirrored copy under StkFisKarRef, using the
                ' input slip type as the copy's type. The copy reads the header and lines just
                ' written, by their reference, so it must come after both inserts. The copy gets
                ' its own log entry.
                If StkFisDepo Then
                    StkFisCopy(StkFisRefNo, StkFisKarRef, _StkFisTip)
                    Gnl.SetSirketLog(Moduller.Stok, KulKod, StkFisKarRef, "", SirlogKytTipi.StokFisi, SirlogKonu.Fisler)

                End If

                ' Calls Mizan.Stok for every collected stock code, once the slip and any copy are
                ' complete.
                For Each _Cari In CariKod
                    Mizan.Stok(_Cari)
                Next
                ' The counter moves only for new slips and skips every number taken. Starting from
                ' 500, it becomes 502 for a depot slip (500 and 501 used) and 501 otherwise.
                ' Edited slips keep their reference and leave the counter unchanged.
                If Stk.STKFISREFNO = 0 Then
                    If StkFisDepo = 1 Then
                        Gnl.SetEtaRefNo(Moduller.Stok, StkFisKarRef + 1)
                    Else
                        Gnl.SetEtaRefNo(Moduller.Stok, StkFisRefNo + 1)
                    End If
                End If
                ' Logs the main slip, then records its reference, document number, copy reference
                ' and depot flag for the caller.
                Gnl.SetSirketLog(Moduller.Stok, KulKod, StkFisRefNo, "", SirlogKytTipi.StokFisi, SirlogKonu.Fisler)
                Rslt.Add(New IResultStk() With {.RefNo = StkFisRefNo, .EvrakNo = StkEvrakNo1, .KarRefNo = StkFisKarRef, .DepoFlag = StkFisDepo})
            Next
            ' Reached only when every slip has been written; it is the counterpart of the
            ' GetLockTable call made before the loop.
            Gnl.SetLockTable(Moduller.Stok)
            Return Rslt
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Removes a stock slip, its copy, and their ACIKLAMALAR rows. Order matters: the copy
    ''' reference STKFISREFNO2 is read from the header, and the distinct stock codes are read from
    ''' the lines, before anything is deleted, because both are gone afterwards. If no header is
    ''' found, the copy reference stays 0 and only the given reference is cleared.
    ''' </summary>
    Public Sub DeleteStokFis(RefNo As Integer, sirketname As String)
        Try
            Command.CommandText = "SELECT top 1 * FROM " & sirketname & "..STKFIS WITH(NOLOCK) WHERE STKFISREFNO='" & RefNo & "'"
            Dim KarRefno As Integer = 0
            ' The reader is closed on both paths before the next statement runs on the same
            ' connection.
            Dim dr As SqlDataReader = Command.ExecuteReader()
            If dr.Read() Then
                KarRefno = dr("STKFISREFNO2")
                dr.Close()

            Else
                dr.Close()
                KarRefno = 0
                dr.Close()
            End If

            ' GROUP BY returns one row per stock code, so a code used on several lines is
            ' processed only once at the end. Fill runs on the connection that is already open and
            ' leaves it open.
            Dim DtCari As DataTable = New DataTable()
            Command.CommandText = "select STKHARSTKKOD FROM " & sirketname & "..STKHAR WITH(NOLOCK) WHERE STKHARREFNO='" & RefNo & "' GROUP BY STKHARSTKKOD "
            Dim daCari As SqlDataAdapter = New SqlDataAdapter(Command)
            daCari.Fill(DtCari)


            ' Header and lines of the reference are deleted in one batch of two statements. The
            ' stock module's ACIKLAMALAR rows for the same reference are deleted next.
            Command.CommandText = "DELETE FROM " & sirketname & "..STKFIS WHERE STKFISREFNO='" & RefNo & "'" &
            vbNewLine &
            "DELETE FROM STKHAR WHERE STKHARREFNO='" & RefNo & "'"
            Command.ExecuteNonQuery()
            Command.CommandText = "DELETE FROM " & sirketname & "..ACIKLAMALAR" &
           vbNewLine &
           "WHERE ACIKMODUL='" & CInt(Moduller.Stok) & "' AND ACIKREFNO='" & RefNo & "'"
            Command.ExecuteNonQuery()

            ' Only a nonzero STKFISREFNO2 has a copy to remove; the same three deletes are
            ' repeated for it.
            If KarRefno Then
                Command.CommandText = "DELETE FROM " & sirketname & "..STKFIS " &
                  vbNewLine &
                  "WHERE STKFISREFNO='" & KarRefno & "'" &
                  vbNewLine &
                  "DELETE FROM STKHAR WHERE STKHARREFNO='" & KarRefno & "'"
                Command.ExecuteNonQuery()

                Command.CommandText = "DELETE FROM " & sirketname & "..ACIKLAMALAR" &
               vbNewLine &
               "WHERE ACIKMODUL='" & CInt(Moduller.Stok) & "' AND ACIKREFNO='" & KarRefno & "'"
                Command.ExecuteNonQuery()

            End If
            ' Mizan.Stok runs after the deletes, once for each stock code collected before them.
            Dim Mizan As Obredex.Data.Eta.Mizan = New Obredex.Data.Eta.Mizan(Command)
            For i As Integer = 0 To DtCari.Rows.Count - 1
                Mizan.Stok(DtCari(i).Item(0).ToString)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Copies the header and lines of EskiRefNo to YeniRefNo in one T-SQL batch, setting the type
    ''' to YeniFisTip. Rows with depot flag 1 have their two depot columns swapped, a GC flag of 1
    ''' becomes 2 and any other value becomes 1, and REFNO2 stores the source reference. For
    ''' example, ref 500 with GC flag 1, main depot A and second depot B is copied as ref 501, GC
    ''' flag 2, main depot B, second depot A, REFNO2 500. Rows with any other depot flag keep their
    ''' values and get REFNO2 0.
    ''' </summary>
    Public Sub StkFisCopy(EskiRefNo As Integer, YeniRefNo As Integer, YeniFisTip As Integer)
        Try
            ' The three numbers are assigned as quoted strings to INT variables, which SQL Server
            ' converts on assignment, and both SELECTs use those variables. Lines are read in
            ' STKHARSIRANO order. Every other column, including totals and line numbers, is copied
            ' as stored.
            Command.CommandText = vbNewLine &
"DECLARE @ESKIREF INT,@YENIREF INT,@YENITIP INT" & vbNewLine &
" set @ESKIREF='" & EskiRefNo & "'" & vbNewLine &
 " set @YENIREF='" & YeniRefNo & "'" & vbNewLine &
 " set @YENITIP='" & YeniFisTip & "'" & vbNewLine &
vbNewLine &
"---- Stok Fişi Kopyalama --------" & vbNewLine &
"INSERT INTO " & Islemler.SirketName & "..STKFIS([STKFISTAR],[STKFISREFNO],[STKFISTIPI],[STKFISGCFLAG]," & vbNewLine &
"[STKFISKAYONC],[STKFISDEPO],[STKFISOZELFIS],[STKFISIADE],[STKFISKAYNAK]," & vbNewLine &
"[STKFISCARKOD],[STKFISREFNO2],[STKFISANADEPO],[STKFISKARDEPO],[STKFISOZKOD1],[STKFISOZKOD2],[STKFISOZKOD3]," & vbNewLine &
"[STKFISACIKLAMA1],[STKFISACIKLAMA2],[STKFISACIKLAMA3],[STKFISEVRAKNO1],[STKFISEVRAKNO2],[STKFISEVRAKNO3]," & vbNewLine &
"[STKFISDOVTAR],[STKFISPARTIKOD],[STKFISMASMER],[STKFISTOPBTUT],[STKFISTOPISK],[STKFISTOPNTUT],[STKFISTOPKDV],[STKFISTOPKTUT]," & vbNewLine &
"[STKFISSEVNO],[STKFISISYKOD],[STKFISOTVFLAG],[STKFISTOPOTV],[STKFISTOPOTUT],[STKFISDOVKOD],[STKFISDOVTUR],[STKFISDOVKUR]," & vbNewLine &
"[STKFISDOVTOP],[STKFISTRNTAR],[STKFISTRNREFNO],[STKFISTRNTIPI],[STKFISDISTIP],[STKFISDISKOD],[STKFISMUHREFNO])" & vbNewLine &
vbNewLine &
"select [STKFISTAR],@YENIREF,@YENITIP,CASE WHEN STKFISDEPO=1 THEN CASE WHEN STKFISGCFLAG=1 THEN 2 ELSE 1 END ELSE [STKFISGCFLAG] END,[STKFISKAYONC],[STKFISDEPO],[STKFISOZELFIS]," & vbNewLine &
"[STKFISIADE],[STKFISKAYNAK],[STKFISCARKOD],CASE WHEN STKFISDEPO=1 THEN [STKFISREFNO] ELSE 0 END,CASE WHEN STKFISDEPO=1 THEN STKFISKARDEPO ELSE [STKFISANADEPO] END," & vbNewLine &
"CASE WHEN STKFISDEPO=1 THEN STKFISANADEPO ELSE [STKFISKARDEPO] END,[STKFISOZKOD1],[STKFISOZKOD2],[STKFISOZKOD3]," & vbNewLine &
"[STKFISACIKLAMA1],[STKFISACIKLAMA2],[STKFISACIKLAMA3]," & vbNewLine &
"[STKFISEVRAKNO1],[STKFISEVRAKNO2],[STKFISEVRAKNO3],[STKFISDOVTAR],[STKFISPARTIKOD],[STKFISMASMER],[STKFISTOPBTUT],[STKFISTOPISK],[STKFISTOPNTUT]," & vbNewLine &
"[STKFISTOPKDV],[STKFISTOPKTUT],[STKFISSEVNO],[STKFISISYKOD],[STKFISOTVFLAG],[STKFISTOPOTV],[STKFISTOPOTUT],[STKFISDOVKOD],[STKFISDOVTUR],[STKFISDOVKUR]," & vbNewLine &
"[STKFISDOVTOP],[STKFISTRNTAR],[STKFISTRNREFNO],[STKFISTRNTIPI],[STKFISDISTIP],[STKFISDISKOD],[STKFISMUHREFNO] from STKFIS WHERE @ESKIREF=STKFISREFNO" & vbNewLine &
vbNewLine &
vbNewLine &
vbNewLine &
"-------- Stok Hareketi Kopyalama ------------" & vbNewLine &
"INSERT INTO " & Islemler.SirketName & "..STKHAR([STKHARTAR],[STKHARREFNO],[STKHARTIPI],[STKHARGCFLAG],[STKHARKAYONC],[STKHARDEPO],[STKHAROZELFIS]," & vbNewLine &
"[STKHARIADE],[STKHARKAYNAK],[STKHARCARKOD],[STKHARREFNO2],[STKHARANADEPO],[STKHARKARDEPO],[STKHARSTKKOD]," & vbNewLine &
"[STKHARSTKCINS],[STKHARSTKBRM],[STKHARBARKOD],[STKHAROZDESKOD],[STKHARBENZERKOD],[STKHARMIKTAR],[STKHARMIKTAR2],[STKHARMIKTAR3],[STKHARMIKTAR4],[STKHARMIKTAR5]," & vbNewLine &
"[STKHARFIYAT],[STKHARTUTAR],[STKHARDOVKOD],[STKHARDOVTUR],[STKHARDOVTUTAR],[STKHAROZKOD],[STKHARACIKLAMA],[STKHARKDVYUZ]," & vbNewLine &
"[STKHARISKYUZ1],[STKHARISKYUZ2],[STKHARISKYUZ3],[STKHARISKYUZ4],[STKHARISKYUZ5],[STKHARISKYTUT1],[STKHARISKYTUT2],[STKHARISKYTUT3],[STKHARISKYTUT4],[STKHARISKYTUT5]," & vbNewLine &
"[STKHARISKGTUT1],[STKHARISKGTUT2],[STKHARISKGTUT3],[STKHARISKGTUT4],[STKHARISKGTUT5],[STKHARDIGERIND],[STKHARTOPLAMIND],[STKHARKDVMATRAH],[STKHARKDVTUTAR],[STKHARTOPLAMTUT]," & vbNewLine &
"[STKHARVADETAR],[STKHARACIKLAMA1],[STKHARACIKLAMA2],[STKHARACIKLAMA3],[STKHARPARTINO],[STKHARMASMER],[STKHARSERINO1],[STKHARSERINO2]," & vbNewLine &
"[STKHARRB1],[STKHARRB2],[STKHARRB3],[STKHARRB4],[STKHARRB5],[STKHARFIYTIP],[STKHARSIRANO],[STKHARTOPLAMMAS],[STKHARNETTUTAR],[STKHARNETFIYAT]," & vbNewLine &
"[STKHARMALIYET],[STKHAROTVMATRAH],[STKHAROTVORAN],[STKHAROTVFIYAT],[STKHARTOPOTV],[STKHAROTVTUTAR],[STKHARDOVFIYAT],[STKHAREBTEN],[STKHAREBTBOY]," & vbNewLine &
"[STKHAREBTYUK],[STKHAREBTHCM],[STKHAREBTAGR],[STKHAREKCHAR1],[STKHAREKCHAR2],[STKHAREKINT1],[STKHAREKINT2],[STKHAREKDATE1],[STKHAREKDATE2]," & vbNewLine &
"[STKHAREKTUT1],[STKHAREKTUT2],[STKHAREKMIK1],[STKHAREKMIK2],[STKHAREKDOVTUT1],[STKHAREKDOVTUT2],[STKHAREKORAN1],[STKHAREKORAN2],[STKHARDOVKUR]," & vbNewLine &
"[STKHARDISTIP],[STKHARDISKOD])" & vbNewLine &
vbNewLine &
"SELECT [STKHARTAR],@YENIREF,@YENITIP,CASE WHEN STKHARDEPO=1 THEN CASE WHEN [STKHARGCFLAG]=1 THEN 2 ELSE 1 END ELSE STKHARGCFLAG END,[STKHARKAYONC],[STKHARDEPO],[STKHAROZELFIS]," & vbNewLine &
"[STKHARIADE],[STKHARKAYNAK],[STKHARCARKOD],CASE WHEN STKHARDEPO=1 THEN [STKHARREFNO] ELSE 0 END," & vbNewLine &
"CASE WHEN STKHARDEPO=1 THEN STKHARKARDEPO ELSE [STKHARANADEPO] END ," & vbNewLine &
"CASE WHEN STKHARDEPO=1 THEN STKHARANADEPO ELSE [STKHARKARDEPO] END,[STKHARSTKKOD]," & vbNewLine &
"[STKHARSTKCINS],[STKHARSTKBRM],[STKHARBARKOD],[STKHAROZDESKOD],[STKHARBENZERKOD],[STKHARMIKTAR],[STKHARMIKTAR2],[STKHARMIKTAR3],[STKHARMIKTAR4],[STKHARMIKTAR5]," & vbNewLine &
"[STKHARFIYAT],[STKHARTUTAR],[STKHARDOVKOD],[STKHARDOVTUR],[STKHARDOVTUTAR],[STKHAROZKOD],[STKHARACIKLAMA],[STKHARKDVYUZ]," & vbNewLine &
"[STKHARISKYUZ1],[STKHARISKYUZ2],[STKHARISKYUZ3],[STKHARISKYUZ4],[STKHARISKYUZ5],[STKHARISKYTUT1],[STKHARISKYTUT2],[STKHARISKYTUT3],[STKHARISKYTUT4],[STKHARISKYTUT5]," & vbNewLine &
"[STKHARISKGTUT1],[STKHARISKGTUT2],[STKHARISKGTUT3],[STKHARISKGTUT4],[STKHARISKGTUT5],[STKHARDIGERIND],[STKHARTOPLAMIND],[STKHARKDVMATRAH],[STKHARKDVTUTAR],[STKHARTOPLAMTUT]," & vbNewLine &
"[STKHARVADETAR],[STKHARACIKLAMA1],[STKHARACIKLAMA2],[STKHARACIKLAMA3],[STKHARPARTINO],[STKHARMASMER],[STKHARSERINO1],[STKHARSERINO2]," & vbNewLine &
"[STKHARRB1],[STKHARRB2],[STKHARRB3],[STKHARRB4],[STKHARRB5],[STKHARFIYTIP],[STKHARSIRANO],[STKHARTOPLAMMAS],[STKHARNETTUTAR],[STKHARNETFIYAT]," & vbNewLine &
"[STKHARMALIYET],[STKHAROTVMATRAH],[STKHAROTVORAN],[STKHAROTVFIYAT],[STKHARTOPOTV],[STKHAROTVTUTAR],[STKHARDOVFIYAT],[STKHAREBTEN],[STKHAREBTBOY]," & vbNewLine &
"[STKHAREBTYUK],[STKHAREBTHCM],[STKHAREBTAGR],[STKHAREKCHAR1],[STKHAREKCHAR2],[STKHAREKINT1],[STKHAREKINT2],[STKHAREKDATE1],[STKHAREKDATE2]," & vbNewLine &
"[STKHAREKTUT1],[STKHAREKTUT2],[STKHAREKMIK1],[STKHAREKMIK2],[STKHAREKDOVTUT1],[STKHAREKDOVTUT2],[STKHAREKORAN1],[STKHAREKORAN2],[STKHARDOVKUR]," & vbNewLine &
"[STKHARDISTIP],[STKHARDISKOD] FROM STKHAR WHERE STKHARREFNO=@ESKIREF ORDER BY STKHARSIRANO"

            ' Header copy and line copy run as a single batch; a source reference with no rows
            ' copies nothing.
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region

#Region "Fatura-Irasliye den Stok Fişi oluştur "
    ''' <summary>
    ''' Writes an invoice as a stock slip: one STKFIS header built from the invoice fields and one
    ''' STKHAR line per invoice line. Unlike InsertStokFis, it takes no lock, writes no log, calls
    ''' no Mizan and recalculates nothing; totals and line amounts are copied from the invoice. Any
    ''' exception, from either the inner or the outer Try, makes it return Nothing instead of
    ''' throwing. Callers must therefore check the result for Nothing.
    ''' </summary>
    Function FaturaToStok(Fatura As Obredex.Data.Eta.Models.ModelFaturaGrup.FATFIS) As IResultStk
        Try
            Dim Gnl As Obredex.Data.Eta.Genel = New Obredex.Data.Eta.Genel(Command)
            ' A nonzero FATFISSTKREFNO is used as it is, and rows already stored under it are not
            ' deleted first. A zero takes the next number and advances the counter at once, so the
            ' number stays used even if the inserts below fail. With the counter at 500, the slip
            ' gets 500 and the counter becomes 501.
            Dim STKFISREFNO As Integer = Fatura.FATFISSTKREFNO
            If STKFISREFNO Then

            Else
                STKFISREFNO = Gnl.GetEtaRefNo(Moduller.Stok)
                Gnl.SetEtaRefNo(Moduller.Stok, STKFISREFNO + 1)
            End If

            Dim FATFISREFNO As String = CStr(Fatura.FATFISREFNO)
            Dim FisTip As Obredex.Data.Eta.Manage.ManageFisTip
            ' The invoice's own slip type is read under the invoice module. Its FATFTSTKFTNO gives
            ' the stock slip type, which is written unquoted into STKFISTIPI and STKHARTIPI.
            FisTip = New Obredex.Data.Eta.Manage.ManageFisTip(Command, Fatura.FATFISTIPI, Moduller.Fatura, MasterName)
            Dim FaturaGenel As Obredex.Data.Eta.Models.MdlFisTip.FaturaGenel = FisTip.ParamFisTip().FaturaGenel
            Dim Faturap As Obredex.Data.Eta.Models.MdlFisTip.Fatura = FisTip.ParamFisTip().Fatura

            Try
                ' The header stores the invoice module as STKFISKAYNAK, 0 as STKFISREFNO2 and an
                ' empty second depot. STKFISTOPBTUT, STKFISTOPISK, STKFISTOPNTUT, STKFISTOPKDV and
                ' STKFISTOPKTUT receive FATFISBRUTTOPLAM, FATFISGENINDTOP, FATFISKDVMATRAHI,
                ' FATFISKDVTUTARI and FATFISMALTOP, in that order.
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG,STKFISKAYONC,STKFISDEPO,STKFISOZELFIS,STKFISIADE,STKFISKAYNAK,STKFISCARKOD,STKFISREFNO2,STKFISANADEPO," & vbNewLine &
                                     "STKFISKARDEPO,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3,STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3,STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,STKFISDOVTAR," & vbNewLine &
                                     "STKFISPARTIKOD,STKFISMASMER,STKFISTOPBTUT,STKFISTOPISK,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,STKFISSEVNO,STKFISISYKOD,STKFISOTVFLAG,STKFISTOPOTV,STKFISTOPOTUT," & vbNewLine &
                                     "STKFISDOVKOD,STKFISDOVTUR,STKFISDOVKUR,STKFISDOVTOP,STKFISTRNTAR,STKFISTRNREFNO,STKFISTRNTIPI,STKFISDISTIP,STKFISDISKOD,STKFISMUHREFNO) " & vbNewLine &
                                      "                                            Values (" & vbNewLine &
                                      "'" & Con.DateToSting(Fatura.FATFISTAR) & "'," & vbNewLine &
                                      "'" & STKFISREFNO & "'," & vbNewLine &
                                      "" & Faturap.FATFTSTKFTNO & "," & vbNewLine &
                                      "'" & Fatura.FATFISGCFLAG & "'," & vbNewLine &
                                      "'" & Fatura.FATFISKAYONC & "'," & vbNewLine &
                                      "'" & Fatura.FATFISDEPOFLAG & "'," & vbNewLine &
                                      "'" & Fatura.FATFISOZELFIS & "'," & vbNewLine &
                                      "'" & Fatura.FATFISIADEFLAG & "'," & vbNewLine &
                                      "'" & CInt(Moduller.Fatura) & "'," & vbNewLine &
                                      "'" & Fatura.FATFISCARKOD & "'," & vbNewLine &
                                      "  " & 0 & " ," & vbNewLine &
                                      "'" & Fatura.FATFISANADEPO & "'," & vbNewLine &
                                      "'" & "" & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISOZKOD1) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISOZKOD2) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISOZKOD3) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISACIKLAMA1) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISACIKLAMA2) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISACIKLAMA3) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISEVRAKNO1) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISEVRAKNO2) & "'," & vbNewLine &
                                      "'" & SqlMetin(Fatura.FATFISEVRAKNO3) & "'," & vbNewLine &
                                      "'" & Con.DateToSting(Fatura.FATFISDOVTAR) & "'," & vbNewLine &
                                      "'" & Fatura.FATFISPARTIKOD & "'," & vbNewLine &
                                      "'" & Fatura.FATFISMASMER & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISBRUTTOPLAM) & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISGENINDTOP) & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISKDVMATRAHI) & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISKDVTUTARI) & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISMALTOP) & "'," & vbNewLine &
                                      "'" & Fatura.FATFISSEVNO & "'," & vbNewLine &
                                      "'" & Fatura.FATFISISYKOD & "'," & vbNewLine &
                                      "'" & Fatura.FATFISOTVFLAG & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISTOPOTV) & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISTOPOTUT) & "'," & vbNewLine &
                                      "'" & Fatura.FATFISDOVKOD & "'," & vbNewLine &
                                      "'" & Fatura.FATFISDOVTUR & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISDOVKUR) & "'," & vbNewLine &
                                       "'" & Con.DecimalToSting(Fatura.FATFISGENDOVTOP) & "'," & vbNewLine &
                                        "'" & Con.DateToSting(Fatura.FATFISTRNTAR) & "'," & vbNewLine &
                                      "'" & Fatura.FATFISTRNREFNO & "'," & vbNewLine &
                                      "'" & Fatura.FATFISTRNTIPI & "'," & vbNewLine &
                                         "'" & Fatura.FATFISDISTIP & "'," & vbNewLine &
                                      "'" & Fatura.FATFISDISKOD & "'," & vbNewLine &
                                      "'" & Fatura.FATFISMUHREFNO & "' )"

                Command.ExecuteNonQuery()

                ' Lines are written in FATHARSIRANO order and keep that number as STKHARSIRANO.
                ' STKHARDEPO, STKHAROZELFIS and STKHARREFNO2 are fixed at 0. The invoice line's
                ' depot becomes the main depot and the second depot is left empty. Amounts and
                ' discounts are copied from the invoice line as formatted by Con.
                For Each Har In Fatura.FATHAREKET.OrderBy(Function(x) x.FATHARSIRANO)
                    Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI,STKHARGCFLAG,STKHARKAYONC,STKHARDEPO,STKHAROZELFIS," & vbNewLine &
                                          "STKHARIADE,STKHARKAYNAK,STKHARCARKOD,STKHARREFNO2,STKHARANADEPO,STKHARKARDEPO," & vbNewLine &
                                          "STKHARSTKKOD,STKHARSTKCINS,STKHARSTKBRM,STKHARBARKOD,STKHAROZDESKOD,STKHARBENZERKOD," & vbNewLine &
                                          "STKHARMIKTAR,STKHARMIKTAR2,STKHARMIKTAR3,STKHARMIKTAR4,STKHARMIKTAR5,STKHARFIYAT,STKHARTUTAR," & vbNewLine &
                                          "STKHARDOVKOD,STKHARDOVTUR,STKHARDOVTUTAR,STKHAROZKOD,STKHARACIKLAMA,STKHARKDVYUZ," & vbNewLine &
                                          "STKHARISKYUZ1,STKHARISKYUZ2,STKHARISKYUZ3,STKHARISKYUZ4,STKHARISKYUZ5," & vbNewLine &
                                          "STKHARISKYTUT1,STKHARISKYTUT2,STKHARISKYTUT3,STKHARISKYTUT4,STKHARISKYTUT5," & vbNewLine &
                                          "STKHARISKGTUT1,STKHARISKGTUT2,STKHARISKGTUT3,STKHARISKGTUT4,STKHARISKGTUT5," & vbNewLine &
                                          "STKHARDIGERIND,STKHARTOPLAMIND,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT,STKHARVADETAR," & vbNewLine &
                                          "STKHARACIKLAMA1,STKHARACIKLAMA2,STKHARACIKLAMA3,STKHARPARTINO,STKHARMASMER,STKHARSERINO1,STKHARSERINO2," & vbNewLine &
                                          "STKHARRB1,STKHARRB2,STKHARRB3,STKHARRB4,STKHARRB5,STKHARFIYTIP,STKHARSIRANO,STKHARTOPLAMMAS," & vbNewLine &
                                          "STKHARNETTUTAR,STKHARNETFIYAT,STKHARMALIYET,STKHAROTVMATRAH,STKHAROTVORAN,STKHAROTVFIYAT," & vbNewLine &
                                          "STKHARTOPOTV,STKHAROTVTUTAR,STKHARDOVFIYAT,STKHAREBTEN,STKHAREBTBOY,STKHAREBTYUK,STKHAREBTHCM," & vbNewLine &
                                          "STKHAREBTAGR,STKHAREKCHAR1,STKHAREKCHAR2,STKHAREKINT1,STKHAREKINT2,STKHAREKDATE1,STKHAREKDATE2," & vbNewLine &
                                          "STKHAREKTUT1,STKHAREKTUT2,STKHAREKMIK1,STKHAREKMIK2,STKHAREKDOVTUT1,STKHAREKDOVTUT2,STKHAREKORAN1,STKHAREKORAN2,STKHARDOVKUR,STKHARDISTIP,STKHARDISKOD) " & vbNewLine &
                                          "                                                values (" & vbNewLine &
                                          "'" & Con.DateToSting(Har.FATHARTAR) & "'," & vbNewLine &
                                          "" & STKFISREFNO & "," & vbNewLine &
                                          "" & Faturap.FATFTSTKFTNO & "," & vbNewLine &
                                          "'" & Har.FATHARGCFLAG & "'," & vbNewLine &
                                          "'" & Har.FATHARKAYONC & "'," & vbNewLine &
                                          "0 ," & vbNewLine &
                                          "0 ," & vbNewLine &
                                          "'" & Har.FATHARIADE & "'," & vbNewLine &
                                          "'" & CInt(Moduller.Fatura) & "'," & vbNewLine &
                                          "'" & Har.FATHARCARKOD & "'," & vbNewLine &
                                          "0 ," & vbNewLine &
                                          "'" & Har.FATHARDEPOKOD & "'," & vbNewLine &
                                          "''," & vbNewLine &
                                          "'" & Har.FATHARSTKKOD & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHARSTKCINS) & "'," & vbNewLine &
                                          "'" & Har.FATHARSTKBRM & "'," & vbNewLine &
                                          "'" & Har.FATHARBARKOD & "'," & vbNewLine &
                                          "'" & Har.FATHAROZDESKOD & "'," & vbNewLine &
                                          "'" & Har.FATHARBENZERKOD & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARMIKTAR) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARMIKTAR2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARMIKTAR3) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARMIKTAR4) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARMIKTAR5) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARFIYAT) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARTUTAR) & "'," & vbNewLine &
                                          "'" & Har.FATHARDOVKOD & "'," & vbNewLine &
                                          "'" & Har.FATHARDOVTUR & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARDOVTUTAR) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHAROZKOD) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHARACIKLAMA) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARKDVYUZ) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYUZ1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYUZ2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYUZ3) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYUZ4) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYUZ5) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYTUT1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYTUT2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYTUT3) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYTUT4) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKYTUT5) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKGTUT1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKGTUT2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKGTUT3) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKGTUT4) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARISKGTUT5) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARDIGERIND) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARTOPLAMIND) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARKDVMATRAH) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARKDVTUTAR) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARTOPLAMTUT) & "'," & vbNewLine &
                                          "'" & Con.DateToSting(Har.FATHARVADETAR) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHARACIKLAMA1) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHARACIKLAMA2) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHARACIKLAMA3) & "'," & vbNewLine &
                                          "'" & Har.FATHARPARTINO & "'," & vbNewLine &
                                          "'" & Har.FATHARMASMER & "'," & vbNewLine &
                                          "'" & Har.FATHARSERINO1 & "'," & vbNewLine &
                                          "'" & Har.FATHARSERINO2 & "'," & vbNewLine &
                                          "'" & Har.FATHARRB1 & "'," & vbNewLine &
                                          "'" & Har.FATHARRB2 & "'," & vbNewLine &
                                          "'" & Har.FATHARRB3 & "'," & vbNewLine &
                                          "'" & Har.FATHARRB4 & "'," & vbNewLine &
                                          "'" & Har.FATHARRB5 & "'," & vbNewLine &
                                          "'" & Har.FATHARFIYTIP & "'," & vbNewLine &
                                          "'" & Har.FATHARSIRANO & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARTOPLAMMAS) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARNETTUTAR) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARNETFIYAT) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARMALIYET) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAROTVMATRAH) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAROTVORAN) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAROTVFIYAT) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARTOPOTV) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAROTVTUTAR) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARDOVFIYAT) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREBTEN) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREBTBOY) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREBTYUK) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREBTHCM) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREBTAGR) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHAREKCHAR1) & "'," & vbNewLine &
                                          "'" & SqlMetin(Har.FATHAREKCHAR2) & "'," & vbNewLine &
                                          "'" & Har.FATHAREKINT1 & "'," & vbNewLine &
                                          "'" & Har.FATHAREKINT2 & "'," & vbNewLine &
                                          "'" & Con.DateToSting(Har.FATHAREKDATE1) & "'," & vbNewLine &
                                          "'" & Con.DateToSting(Har.FATHAREKDATE2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKTUT1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKTUT2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKMIK1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKMIK2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKDOVTUT1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKDOVTUT2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKORAN1) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHAREKORAN2) & "'," & vbNewLine &
                                          "'" & Con.DecimalToSting(Har.FATHARDOVKUR) & "'," & vbNewLine &
                                          "'" & Har.FATHARDISTIP & "'," & vbNewLine &
                                          "'" & Har.FATHARDISKOD & "'" & vbNewLine &
                                          ")"

                    Command.ExecuteNonQuery()
                Next

                ' Only RefNo and EvrakNo are set; the document number is the invoice's
                ' FATFISEVRAKNO1.
                Dim Rslt As IResultStk = New IResultStk
                Rslt.RefNo = STKFISREFNO
                Rslt.EvrakNo = Fatura.FATFISEVRAKNO1
                Return Rslt
            Catch ex As Exception
                ' An error in the inserts is not rethrown; the method returns Nothing, and rows
                ' already inserted are not removed here.
                Return Nothing

            End Try
        Catch ex As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Writes a waybill as a stock slip in the same way as FaturaToStok, with the waybill module as
    ''' the source. It always takes a new reference and advances the counter before inserting, and
    ''' it has no path that reuses an earlier stock reference. Any exception returns Nothing.
    ''' </summary>
    Function IrsaliyeToStok(Irsaliye As Obredex.Data.Eta.Models.ModelIrsaliyeGrup.IRSFIS) As IResultStk
        Try
            Dim Gnl As Obredex.Data.Eta.Genel = New Obredex.Data.Eta.Genel(Command)
            ' The reference is held as a String. GetEtaRefNo's number is converted to text, and
            ' STKFISREFNO + 1 converts it back to a number for the addition, so 500 gives a
            ' counter of 501. Assigning it to Rslt.RefNo converts it to Integer again.
            Dim STKFISREFNO As String = Gnl.GetEtaRefNo(Moduller.Stok)
            Gnl.SetEtaRefNo(Moduller.Stok, STKFISREFNO + 1)
            Dim IRSFISREFNO As String = CStr(Irsaliye.IRSFISREFNO)
            Dim FisTip As Obredex.Data.Eta.Manage.ManageFisTip = New Obredex.Data.Eta.Manage.ManageFisTip(Command, Irsaliye.IRSFISTIPI, Moduller.Irsaliye, MasterName)
            Dim FaturaGenel As Obredex.Data.Eta.Models.MdlFisTip.FaturaGenel = FisTip.ParamFisTip().FaturaGenel
            Dim irsaliyep As Obredex.Data.Eta.Models.MdlFisTip.Irsaliye = FisTip.ParamFisTip().Irsaliye

            Try
                ' The header follows FaturaToStok. IRSFTSTKFTNO is the stock slip type, the
                ' waybill module is the source, STKFISREFNO2 is 0 and the second depot is empty.
                ' STKFISMUHREFNO is written as 0 rather than taken from the waybill. The five
                ' total columns receive IRSFISBRUTTOPLAM, IRSFISGENINDTOP, IRSFISKDVMATRAHI,
                ' IRSFISKDVTUTARI and IRSFISMALTOP, in that order.
                Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKFIS(STKFISTAR,STKFISREFNO,STKFISTIPI,STKFISGCFLAG,STKFISKAYONC,STKFISDEPO,STKFISOZELFIS," & vbNewLine &
                                      "STKFISIADE,STKFISKAYNAK,STKFISCARKOD,STKFISREFNO2,STKFISANADEPO,STKFISKARDEPO,STKFISOZKOD1,STKFISOZKOD2,STKFISOZKOD3," & vbNewLine &
                                      "STKFISACIKLAMA1,STKFISACIKLAMA2,STKFISACIKLAMA3,STKFISEVRAKNO1,STKFISEVRAKNO2,STKFISEVRAKNO3,STKFISDOVTAR,STKFISPARTIKOD," & vbNewLine &
                                      "STKFISMASMER,STKFISTOPBTUT,STKFISTOPISK,STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,STKFISSEVNO,STKFISISYKOD,STKFISOTVFLAG," & vbNewLine &
                                      "STKFISTOPOTV,STKFISTOPOTUT,STKFISDOVKOD,STKFISDOVTUR,STKFISDOVKUR,STKFISDOVTOP,STKFISTRNTAR,STKFISTRNREFNO,STKFISTRNTIPI,STKFISDISTIP,STKFISDISKOD,STKFISMUHREFNO)" & vbNewLine &
                                      "                                            VALUES (" & vbNewLine &
                                      "'" & Con.DateToSting(Irsaliye.IRSFISTAR) & "'," & vbNewLine &
                                      "" & STKFISREFNO & "," & vbNewLine &
                                      "" & irsaliyep.IRSFTSTKFTNO & "," & vbNewLine &
                                      "'" & Irsaliye.IRSFISGCFLAG & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISKAYONC & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISDEPOFLAG & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISOZELFIS & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISIADEFLAG & "'," & vbNewLine &
                                      "'" & CInt(Moduller.Irsaliye) & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISCARKOD & "'," & vbNewLine &
                                      "0 ," & vbNewLine &
                                      "'" & Irsaliye.IRSFISANADEPO & "'," & vbNewLine &
                                      "''  ," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISOZKOD1) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISOZKOD2) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISOZKOD3) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISACIKLAMA1) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISACIKLAMA2) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISACIKLAMA3) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISEVRAKNO1) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISEVRAKNO2) & "'," & vbNewLine &
                                      "'" & SqlMetin(Irsaliye.IRSFISEVRAKNO3) & "'," & vbNewLine &
                                      "'" & Con.DateToSting(Irsaliye.IRSFISDOVTAR) & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISPARTIKOD & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISMASMER & "'," & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISBRUTTOPLAM) & "', " & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISGENINDTOP) & "', " & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISKDVMATRAHI) & "', " & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISKDVTUTARI) & "', " & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISMALTOP) & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISSEVNO & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISISYKOD & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISOTVFLAG & "'," & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISTOPOTV) & "'," & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISTOPOTUT) & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISDOVKOD & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISDOVTUR & "'," & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISDOVKUR) & "'," & vbNewLine &
                                      "'" & Con.DecimalToSting(Irsaliye.IRSFISGENDOVTOP) & "'," & vbNewLine &
                                      "'" & Con.DateToSting(Irsaliye.IRSFISTRNTAR) & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISTRNREFNO & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISTRNTIPI & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISDISTIP & "'," & vbNewLine &
                                      "'" & Irsaliye.IRSFISDISKOD & "'," & vbNewLine &
                                      "0 ) "

                Command.ExecuteNonQuery()

                ' Lines are written in IRSHARSIRANO order. The column list leaves out STKHARDEPO,
                ' STKHAROZELFIS, STKHARREFNO2 and STKHARKARDEPO, so those columns get whatever the
                ' table supplies for omitted columns. The waybill line's depot becomes
                ' STKHARANADEPO. The column order here differs from the other STKHAR inserts, so
                ' values must follow this list's order.
                For Each Har In Irsaliye.IRSHAREKET.OrderBy(Function(x) x.IRSHARSIRANO)
                    Command.CommandText = "INSERT INTO " & Islemler.SirketName & "..STKHAR(STKHARTAR,STKHARREFNO,STKHARTIPI,STKHARGCFLAG,STKHARKAYONC," & vbNewLine &
                                            "STKHARKAYNAK,STKHARIADE,STKHARCARKOD,STKHARSIRANO,STKHARSTKKOD,STKHARSTKCINS," & vbNewLine &
                                            "STKHARSTKBRM,STKHARANADEPO,STKHARBARKOD,STKHAROZDESKOD,STKHARBENZERKOD,STKHARMIKTAR,STKHARMIKTAR2,STKHARMIKTAR3,STKHARMIKTAR4,STKHARMIKTAR5," & vbNewLine &
                                            "STKHARFIYTIP,STKHARFIYAT,STKHARTUTAR,STKHARDOVKOD,STKHARDOVTUR,STKHARDOVTUTAR,STKHAROZKOD,STKHARACIKLAMA,STKHARKDVYUZ," & vbNewLine &
                                            "STKHARISKYUZ1,STKHARISKYUZ2,STKHARISKYUZ3,STKHARISKYUZ4,STKHARISKYUZ5,STKHARISKYTUT1,STKHARISKYTUT2,STKHARISKYTUT3,STKHARISKYTUT4,STKHARISKYTUT5," & vbNewLine &
                                            "STKHARISKGTUT1,STKHARISKGTUT2,STKHARISKGTUT3,STKHARISKGTUT4,STKHARISKGTUT5,STKHARDIGERIND,STKHARTOPLAMIND,STKHARKDVMATRAH,STKHARKDVTUTAR,STKHARTOPLAMTUT," & vbNewLine &
                                            "STKHARVADETAR,STKHARACIKLAMA1,STKHARACIKLAMA2,STKHARACIKLAMA3,STKHARPARTINO,STKHARMASMER,STKHARSERINO1,STKHARSERINO2,STKHARRB1,STKHARRB2,STKHARRB3,STKHARRB4," & vbNewLine &
                                            "STKHARRB5,STKHARTOPLAMMAS,STKHARNETTUTAR,STKHARNETFIYAT,STKHARMALIYET,STKHAROTVMATRAH,STKHAROTVORAN,STKHAROTVFIYAT,STKHARTOPOTV," & vbNewLine &
                                            "STKHAROTVTUTAR,STKHARDOVFIYAT,STKHAREBTEN,STKHAREBTBOY,STKHAREBTYUK,STKHAREBTHCM,STKHAREBTAGR,STKHAREKCHAR1,STKHAREKCHAR2," & vbNewLine &
                                            "STKHAREKINT1,STKHAREKINT2,STKHAREKDATE1,STKHAREKDATE2,STKHAREKTUT1,STKHAREKTUT2,STKHAREKMIK1,STKHAREKMIK2,STKHAREKDOVTUT1,STKHAREKDOVTUT2,STKHAREKORAN1,STKHAREKORAN2," & vbNewLine &
                                            "STKHARDOVKUR,STKHARDISTIP,STKHARDISKOD) values (" & vbNewLine &
                                            "'" & Con.DateToSting(Har.IRSHARTAR) & "'," & vbNewLine &
                                            "" & STKFISREFNO & "," & vbNewLine &
                                            "" & irsaliyep.IRSFTSTKFTNO & "," & vbNewLine &
                                            "'" & Har.IRSHARGCFLAG & "'," & vbNewLine &
                                            "'" & Har.IRSHARKAYONC & "'," & vbNewLine &
                                            "'" & CInt(Moduller.Irsaliye) & "'," & vbNewLine &
                                            "'" & Har.IRSHARIADE & "'," & vbNewLine &
                                            "'" & Har.IRSHARCARKOD & "'," & vbNewLine &
                                            "'" & Har.IRSHARSIRANO & "'," & vbNewLine &
                                            "'" & Har.IRSHARSTKKOD & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHARSTKCINS) & "'," & vbNewLine &
                                            "'" & Har.IRSHARSTKBRM & "'," & vbNewLine &
                                            "'" & Har.IRSHARDEPOKOD & "'," & vbNewLine &
                                            "'" & Har.IRSHARBARKOD & "'," & vbNewLine &
                                            "'" & Har.IRSHAROZDESKOD & "'," & vbNewLine &
                                            "'" & Har.IRSHARBENZERKOD & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARMIKTAR) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARMIKTAR2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARMIKTAR3) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARMIKTAR4) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARMIKTAR5) & "'," & vbNewLine &
                                            "'" & Har.IRSHARFIYTIP & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARFIYAT) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARTUTAR) & "'," & vbNewLine &
                                            "'" & Har.IRSHARDOVKOD & "'," & vbNewLine &
                                            "'" & Har.IRSHARDOVTUR & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARDOVTUTAR) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHAROZKOD) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHARACIKLAMA) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARKDVYUZ) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYUZ1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYUZ2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYUZ3) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYUZ4) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYUZ5) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYTUT1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYTUT2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYTUT3) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYTUT4) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKYTUT5) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKGTUT1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKGTUT2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKGTUT3) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKGTUT4) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARISKGTUT5) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARDIGERIND) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARTOPLAMIND) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARKDVMATRAH) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARKDVTUTAR) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARTOPLAMTUT) & "'," & vbNewLine &
                                            "'" & Con.DateToSting(Har.IRSHARVADETAR) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHARACIKLAMA1) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHARACIKLAMA2) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHARACIKLAMA3) & "'," & vbNewLine &
                                            "'" & Har.IRSHARPARTINO & "'," & vbNewLine &
                                            "'" & Har.IRSHARMASMER & "'," & vbNewLine &
                                            "'" & Har.IRSHARSERINO1 & "'," & vbNewLine &
                                            "'" & Har.IRSHARSERINO2 & "'," & vbNewLine &
                                            "'" & Har.IRSHARRB1 & "'," & vbNewLine &
                                            "'" & Har.IRSHARRB2 & "'," & vbNewLine &
                                            "'" & Har.IRSHARRB3 & "'," & vbNewLine &
                                            "'" & Har.IRSHARRB4 & "'," & vbNewLine &
                                            "'" & Har.IRSHARRB5 & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARTOPLAMMAS) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARNETTUTAR) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARNETFIYAT) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARMALIYET) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAROTVMATRAH) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAROTVORAN) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAROTVFIYAT) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARTOPOTV) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAROTVTUTAR) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARDOVFIYAT) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREBTEN) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREBTBOY) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREBTYUK) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREBTHCM) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREBTAGR) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHAREKCHAR1) & "'," & vbNewLine &
                                            "'" & SqlMetin(Har.IRSHAREKCHAR2) & "'," & vbNewLine &
                                            "'" & Har.IRSHAREKINT1 & "'," & vbNewLine &
                                            "'" & Har.IRSHAREKINT2 & "'," & vbNewLine &
                                            "'" & Con.DateToSting(Har.IRSHAREKDATE1) & "'," & vbNewLine &
                                            "'" & Con.DateToSting(Har.IRSHAREKDATE2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKTUT1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKTUT2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKMIK1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKMIK2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKDOVTUT1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKDOVTUT2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKORAN1) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHAREKORAN2) & "'," & vbNewLine &
                                            "'" & Con.DecimalToSting(Har.IRSHARDOVKUR) & "'," & vbNewLine &
                                            "'" & Har.IRSHARDISTIP & "'," & vbNewLine &
                                            "'" & Har.IRSHARDISKOD & "')" & vbNewLine

                    Command.ExecuteNonQuery()
                Next

                ' Returns the new reference and the waybill's IRSFISEVRAKNO1; KarRefNo and
                ' DepoFlag stay 0.
                Dim Rslt As IResultStk = New IResultStk
                Rslt.RefNo = STKFISREFNO
                Rslt.EvrakNo = Irsaliye.IRSFISEVRAKNO1
                Return Rslt
            Catch ex As Exception
                ' Failures in the inserts return Nothing. The reference taken above stays used,
                ' because the counter was already advanced before the inserts.
                Return Nothing
            End Try
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region


End Class
End Namespace
