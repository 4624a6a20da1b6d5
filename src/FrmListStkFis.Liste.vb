' Lists stock slips from the company database in a grid, optionally narrowed by flags given to the
' constructor. On load, liste checks the listing permission, sets the price-related column
' visibility through GizleGoster, builds one SQL query and binds its result to GridControl1.
' Layouts, grid settings, lookup editors, user list, column captions and number formats are set up
' next, and YetkiKontrol runs last. GcFlag, OzelFis and DepoFlag are set by the constructors and
' read by liste, where 0 or -1 means no filter. The refresh button reruns liste.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Islemler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class FrmListStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When True, Bar1 is hidden on load, so the toolbar only appears when the form is not opened
    ''' as a dialog.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' A separate connection built from the connection string of Command's connection; liste opens
    ''' and closes it around each query.
    ''' </summary>
    Dim Baglan As New SqlClient.SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(ApplicationName)
    Public Result As New List(Of IResult)
    ''' <summary>
    ''' Permission checker for the current user's permission code, used for both the listing right
    ''' and the price-visibility right.
    ''' </summary>
    Dim Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Dim con As New Obredex.Convert

    ''' <summary>
    ''' Restriction helper whose ModulKontrol text is spliced into the WHERE clause of the list
    ''' query.
    ''' </summary>
    Dim Kisit As New Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)

    ''' <summary>
    ''' Sets GcFlag to 0 and OzelFis and DepoFlag to -1, the values liste treats as no filter, so
    ''' every slip passing the other conditions is listed.
    ''' </summary>
    Sub New(ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
        GcFlag = 0
        OzelFis = -1
        DepoFlag = -1
    End Sub

    ''' <summary>
    ''' Passes the filter values straight to liste; for example DepoFlag 1 limits the query to
    ''' STKFISDEPO=1 and also makes the load handler title the form as a depot transfer list.
    ''' </summary>
    Sub New(ByVal _GcFlag As Integer, ByVal _OzelFis As Integer, ByVal _DepoFlag As Integer, ByVal _FormDialog As Boolean)
        InitializeComponent()
        FormDialog = _FormDialog
        GcFlag = _GcFlag
        OzelFis = _OzelFis
        DepoFlag = _DepoFlag
    End Sub

    ''' <summary>
    ''' Order matters: the data is queried first, then layouts, grid settings, lookups and formats
    ''' are applied, and YetkiKontrol is called last.
    ''' </summary>
    Private Sub FrmStkFis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = If(DepoFlag = 1, "Depo Transfer Fiş Listesi", "Stok Fiş Listesi")
            liste()
            If FormDialog Then
                Bar1.Visible = False
            Else
                Bar1.Visible = True
            End If

            ' The inner Try reports a layout restore failure but lets the rest of the load
            ' continue.
            Try
                Dim SaveRestore As New Obredex.Editors.SaveRestore(LayoutPath, KulKod)
                SaveRestore.EventObject(GridViewFisListesi, Me.Name)
                SaveRestore.EventObject(GridViewUrunFisKalemListesi, Me.Name)
                SaveRestore.EventObject(SplitContainerControl1, Me.Name)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try

            ' Both views get the same list settings; only the slip view is given the bar manager.
            Dim Gridayar As New Obredex.Views.Grid(GridViewFisListesi, BarManager1)
            Gridayar.ListeAyar(50, True)
            Dim Gridayar2 As New Obredex.Views.Grid(GridViewUrunFisKalemListesi)
            Gridayar2.ListeAyar(50, True)

            ' secmodul and secKaynak share the same Moduller enum table, with ID as the stored
            ' value and NAME as the shown text.
            secmodul.DataSource = con.EnumToDatatable(GetType(Obredex.Enums.Moduller))
            secmodul.ValueMember = "ID"
            secmodul.DisplayMember = "NAME"

            secKaynak.DataSource = con.EnumToDatatable(GetType(Obredex.Enums.Moduller))
            secKaynak.ValueMember = "ID"
            secKaynak.DisplayMember = "NAME"

            secGCFLAG.DataSource = con.EnumToDatatable(GetType(Obredex.Enums.Eta.Gcflag))
            secGCFLAG.ValueMember = "ID"
            secGCFLAG.DisplayMember = "NAME"

            KullaniciGetir()
            BaslikGetir()

            GridViewUrunFisKalemListesi.Focus()

            ' The five quantity columns of the line grid get the quantity digit setting.
            Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR, HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
            Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR2, HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
            Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR3, HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
            Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR4, HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)
            Obredex.Editors.HaneBoy.Column(colSTKHARMIKTAR5, HaneBoy.Miktar, Obredex.Editors.HaneBoy.ButtonType.None)

            ' Runs after the layout restore calls, so the price-column visibility it sets comes
            ' after those calls.
            YetkiKontrol()

        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

    ''' <summary>
    ''' Reads the price permission without a warning, then walks both views twice: first setting
    ''' Visible and customization availability of every column whose Tag contains "FIYAT" to match
    ''' the permission, then giving those same columns the price digit format whatever the
    ''' permission. Columns without a Tag are left untouched, and Contains is case-sensitive.
    ''' </summary>
    Public Sub YetkiKontrol()
        Try
            Dim YetkiVar As Boolean = False
            YetkiVar = Yetki.Stok(Obredex.Yetki.Stok.YongelerListelesnleSayfasifiyat, UyariMesaji:=False)

            For Each item As DevExpress.XtraGrid.Columns.GridColumn In GridViewFisListesi.Columns
                If Not item.Tag Is Nothing AndAlso item.Tag.ToString.Contains("FIYAT") Then
                    item.Visible = YetkiVar
                    item.OptionsColumn.ShowInCustomizationForm = YetkiVar
                End If
            Next

            For Each item As DevExpress.XtraGrid.Columns.GridColumn In GridViewUrunFisKalemListesi.Columns
                If Not item.Tag Is Nothing AndAlso item.Tag.ToString.Contains("FIYAT") Then
                    item.Visible = YetkiVar
                    item.OptionsColumn.ShowInCustomizationForm = YetkiVar
                End If
            Next

            ' Formatting is applied even when the columns were just hidden, so they show the right
            ' precision if the permission changes later.
            For Each item1 As DevExpress.XtraGrid.Columns.GridColumn In GridViewFisListesi.Columns
                If Not item1.Tag Is Nothing AndAlso item1.Tag.ToString.Contains("FIYAT") Then
                    Obredex.Editors.HaneBoy.Column(item1, HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
                End If
            Next

            For Each item1 As DevExpress.XtraGrid.Columns.GridColumn In GridViewUrunFisKalemListesi.Columns
                If Not item1.Tag Is Nothing AndAlso item1.Tag.ToString.Contains("FIYAT") Then
                    Obredex.Editors.HaneBoy.Column(item1, HaneBoy.Fiyat, Obredex.Editors.HaneBoy.ButtonType.None)
                End If
            Next

        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

    ''' <summary>
    ''' Reads the stock module's user-defined field titles and copies Saha1 to Saha3 into the
    ''' captions of the three special-code columns and then the three description columns.
    ''' </summary>
    Sub BaslikGetir()
        Try
            Dim tls As New Obredex.Data.Eta.Titles(Command, Obredex.Enums.Moduller.Stok)
            Dim rslt As Obredex.Data.Eta.Titles.IResult

            rslt = tls.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.FisOzKod)
            colSTKFISOZKOD1.Caption = rslt.Saha1
            colSTKFISOZKOD2.Caption = rslt.Saha2
            colSTKFISOZKOD3.Caption = rslt.Saha3

            rslt = tls.Islem(ObredexCommon.Obredex.Data.Eta.Titles.Type.FisAciklama)
            colSTKFISACIKLAMA1.Caption = rslt.Saha1
            colSTKFISACIKLAMA2.Caption = rslt.Saha2
            colSTKFISACIKLAMA3.Caption = rslt.Saha3

        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

    ''' <summary>
    ''' Binds the user lookup to DtKullanicilar, storing KULKOD and showing KULADI.
    ''' </summary>
    Sub KullaniciGetir()
        Try
            secKullanici.DataSource = DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"

        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

