' Loads a depot request form either as a new request or from a saved one. Yeni clears the header,
' can pull in a customer through CariGetir and then AdresGetir, and rebuilds the empty line grid
' through EkleUrun; its overload then fills grid rows from service parts or order-group lines.
' Eski reads a saved header from TDEPTALFIS and its lines from TDEPTALHAR, with fulfilled and
' remaining quantities summed from TDEPTALCIKIS. Every method except ResimGetir shares the single
' Baglan connection, closing it if open and reopening it before each command, so these calls must
' run one at a time.
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Kisit

Partial Public Class FrmDepoTalep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set back to False at the end of both Yeni and Eski, once the form has been filled.
    ''' </summary>
    Dim Bekle As Boolean = False
    Dim Con As New ObredexCommon.Obredex.Convert
    ''' <summary>
    ''' Shared by CariGetir, AdresGetir, EkleUrun, Yeni and Eski; each one closes it if still open
    ''' before reopening, which also ends any reader a previous call left open.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Islemler.Command.Connection.ConnectionString)
    Public komut As New SqlClient.SqlCommand
    Public Msg As New Messages(Islemler.ApplicationName)
    Dim General As New Obredex.Data.Eta.Genel(Islemler.Command)
    Dim Kisit As New Kisit.Controls(Islemler.KulInfo.KULKISITKOD, Islemler.Command)
    ''' <summary>
    ''' Default address number of the current customer, taken from CARYAZADRNO in CariGetir, with 0
    ''' mapped to 1.
    ''' </summary>
    Dim AdrNo As Integer = 0
    Dim Saha As String = ""
    ''' <summary>
    ''' True only while the TALHARSTKKOD cell is being written in the Yeni overload, and False again
    ''' before the other cells of that row are set.
    ''' </summary>
    Dim YanBekle As Boolean = False

    ''' <summary>
    ''' Restriction text for customer-card queries taken from Kisit; callers write "WHERE 1=1"
    ''' first, so this text can be appended as is before their own AND conditions.
    ''' </summary>
    Private Function CariKartSorguKisit() As String
        CariKartSorguKisit = Kisit.ModulKontrol(Enums.Moduller.MODUL_CARI, Enums.Sorgu.CariKartSorgu).ToString
    End Function

    ''' <summary>
    ''' Builds the empty line grid first, then binds the source combo to the module enum table (ID
    ''' as value, NAME as text) and sets the digit format of the three quantity columns.
    ''' </summary>
    Sub New()
        InitializeComponent()

        EkleUrun()

        txtKaynak.Properties.DataSource = (New ObredexCommon.Obredex.Convert).EnumToDatatable(GetType(Enums.Moduller))
        txtKaynak.Properties.ValueMember = "ID"
        txtKaynak.Properties.DisplayMember = "NAME"

        ' Applies the Islemler.HaneBoy.Miktar setting to the requested, remaining and fulfilled
        ' quantity columns, with no editor button.
        HaneBoy.Column(colTALHARSTKMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.None)
        HaneBoy.Column(colKALANMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.None)
        HaneBoy.Column(colKARSILANANMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.None)
    End Sub

    ''' <summary>
    ''' Looks up one customer by code within the user's restriction. A closed customer is refused
    ''' with a message, and a black-listed one needs an OK from the user. If the customer is
    ''' accepted, code, title and contact are filled and AdresGetir loads the address.
    ''' </summary>
    Public Sub CariGetir(Kod As String)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim SqlKomut As New SqlClient.SqlCommand
            SqlKomut.Connection = Baglan
            SqlKomut.CommandText = "select TOP 1 CARKOD,CARUNVAN,CARYETKILI,CARCALFLAG,CARKARALISTEFLAG,CARUYARI,CARMUAFGUN,CARBAKIYE,CAROZKOD2,CARHESAPGUN,CARYAZADRNO " & vbCrLf &
                "FROM " & Islemler.SirketName & "..CARKART WITH(NOLOCK) WHERE 1=1 " & CariKartSorguKisit() &
                " AND CARKOD=@KOD"
            SqlKomut.Parameters.AddWithValue("@KOD", Kod)
            Dim reader As SqlClient.SqlDataReader = SqlKomut.ExecuteReader()
            If reader.Read Then
                ' A CARCALFLAG of "0" stops the load before any field is written.
                If reader("CARCALFLAG").ToString.Trim = "0" Then
                    If Baglan.State = ConnectionState.Open Then Baglan.Close()
                    Msg.Mesaj("Seçmiş Olduğunuz Müşteri Çalışma Durumu Kapalı Olarak İşaretlenmiş ...", True)
                    Exit Sub
                End If

                If reader("CARKARALISTEFLAG").ToString.Trim = "1" Then
                    ' Only an OK answer continues; any other answer closes the connection and
                    ' leaves the fields unchanged.
                    If Msg.Sor($"Dikkat Müşteri Kara Liste Olarak İşaretlenmiş.{vbCrLf}Yinede Devam Etmek İstediğinizden Emin misiniz ...", True) = DialogResult.OK Then
                    Else
                        If Baglan.State = ConnectionState.Open Then Baglan.Close()
                        Exit Sub
                    End If
                End If

                txtCarKod.Text = reader("CARKOD").ToString.Trim
                txtCarUnvan.Text = reader("CARUNVAN").ToString.Trim
                txtCarYetkili.Text = reader("CARYETKILI").ToString.Trim
                ' The column value is converted to Integer; for example a CARYAZADRNO of 0 becomes
                ' 1 on the next line, and 3 stays 3.
                AdrNo = reader("CARYAZADRNO").ToString.Trim
                AdrNo = If(AdrNo = 0, 1, AdrNo)
                ' The reader has to be closed before AdresGetir, because AdresGetir closes and
                ' reopens the same Baglan.
                reader.Close()
                AdresGetir(Kod, AdrNo)

            Else
                ' When no customer is found, only code and title are cleared, so contact and
                ' address fields keep their earlier values.
                txtCarKod.Text = ""
                txtCarUnvan.Text = ""
                reader.Close()
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the first image (RESIMITEMNO 1) stored for the customer in the customer module, on its
    ''' own connection that is disposed at the end. If no row is found, ExecuteScalar gives Nothing
    ''' and the MemoryStream constructor throws, which lands in the Catch and shows the ResimYok
    ''' placeholder.
    ''' </summary>
    Public Sub ResimGetir(CarKod As String, picture As DevExpress.XtraEditors.PictureEdit)
        Try
            Using baglan1 As New SqlClient.SqlConnection(Baglan.ConnectionString)
                If baglan1.State = ConnectionState.Open Then baglan1.Close()
                baglan1.Open()

                Dim SqlComm As New SqlClient.SqlCommand
                SqlComm.Connection = baglan1
                SqlComm.CommandText = "select TOP 1 RESIMDETAY from " & Islemler.SirketName & "..RESIMLER WITH(NOLOCK)" & vbCrLf &
                                      "WHERE RESIMKOD=@RESIMKOD AND RESIMMODUL='" & Enums.Moduller.MODUL_CARI & "' AND RESIMITEMNO=1"
                SqlComm.Parameters.AddWithValue("@RESIMKOD", CarKod)

                Dim resim = CType(SqlComm.ExecuteScalar, Byte())
                Using ms As New IO.MemoryStream(resim)
                    Using img = Image.FromStream(ms)
                        ' Image.FromStream needs its stream to stay open for the image's lifetime,
                        ' so a Bitmap copy is stored, which lets both the image and the stream be
                        ' disposed here.
                        picture.Image = New Bitmap(img)
                    End Using
                End Using
            End Using

        Catch ex As Exception
            picture.Image = My.Resources.Resources.ResimYok
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub AdresGetir(CarKod As String, _adrNo As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim SqlKomut As New SqlClient.SqlCommand
            SqlKomut.Connection = Baglan
            SqlKomut.CommandText = "DECLARE @ADRNO INT SET @ADRNO=(SELECT TOP 1 CARYAZADRNO FROM CARKART WITH(NOLOCK) WHERE 1=1 " & CariKartSorguKisit() &
                " AND CARKOD=@CARKOD)" & vbCrLf &
                                        "SELECT TOP 1 * FROM " & Islemler.SirketName & "..ADRESLER " & vbCrLf &
                                        "WHERE ADRMODUL='" & Enums.Moduller.MODUL_CARI & "' AND ADRKONU=1 AND ADRTIP='" & _adrNo & "' AND ADRKOD1=@CARKOD " & vbCrLf &
                                        "AND ADRITEMNO=@ADRNO"
            SqlKomut.Parameters.AddWithValue("@CARKOD", CarKod)
            Dim reader As SqlClient.SqlDataReader = SqlKomut.ExecuteReader()
            If reader.Read Then
                txtAdr1.Text = reader("ADRADRES1").ToString
                txtAdr2.Text = reader("ADRADRES2").ToString
                txtAdr3.Text = reader("ADRADRES3").ToString
                txtUlke.Text = reader("ADRULKE").ToString
                txtIl.Text = reader("ADRIL").ToString
                txtIlce.Text = reader("ADRILCE").ToString
                txtTel.Text = reader("ADRTEL1").ToString
                txtTel2.Text = reader("ADRTEL2").ToString
                txtTel3.Text = reader("ADRTEL3").ToString
                txtEposta.Text = reader("ADREMAIL1").ToString
                reader.Close()
            Else

                txtAdr1.Text = ""
                txtAdr2.Text = ""
                txtAdr3.Text = ""
                txtUlke.Text = ""
                txtIl.Text = ""
                txtIlce.Text = ""
                txtTel.Text = ""
                txtTel2.Text = ""
                txtTel3.Text = ""
                txtEposta.Text = ""
                reader.Close()
            End If
        Catch ex As Exception
            ' The connection is closed only on error; on success it stays open until the next
            ' method reopens it.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to a new empty table, which drops any rows shown before. "where 1=0"
    ''' returns the TDEPTALHAR columns with no rows, after the two computed columns KARSILANANMIKTAR
    ''' and KALANMIKTAR, in the same order Eski's query returns. Then blank rows are added and the
    ''' first one is focused.
    ''' </summary>
    Public Sub EkleUrun()
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim SqlKomut As New SqlClient.SqlCommand
            SqlKomut.Connection = Baglan

            SqlKomut.CommandText = "SELECT top 1 0 AS KARSILANANMIKTAR,0 AS KALANMIKTAR,* FROM " & Islemler.SirketName & "..TDEPTALHAR WITH(NOLOCK) where 1=0"
            Dim da As New SqlClient.SqlDataAdapter(SqlKomut)
            Dim DataTable As New DataTable
            da.Fill(DataTable)
            GridControl1.DataSource = DataTable
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

            ' 0 To 20 is inclusive, so 21 blank rows are added.
            For i = 0 To 20
                GridViewDepoTalep.AddNewRow()
            Next
            GridViewDepoTalep.FocusedRowHandle = 0
            GridViewDepoTalep.ClearColumnsFilter()

            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form for a new request. If EvrNo or Carkod is empty, the number field becomes
    ''' editable; otherwise it is locked to EvrNo, the label follows the source module, and the
    ''' customer is loaded. The grid is rebuilt last.
    ''' </summary>
    Public Sub Yeni(Kaynak As Integer, EvrNo As String, Carkod As String)
        Try
            lblNo.Text = "Evrak No"
            txtKaynak.EditValue = Kaynak
            txtEvrNo.Text = ""
            txtCarKod.Text = ""
            txtCarUnvan.Text = ""
            txtEvrNo.ReadOnly = True
            txtEvrNo.Enabled = True
            txtNot.Text = ""
            txtTar.EditValue = Now

            txtEvrNo.Text = ""
            txtCarKod.Text = ""
            txtCarUnvan.Text = ""
            txtCarYetkili.Text = ""
            txtEposta.Text = ""
            txtId.Text = ""
            txtAdr1.Text = ""
            txtAdr2.Text = ""
            txtAdr3.Text = ""
            txtUlke.Text = ""
            txtIl.Text = ""
            txtIlce.Text = ""
            txtTel.Text = ""
            txtTel2.Text = ""
            txtTel3.Text = ""
            txtOzkod1.Text = ""
            txtOzkod2.Text = ""
            txtOzkod3.Text = ""
            txtSevNo.Text = Islemler.KulSevNo

            ' Either value empty counts as blank; for example EvrNo "A1" with Carkod "" clears the
            ' number and lets the user type it.
            If EvrNo = "" Or Carkod = "" Then
                txtEvrNo.Text = ""
                txtCarKod.Text = ""
                txtCarUnvan.Text = ""
                txtEvrNo.ReadOnly = False
                lblNo.Text = "Evrak No"
            Else
                txtEvrNo.Text = EvrNo
                ' Any module other than service, production or order keeps the "Evrak No" label.
                If txtKaynak.EditValue = Enums.Moduller.MODUL_SERVIS Then
                    lblNo.Text = "Servis No"
                ElseIf txtKaynak.EditValue = Enums.Moduller.MODUL_URETIM Then
                    lblNo.Text = "Üretim No"
                ElseIf txtKaynak.EditValue = Enums.Moduller.MODUL_SIPARIS Then
                    lblNo.Text = "Sipariş No"
                End If
                txtEvrNo.ReadOnly = True
                txtCarKod.Text = Carkod
                ' If CariGetir refuses the customer, txtCarKod still holds Carkod while the title
                ' stays empty.
                CariGetir(Carkod)
            End If

            ' Runs after the customer load and discards all grid rows, so any line data must be
            ' written after Yeni returns.
            EkleUrun()
            txtTar.EditValue = Now

            GridViewDepoTalep.FocusedRowHandle = 0

            Bekle = False

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calls Yeni, then writes rows from row 0 on: one row per found service part id when Kaynak is
    ''' the service module, or one per SIPHAR when it is the order-group module. Any other Kaynak
    ''' adds no rows. After each filled row one more blank row is appended.
    ''' </summary>
    Public Sub Yeni(Kaynak As Integer, EvrNo As String, Carkod As String, ParcaList As List(Of Integer), sipharList As List(Of ModelSiparisGrup.SIPHAR))
        Try
            Yeni(Kaynak, EvrNo, Carkod)

            ' Index of the grid row written next; it advances only when a row has actually been
            ' filled.
            Dim sayi As Integer = 0

            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim SqlKomut As New SqlClient.SqlCommand
            SqlKomut.Connection = Baglan

            Dim reader As SqlClient.SqlDataReader = Nothing

            If Kaynak = Enums.Moduller.MODUL_SERVIS Then

                For Each _id As Integer In ParcaList
                    ' Each id is looked up on its own; only the first matching part row is used.
                    SqlKomut.CommandText = "SELECT * FROM " & Islemler.SirketName & "..TSERVISHARPAR WITH(NOLOCK) WHERE SERHARPARID='" & _id & "'"
                    reader = SqlKomut.ExecuteReader
                    If reader.Read Then
                        YanBekle = True
                        GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKKOD", reader("SERHARPARKOD").ToString.Trim)
                        YanBekle = False
                        GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKCINS", reader("SERHARPARCINS").ToString.Trim)
                        GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKBRM", reader("SERHARPARBIRIM").ToString.Trim)
                        GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKMIKTAR", reader("SERHARPARMIKTAR").ToString.Trim)
                        reader.Close()
                        sayi += 1
                        GridViewDepoTalep.AddNewRow()
                    Else
                        ' If an id has no part, only the reader is closed: sayi stays the same and
                        ' the next part goes into the same row.
                        reader.Close()
                    End If
                Next

            ElseIf Kaynak = Enums.Moduller.MODUL_SIPARISGRUP Then

                For Each sihar In sipharList
                    YanBekle = True
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKKOD", sihar.SIPHARSTKKOD)
                    YanBekle = False
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKCINS", sihar.SIPHARSTKCINS)
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKBRM", sihar.SIPHARSTKBRM)
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARACIKLAMA", sihar.SIPHARACIKLAMA)
                    ' The remaining order quantity becomes the requested quantity, and the request
                    ' date is set to the current time.
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARSTKMIKTAR", sihar.SIPHARKALMIKTAR)
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARONDEPO", sihar.SIPHARDEPOKOD)
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARTALTAR", Now)
                    ' TALHARTAKIPNO is the key that Eski's query joins with TDEPTALCIKIS, together
                    ' with the stock code, to total the issued quantities.
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARTAKIPNO", sihar.SIPHARTAKIPNO)
                    GridViewDepoTalep.SetRowCellValue(sayi, "TALHARKAYNAKREF", sihar.SIPHARREFNO)

                    sayi += 1
                    GridViewDepoTalep.AddNewRow()
                Next

            End If

            ' CariGetir runs a second time here, so its closed-customer message or black-list
            ' question can appear again. After that, the document number passed in is written
            ' back.
            txtCarKod.Text = Carkod
            CariGetir(Carkod)
            txtEvrNo.Text = EvrNo

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads saved request Id: header fields from TDEPTALFIS, then its lines with fulfilled and
    ''' remaining quantities, followed by blank rows for new entries.
    ''' </summary>
    Public Sub Eski(Id As Integer)
        Try
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()

            Dim SqlKomut As New SqlClient.SqlCommand
            SqlKomut.Connection = Baglan

            SqlKomut.CommandText = "select TOP 1 * from " & Islemler.SirketName & "..TDEPTALFIS WITH(NOLOCK) WHERE TALFISID='" & Id & "'"
            Dim reader As SqlClient.SqlDataReader = SqlKomut.ExecuteReader()
            If reader.Read Then
                txtTar.EditValue = CDate(reader("TALFISTAR").ToString)
                txtEvrNo.Text = reader("TALFISEVRNO").ToString
                txtCarKod.Text = reader("TALFISCARKOD").ToString
                txtCarUnvan.Text = reader("TALFISCARUNVAN").ToString
                txtCarYetkili.Text = reader("TALFISYETKILI").ToString
                txtEposta.Text = reader("TALFISEPOSTA").ToString
                txtId.Text = reader("TALFISID").ToString
                txtAdr1.Text = reader("TALFISCARADR1").ToString
                txtAdr2.Text = reader("TALFISCARADR2").ToString
                txtAdr3.Text = reader("TALFISCARADR3").ToString
                txtUlke.Text = reader("TALFISCARULKE").ToString
                txtIl.Text = reader("TALFISCARIL").ToString
                txtIlce.Text = reader("TALFISCARILCE").ToString
                txtTel.Text = reader("TALFISCARTEL").ToString
                txtTel2.Text = reader("TALFISCARTEL2").ToString
                txtTel3.Text = reader("TALFISCARTEL3").ToString
                txtOzkod1.Text = reader("TALFISOZKOD1").ToString.Trim
                txtOzkod2.Text = reader("TALFISOZKOD2").ToString.Trim
                txtOzkod3.Text = reader("TALFISOZKOD3").ToString.Trim
                txtKaynak.EditValue = reader("TALFISKAYNAK").ToString.Trim

                ' An empty TALFISSEVNO is shown as 0.
                txtSevNo.Text = If(reader("TALFISSEVNO").ToString.Trim = "", 0, reader("TALFISSEVNO").ToString.Trim)
                txtDepo.Text = reader("TALFISDEPO").ToString.Trim
                txtNot.Text = reader("TALFISNOT").ToString.Trim

                ' A saved request keeps its document number; the field is disabled, not just
                ' read-only.
                txtEvrNo.Enabled = False

                reader.Close()

            Else
                ' With no header row the fields keep their earlier values, but the line query
                ' below still runs for Id.
                reader.Close()
            End If
            ' The CTE sums TDEPTALCIKIS quantities per tracking number and stock code. The LEFT
            ' JOIN gives lines with no issues 0 fulfilled and their full quantity remaining. For
            ' example, 10 requested with issues of 4 and 3 gives KARSILANANMIKTAR 7 and
            ' KALANMIKTAR 3.
            SqlKomut.CommandText = "
            WITH Cikislar AS (
                     SELECT 
                         C.TALCIKISTAKIPNO,
                         C.TALCIKISSTKKOD,
                         SUM(C.TALCIKISMIKTAR) AS ToplamCikisMiktar
                     FROM " & Islemler.SirketName & "..TDEPTALCIKIS C
                     GROUP BY C.TALCIKISTAKIPNO, C.TALCIKISSTKKOD
                 )
            SELECT ISNULL(C.ToplamCikisMiktar, 0) AS KARSILANANMIKTAR,
                T.TALHARSTKMIKTAR - ISNULL(C.ToplamCikisMiktar, 0) AS KALANMIKTAR,T.* 
            FROM " & Islemler.SirketName & "..TDEPTALHAR T WITH(NOLOCK) 
            LEFT JOIN Cikislar C ON (T.TALHARTAKIPNO = C.TALCIKISTAKIPNO AND T.TALHARSTKKOD = C.TALCIKISSTKKOD)

            WHERE TALHARFISID ='" & Id & "'"
            Dim da As New SqlClient.SqlDataAdapter(SqlKomut)
            Dim DataTable As New DataTable
            da.Fill(DataTable)
            GridControl1.DataSource = DataTable

            ' 0 To 10 is inclusive, so 11 blank rows follow the loaded lines.
            For i = 0 To 10
                GridViewDepoTalep.AddNewRow()
            Next

            GridViewDepoTalep.FocusedRowHandle = 0

            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

End Class
