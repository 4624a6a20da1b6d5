' Lists stock slip line items (STKHAR rows joined to their STKFIS headers) in a grid, optionally
' narrowed to one slip reference number and one depot flag, and lets the user open, export, print
' or pick a line. The constructors only store RefNo, DepoFlag and FormDialog; the Load handler
' then restores the grid layout, binds the lookup columns, runs List to query the data, and
' afterwards applies price permissions and column captions. In dialog mode, choosing a row copies
' it into Result and closes with OK; otherwise the owning slip opens in its editor. The
' integrated-slip button is enabled or disabled from the focused row's source and the module
' switches in Islemler.Config(0).
Imports ObredexCommon
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports System.Drawing.Text
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup

Public Class FrmListStkHar
    Inherits XtraForm
    ''' <summary>
    ''' Filled only when FormDialog is True; each double-click or edit click on a valid row appends
    ''' one item, which the caller reads after the dialog returns OK.
    ''' </summary>
    Public Result As New List(Of STKHAR)
    ''' <summary>
    ''' RefNo 0 and DepoFlag -1 mean "no filter"; any other value adds a condition to the WHERE
    ''' clause built in List.
    ''' </summary>
    Dim RefNo As Integer = 0, DepoFlag As Integer = -1
    ''' <summary>
    ''' Chooses between returning the picked row to the caller and opening the slip editor.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' Yetki and Kisit are built from the current user's permission and restriction codes and are
    ''' used for price visibility, printing and the list restriction.
    ''' </summary>
    Dim con As New Convert, Msg As New Obredex.Editors.Messages, Yetki As New Obredex.Yetki.Controls(KulInfo.KULYETKIKOD, Command), Kisit As New Obredex.Kisit.Controls(KulInfo.KULKISITKOD, Command)
    Public Sub New(_FormDialog As Boolean)
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra eklenecek herhangi bir başlatma kodu
        FormDialog = _FormDialog
        RefNo = 0
        DepoFlag = -1
    End Sub
    Public Sub New(_Refno As Integer, _FormDialog As Boolean)
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra eklenecek herhangi bir başlatma kodu
        RefNo = _Refno
        DepoFlag = -1
        FormDialog = _FormDialog
    End Sub
    ''' <summary>
    ''' Example: New(0, 1, True) lists lines from every slip whose STKFISDEPO is 1, and the title
    ''' becomes the depot transfer caption.
    ''' </summary>
    Public Sub New(_Refno As Integer, _DepoFlag As Integer, _FormDialog As Boolean)
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra eklenecek herhangi bir başlatma kodu
        RefNo = _Refno
        DepoFlag = _DepoFlag
        FormDialog = _FormDialog
    End Sub
    Private Sub FrmListStkHar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = If(DepoFlag = 1, "Depo Transfer Fiş Kalem Listesi", "Stok Fiş Kalem Listesi")
            ' Layout restore has its own Try so a failure here is reported but the lookups, query
            ' and formatting below still run.
            Try
                Dim Xsave As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
                Xsave.EventObject(Me.GridViewUrunFisKalemListesi, MyBase.Name)
            Catch ex As Exception
                Msg.Hata(ex)
            End Try
            ' Both enums are turned into ID/NAME tables so the grid shows names for the stored
            ' numeric flag and source codes.
            Me.secGCFlag.DataSource = con.EnumToDatatable(GetType(Obredex.Enums.Eta.Gcflag))
            Me.secGCFlag.ValueMember = "ID"
            Me.secGCFlag.DisplayMember = "NAME"
            Me.secKaynak.DataSource = con.EnumToDatatable(GetType(Obredex.Enums.Eta.Kaynak))
            Me.secKaynak.ValueMember = "ID"
            Me.secKaynak.DisplayMember = "NAME"
            Dim GRD As New Obredex.Views.Grid(Me.GridViewUrunFisKalemListesi, Me.BarManager1) : GRD.ListeAyar(50, True)
            ' Data is loaded before permissions and captions are applied, and YetkiKontrol runs
            ' after the quantity formatting so price columns get their own digit setting.
            List()
            Me.GridViewUrunFisKalemListesi.Focus()
            ' All five quantity columns use the same decimal length from Islemler.HaneBoy.Miktar.
            Obredex.Editors.HaneBoy.Column(Me.colSTKHARMIKTAR, Islemler.HaneBoy.Miktar)
            Obredex.Editors.HaneBoy.Column(Me.colSTKHARMIKTAR2, Islemler.HaneBoy.Miktar)
            Obredex.Editors.HaneBoy.Column(Me.colSTKHARMIKTAR3, Islemler.HaneBoy.Miktar)
            Obredex.Editors.HaneBoy.Column(Me.colSTKHARMIKTAR4, Islemler.HaneBoy.Miktar)
            Obredex.Editors.HaneBoy.Column(Me.colSTKHARMIKTAR5, Islemler.HaneBoy.Miktar)
            YetkiKontrol()
            BaslikGetir()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub YetkiKontrol()
        Try
            Dim Gor As Boolean = False
            Gor = Yetki.Stok(Obredex.Yetki.Stok.StokFiyat, False)
            ' A column counts as a price column when its Tag contains "FIYAT"; without the
            ' StokFiyat permission it is hidden and also removed from the customization form, so
            ' the user cannot bring it back.
            For Each C As DevExpress.XtraGrid.Columns.GridColumn In Me.GridViewUrunFisKalemListesi.Columns
                If C.Tag IsNot Nothing AndAlso C.Tag.ToString.Contains("FIYAT") Then C.Visible = Gor : C.OptionsColumn.ShowInCustomizationForm = Gor
            Next
            ' Price columns are formatted whether or not they are visible, so they show correctly
            ' if permission is granted.
            For Each C As DevExpress.XtraGrid.Columns.GridColumn In Me.GridViewUrunFisKalemListesi.Columns
                If C.Tag IsNot Nothing AndAlso C.Tag.ToString.Contains("FIYAT") Then Obredex.Editors.HaneBoy.Column(C, Islemler.HaneBoy.Fiyat)
            Next
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub BaslikGetir()
        Try
            ' Captions for the three special code columns come from the Oz titles and those for
            ' the three description columns from the Ac titles of the stock module.
            Dim _baslik As New Data.Eta.Titles(Islemler.Command, Obredex.Enums.Moduller.stk)
            Dim _result As Data.Eta.Titles.IResult = _baslik.Islem(Data.Eta.Titles.Type.Oz)
            colSTKFISOZKOD1.Caption = _result.Saha1
            colSTKFISOZKOD2.Caption = _result.Saha2
            colSTKFISOZKOD3.Caption = _result.Saha3
            _result = _baslik.Islem(Data.Eta.Titles.Type.Ac)
            colSTKFISACIKLAMA1.Caption = _result.Saha1
            colSTKFISACIKLAMA2.Caption = _result.Saha2
            colSTKFISACIKLAMA3.Caption = _result.Saha3
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Sub List()
        Try
            ' The restriction text is appended directly after "where 1=1", as are the two filters
            ' below, so each one must begin with " and" or be empty.
            Dim ModulKisiti As String = Kisit.ModulKontrol(Obredex.Enums.Moduller.stk, Obredex.Kisit.IslemTuru.Listeleme).ToString
            ' Example: RefNo 125 gives " and STKHARREFNO='125'"; RefNo 0 adds nothing.
            Dim refnokod As String = If(RefNo = 0, "", " and STKHARREFNO='" & RefNo & "'")
            Dim depotur As String = If(DepoFlag = -1, "", " and T2.STKFISDEPO=" & DepoFlag)
            ' TOP 1 keeps each subquery to a single value per line; the LEFT JOIN keeps lines that
            ' have no matching header, leaving the T2 columns empty for them.
            Islemler.Command.CommandText = "select *,