#Region "Diğer Fonksiyonlar"
    ''' <summary>
    ''' Uses the same price permission as YetkiKontrol but on an explicit list of total, discount,
    ''' VAT, currency and price columns across both grids. With the permission, these become visible
    ''' and customizable; without it, all are hidden and removed from the customization form so
    ''' users cannot add them back.
    ''' </summary>
    Sub GizleGoster()
        Try
            If Yetki.Stok(Obredex.Yetki.Stok.YongelerListelesnleSayfasifiyat, UyariMesaji:=False) Then
                colSTKFISTOPBTUT.Visible = True : colSTKFISTOPBTUT.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISTOPISK.Visible = True : colSTKFISTOPISK.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISTOPNTUT.Visible = True : colSTKFISTOPNTUT.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISTOPKDV.Visible = True : colSTKFISTOPKDV.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISTOPKTUT.Visible = True : colSTKFISTOPKTUT.OptionsColumn.ShowInCustomizationForm = True

                colSTKFISOTVFLAG.Visible = True : colSTKFISOTVFLAG.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISTOPOTV.Visible = True : colSTKFISTOPOTV.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISTOPOTUT.Visible = True : colSTKFISTOPOTUT.OptionsColumn.ShowInCustomizationForm = True

                colSTKFISDOVKUR.Visible = True : colSTKFISDOVKUR.OptionsColumn.ShowInCustomizationForm = True
                colSTKFISDOVTOP.Visible = True : colSTKFISDOVTOP.OptionsColumn.ShowInCustomizationForm = True

                colSTKHARFIYAT.Visible = True : colSTKHARFIYAT.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARTUTAR.Visible = True : colSTKHARTUTAR.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARDOVTUTAR.Visible = True : colSTKHARDOVTUTAR.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARKDVYUZ.Visible = True : colSTKHARKDVYUZ.OptionsColumn.ShowInCustomizationForm = True


                colSTKHARISKYUZ1.Visible = True : colSTKHARISKYUZ1.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARISKYUZ2.Visible = True : colSTKHARISKYUZ2.OptionsColumn.ShowInCustomizationForm = True
                ' Discount rates 3 to 5 stay hidden even with the permission but remain in the
                ' customization form, so a user can add them manually.
                colSTKHARISKYUZ3.Visible = False : colSTKHARISKYUZ3.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARISKYUZ4.Visible = False : colSTKHARISKYUZ4.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARISKYUZ5.Visible = False : colSTKHARISKYUZ5.OptionsColumn.ShowInCustomizationForm = True

                colSTKHARKDVMATRAH.Visible = True : colSTKHARKDVMATRAH.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARKDVTUTAR.Visible = True : colSTKHARKDVTUTAR.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARTOPLAMTUT.Visible = True : colSTKHARTOPLAMTUT.OptionsColumn.ShowInCustomizationForm = True

                colSTKHARFIYTIP.Visible = True : colSTKHARFIYTIP.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARNETTUTAR.Visible = True : colSTKHARNETTUTAR.OptionsColumn.ShowInCustomizationForm = True
                colSTKHARNETFIYAT.Visible = True : colSTKHARNETFIYAT.OptionsColumn.ShowInCustomizationForm = True
            Else
                colSTKFISTOPBTUT.Visible = False : colSTKFISTOPBTUT.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISTOPISK.Visible = False : colSTKFISTOPISK.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISTOPNTUT.Visible = False : colSTKFISTOPNTUT.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISTOPKDV.Visible = False : colSTKFISTOPKDV.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISTOPKTUT.Visible = False : colSTKFISTOPKTUT.OptionsColumn.ShowInCustomizationForm = False

                colSTKFISOTVFLAG.Visible = False : colSTKFISOTVFLAG.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISTOPOTV.Visible = False : colSTKFISTOPOTV.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISTOPOTUT.Visible = False : colSTKFISTOPOTUT.OptionsColumn.ShowInCustomizationForm = False

                colSTKFISDOVKUR.Visible = False : colSTKFISDOVKUR.OptionsColumn.ShowInCustomizationForm = False
                colSTKFISDOVTOP.Visible = False : colSTKFISDOVTOP.OptionsColumn.ShowInCustomizationForm = False

                colSTKHARFIYAT.Visible = False : colSTKHARFIYAT.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARTUTAR.Visible = False : colSTKHARTUTAR.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARDOVTUTAR.Visible = False : colSTKHARDOVTUTAR.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARKDVYUZ.Visible = False : colSTKHARKDVYUZ.OptionsColumn.ShowInCustomizationForm = False

                colSTKHARISKYUZ1.Visible = False : colSTKHARISKYUZ1.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARISKYUZ2.Visible = False : colSTKHARISKYUZ2.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARISKYUZ3.Visible = False : colSTKHARISKYUZ3.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARISKYUZ4.Visible = False : colSTKHARISKYUZ4.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARISKYUZ5.Visible = False : colSTKHARISKYUZ5.OptionsColumn.ShowInCustomizationForm = False

                colSTKHARKDVMATRAH.Visible = False : colSTKHARKDVMATRAH.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARKDVTUTAR.Visible = False : colSTKHARKDVTUTAR.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARTOPLAMTUT.Visible = False : colSTKHARTOPLAMTUT.OptionsColumn.ShowInCustomizationForm = False

                colSTKHARFIYTIP.Visible = False : colSTKHARFIYTIP.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARNETTUTAR.Visible = False : colSTKHARNETTUTAR.OptionsColumn.ShowInCustomizationForm = False
                colSTKHARNETFIYAT.Visible = False : colSTKHARNETFIYAT.OptionsColumn.ShowInCustomizationForm = False
            End If
        Catch ex As Exception : Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Requires the listing permission with a warning shown; without it the method returns before
    ''' any query, and the grid keeps whatever it held before.
    ''' </summary>
    Sub liste()
        Try
            If Yetki.Stok(ObredexCommon.Obredex.Yetki.Stok.YongelerListelesnleSayfasi, UyariMesaji:=True) Then
            Else : Exit Sub
            End If

            GizleGoster()

            ' The returned text is appended directly after WHERE 1=1, so it must be empty or start
            ' with AND to keep the query valid.
            Dim _ModulKontrol As String = Kisit.ModulKontrol(ObredexCommon.Obredex.Enums.Moduller.Stok, 2).ToString

            ' Closes a connection still open from an earlier run that failed before reaching the
            ' close at the end, so Open does not throw.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()
            Baglan.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Baglan
            ' Log columns come from a left join on SIRKETLOG with fixed record type 3, subject 2
            ' and module 1, and ISNULL turns missing log rows into ''. Subqueries add the slip
            ' type code and the customer title. Each flag left at its default compares the column
            ' to itself, for example GcFlag 0 gives STKFISGCFLAG=STKFISGCFLAG, which matches every
            ' non-null row, while GcFlag 2 gives STKFISGCFLAG=2. Results are newest date first,
            ' then highest reference number.
            cmd.CommandText = "Select 
            ISNULL(T2.SIRLOGILKKULKOD,'') AS EKLEYEN,
            ISNULL(T2.SIRLOGILKTAR,'') AS EKLEMETARIHI,
            ISNULL(T2.SIRLOGSONKULKOD,'') AS GUNCELLEYEN,
            ISNULL(T2.SIRLOGSONTAR,'') AS GUNCELLEMETARIHI,
            STKFISTAR, STKFISREFNO, STKFISTIPI, STKFISGCFLAG, STKFISKAYONC, CAST(STKFISDEPO AS BIT) STKFISDEPOBIT, cast(STKFISOZELFIS as bit) STKFISOZELFISBIT,cast(STKFISIADE as bit) STKFISIADEBIT,
            STKFISKAYNAK, STKFISCARKOD, STKFISREFNO2, STKFISANADEPO, STKFISKARDEPO,
            STKFISOZKOD1, STKFISOZKOD2, STKFISOZKOD3, STKFISACIKLAMA1,
            STKFISACIKLAMA2, STKFISACIKLAMA3, STKFISEVRAKNO1, STKFISEVRAKNO2, STKFISEVRAKNO3, STKFISDOVTAR,
            STKFISPARTIKOD, STKFISMASMER, STKFISTOPBTUT, STKFISTOPISK, STKFISTOPNTUT,STKFISTOPKDV,STKFISTOPKTUT,
            STKFISSEVNO, STKFISISYKOD, cast(STKFISOTVFLAG as bit) as STKFISOTVFLAG, STKFISTOPOTV, STKFISTOPOTUT,
            STKFISDOVKOD, STKFISDOVTUR, STKFISDOVKUR, STKFISDOVTOP, STKFISTRNTAR, STKFISTRNREFNO,
            STKFISTRNTIPI, STKFISDISTIP, STKFISDISKOD, STKFISMUHREFNO,(SELECT TOP 1 STKFTKOD FROM " & SirketName & "..STKFISTIP WITH(NOLOCK)
            WHERE STKFTNO=STKFISTIPI) AS STKFTKOD,
            ISNULL((SELECT TOP 1 CARUNVAN FROM " & SirketName & "..CARKART WITH(NOLOCK) WHERE CARKOD=STKFISCARKOD),'') AS STKFISCARUNVAN 
            From " & SirketName & "..STKFIS WITH(NOLOCK) 
            LEFT JOIN " & SirketName & "..SIRKETLOG T2 WITH(NOLOCK) ON(SIRLOGKYTTIPI='" & 3 & "' AND SIRLOGKONU='" & 2 & "' AND STKFIS.STKFISREFNO=T2.SIRLOGKYTREFNO AND T2.SIRLOGMODUL='" & 1 & "')
            WHERE 1=1 " & _ModulKontrol & " AND STKFISGCFLAG=" & If(GcFlag = 0, "STKFISGCFLAG", GcFlag) & "
            AND STKFISOZELFIS=" & If(OzelFis = -1, "STKFISOZELFIS", OzelFis) & " 
            AND STKFISDEPO=" & If(DepoFlag = -1, "STKFISDEPO", DepoFlag) & " 
            ORDER BY STKFISTAR DESC,STKFISREFNO DESC"
            ' The adapter fills a new DataTable over the already open connection.
            Dim adt As New SqlClient.SqlDataAdapter(cmd)
            Dim ds As New DataTable
            adt.Fill(ds)
            ' Each run replaces the grid's data source with a fresh table instead of merging rows.
            GridControl1.DataSource = ds
            ' Closes the connection on the success path; on an exception the close is skipped and
            ' handled by the check at the next run.
            If Baglan.State = ConnectionState.Open Then Baglan.Close()

        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

    ''' <summary>
    ''' Rerunning liste also rechecks the listing permission and reapplies GizleGoster before the
    ''' new query.
    ''' </summary>
    Private Sub Btnyenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnyenile.ItemClick
        Try
            liste()
        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

#End Region

    ''' <summary>
    ''' Closes the form from the bar button.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            Me.Close()
        Catch ex As Exception : Msg.Hata(ex) : End Try
    End Sub

End Class