(Select  TOP 1 STKFTKOD FROM STKFISTIP WHERE STKFTNO=T1.STKHARTIPI) AS STKHARTIPI2,
(SELECT top 1 CARUNVAN FROM CARKART WHERE CARKOD=T1.STKHARCARKOD) AS STKHARCARUNVAN,
cast (T1.STKHARIADE as bit) as STKHARIADEBIT,
cast (T2.STKFISOZELFIS as bit) as STKFISOZELFISBIT,
cast (T2.STKFISDEPO as bit) as STKFISDEPOBIT 
from " & Islemler.SirketName & "..STKHAR T1 WITH(NOLOCK) 
LEFT JOIN " & Islemler.SirketName & "..STKFIS T2 ON(T1.STKHARREFNO=T2.STKFISREFNO)
where 1=1 " & ModulKisiti & refnokod & depotur
            ' Runs the command built above and fills GridControl2 with its rows.
            Obredex.Data.DataFill.View(Command, Me.GridControl2)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GroupControl2_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl2.CustomButtonClick
        Try
            ' The export title follows the form title, so depot transfer lists are exported under
            ' that name.
            Dim _Export As New ObredexForms.FrmExport(Me.GridViewUrunFisKalemListesi, Me.Text)
            _Export.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Also handles the edit button; a negative row handle means no data row is focused, for
    ''' example a group row, so nothing happens.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl2.DoubleClick, btnDuzenle.ItemClick
        Try
            If Me.GridViewUrunFisKalemListesi.FocusedRowHandle >= 0 Then
                Dim _Row As DataRow = Me.GridViewUrunFisKalemListesi.GetDataRow(Me.GridViewUrunFisKalemListesi.FocusedRowHandle)
                If FormDialog = True Then
                    ' Only these eleven fields are copied into the model; other columns of the row
                    ' are not passed back.
                    Result.Add(New Obredex.Data.Eta.Models.ModelStokGrup.STKHAR With {
                               .STKHARREFNO = _Row("STKHARREFNO"),
                               .STKHARTIPI = _Row("STKHARTIPI"),
                               .STKHARGCFLAG = _Row("STKHARGCFLAG"),
                               .STKHARKAYONC = _Row("STKHARKAYONC"),
                               .STKHARDEPO = _Row("STKHARDEPO"),
                               .STKHAROZELFIS = _Row("STKHAROZELFIS"),
                               .STKHARIADE = _Row("STKHARIADE"),
                               .STKHARKAYNAK = _Row("STKHARKAYNAK"),
                               .STKHARCARKOD = _Row("STKHARCARKOD"),
                               .STKHARSTKKOD = _Row("STKHARSTKKOD"),
                               .STKHARSTKCINS = _Row("STKHARSTKCINS")
                            })
                    ' Setting DialogResult closes the modal form and hands OK to the caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    Dim _Form As New FrmStkFis
                    ' The slip is opened by the line's reference number, so any line of a slip
                    ' opens the same slip.
                    _Form.EskiStkFis(_Row("STKHARREFNO").ToString)
                    _Form.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' Unlike the group button above, this export always uses the stock slip list title.
            Dim _Export As New ObredexForms.FrmExport(Me.GridViewUrunFisKalemListesi, "Stok Fiş Kalem Listesi")
            _Export.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnYenile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            List()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnEntegreFisDuzenle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEntegreFisDuzenle.ItemClick
        Try
            If Me.GridViewUrunFisKalemListesi.FocusedRowHandle >= 0 Then
                ' The line's STKHARKAYNAK picks which module form opens; invoice and waybill forms
                ' receive the reference number with the stock module as the caller.
                Dim _Kaynak As Integer = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKHARKAYNAK").ToString
                Dim _RefNo As Integer = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKHARREFNO").ToString.Trim
                If _Kaynak = Obredex.Enums.Eta.Kaynak.Satis Then

                ElseIf _Kaynak = Obredex.Enums.Eta.Kaynak.Irsaliye Then
                    Dim _Form As New ObredexIrsaliyeForms.FrmIrsaliye
                    _Form.Eski_Entegre(_RefNo, Enums.Moduller.stk)
                    _Form.Show()
                ElseIf _Kaynak = Obredex.Enums.Eta.Kaynak.Fatura Then
                    Dim _Form As New ObredexFaturaForms.FrmFatura
                    _Form.Eski_Entegre(_RefNo, Enums.Moduller.stk)
                    _Form.Show()
                End If

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeniUrunFisi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeniUrunFisi.ItemClick
        Try
            ' The focused row's depot bit chooses the slip type list: 0 uses the default list, any
            ' other value uses FrmStkFisTipList(0, 0, 1).
            Dim _Depo As Integer = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKFISDEPOBIT")
            If _Depo = 0 Then
                Dim F As New FrmStkFisTipList
                If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim F2 As New FrmStkFis
                    ' The first chosen slip type's number starts a new blank slip in a non-modal
                    ' editor.
                    F2.YeniStkFis(F.Result(0).FisTipNo)
                    F2.Show()
                End If
            Else
                Dim F As New FrmStkFisTipList(0, 0, 1)
                If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim F2 As New FrmStkFis
                    F2.YeniStkFis(F.Result(0).FisTipNo)
                    F2.Show()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnYeniUrunKarti_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYeniUrunKarti.ItemClick
        Try
            Dim _Form As New FrmStkKart2
            ' Yeni prepares an empty card before the modal form is shown.
            _Form.Yeni()
            _Form.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridViewUrunFisKalemListesi_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridViewUrunFisKalemListesi.SelectionChanged
        Try
            If Me.GridViewUrunFisKalemListesi.FocusedRowHandle >= 0 Then
                ' Enabling here reads the header source STKFISKAYNAK, while the click handler
                ' reads STKHARKAYNAK from the line.
                Dim _Kaynak As Integer = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKFISKAYNAK").ToString
                ' The button starts disabled and is enabled only for invoice, waybill or
                ' production sources whose module is switched on in Config(0); manual and any
                ' other sources leave it disabled.
                Me.btnEntegreFisDuzenle.Enabled = False
                If _Kaynak = Obredex.Enums.Eta.Kaynak.Elle Then
                    Me.btnEntegreFisDuzenle.Enabled = False
                ElseIf _Kaynak = Obredex.Enums.Eta.Kaynak.Fatura Then
                    If Islemler.Config(0).MdlFatura = True Then
                        Me.btnEntegreFisDuzenle.Enabled = True
                    Else
                        Me.btnEntegreFisDuzenle.Enabled = False
                    End If
                ElseIf _Kaynak = Obredex.Enums.Eta.Kaynak.Irsaliye Then
                    If Islemler.Config(0).MdlIrsaliye = True Then
                        Me.btnEntegreFisDuzenle.Enabled = True
                    Else
                        Me.btnEntegreFisDuzenle.Enabled = False
                    End If
                ElseIf _Kaynak = Obredex.Enums.Eta.Kaynak.Uretim Then
                    If Islemler.Config(0).MdlUretim = True Then
                        Me.btnEntegreFisDuzenle.Enabled = True
                    Else
                        Me.btnEntegreFisDuzenle.Enabled = False
                    End If
                End If
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYazdir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYazdir.ItemClick
        Try
            ' Without the FisYazdirma permission the print dialog is not opened.
            If Yetki.Stok(Obredex.Yetki.Stok.FisYazdirma, True) = False Then Exit Sub
            Dim _RefNo As String = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKHARREFNO").ToString.Trim
            Dim _STKKOD As String = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKHARSTKKOD").ToString.Trim
            Dim _Sirano As String = Me.GridViewUrunFisKalemListesi.GetFocusedRowCellValue("STKHARSIRANO").ToString.Trim
            ' Reference number, stock code and sequence number identify the single line to print
            ' with the stock line list designs.
            Dim _FISTOP As New ObredexForms.FrmListDizaynTip(Enums.Design.Moduller.stk_list_fis_kalem, _RefNo, _STKKOD, _Sirano)
            _FISTOP.ShowDialog()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
