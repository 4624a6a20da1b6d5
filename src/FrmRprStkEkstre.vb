' A stock report form that shows one detail grid and a pivot grid whose fields copy the grid's
' columns and follow its data source. The constructor fills the module, user and slip-type lookups
' and sets the special-code captions. Stock codes in the two range boxes are resolved against the
' company's STKKART table in three ways: by pressing Enter, through a picker dialog, or by calling
' TekStokGetir. Ctrl with the numpad plus key copies the first set of filters to the second. Every
' query method closes the shared connection Baglan if it is open and then reopens it.
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Titles
Imports ObredexCariForms
Imports System.Data.SqlClient
Imports ObredexForms
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Enums.Titles

Partial Public Class FrmRprStkEkstre
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtStkKod As DevExpress.XtraEditors.ButtonEdit

    ''' <summary>
    ''' Shared by every query method here. Closing it before Open means a connection left open by an
    ''' earlier call is reset instead of making Open throw.
    ''' </summary>
    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim con As New Obredex.Convert
    Public Kisit As New Obredex.Kisit.Controls(Islemler.KulInfo.KULKISITKOD, Islemler.Command)
    ''' <summary>
    ''' Only TekStokGetir sets this, back to False, once its query completes without an exception,
    ''' whether or not a row was found.
    ''' </summary>
    Public Bekle As Boolean = False

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Pivot.Fields.Clear()

        ' Each pivot field gets the same FieldName as its grid column, so the pivot can bind to
        ' whatever source the grid receives. A grid column added later appears in the pivot
        ' automatically.
        For Each sutun As DevExpress.XtraGrid.Columns.GridColumn In GridViewDetay.Columns

            Dim NewField As New DevExpress.XtraPivotGrid.PivotGridField
            NewField.AreaIndex = sutun.VisibleIndex
            NewField.Name = sutun.Name
            NewField.Caption = sutun.Caption
            NewField.FieldName = sutun.FieldName

            Pivot.Fields.Add(NewField)
        Next

        Dim layout As New Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
        Dim grid As New Obredex.Views.Grid(GridViewDetay)
        layout.EventObject(GridViewDetay, Name)

        grid.ListeAyar(50, True)

        ' EnumToDatatable produces ID and NAME columns from the Moduller enum, which is why those
        ' exact names are used as value and display members.
        secKaynakModul.DataSource = con.EnumToDatatable(GetType(Enums.Moduller))
        secKaynakModul.ValueMember = "ID"
        secKaynakModul.DisplayMember = "NAME"
        IslemTipGetir()

        KullaniciGetir()
        BaslikGetir()
    End Sub

    ''' <summary>
    ''' Makes three lookups on one Titles object. The stock card special codes use all five Saha
    ''' values, on both label rows and on the grid columns. The slip descriptions and slip special
    ''' codes use only Saha1 to Saha3.
    ''' </summary>
    Public Sub BaslikGetir()
        Dim Baslik As New Titles(Islemler.Command, Enums.Moduller.Stok)
        Dim Result As Titles.IResult
        Result = Baslik.Islem(Titles.Type.OzelKod)

        'STOK KARTI ÖZEL KODLARI
        lblOzkod1.Text = Result.Saha1
        lblOzkod2.Text = Result.Saha2
        lblOzkod3.Text = Result.Saha3
        lblOzkod4.Text = Result.Saha4
        lblOzkod5.Text = Result.Saha5
        lblOzkod21.Text = Result.Saha1
        lblOzkod22.Text = Result.Saha2
        lblOzkod23.Text = Result.Saha3
        lblOzkod24.Text = Result.Saha4
        lblOzkod25.Text = Result.Saha5

        colSTKOZKOD1.Caption = Result.Saha1
        colSTKOZKOD2.Caption = Result.Saha2
        colSTKOZKOD3.Caption = Result.Saha3
        colSTKOZKOD4.Caption = Result.Saha4
        colSTKOZKOD5.Caption = Result.Saha5


        'STOK FİŞİ ACİKLAMA
        Result = Baslik.Islem(Titles.Type.Aciklama)

        colSTKFISACIKLAMA1.Caption = Result.Saha1
        colSTKFISACIKLAMA2.Caption = Result.Saha2
        colSTKFISACIKLAMA3.Caption = Result.Saha3

        'STOK FİŞİ ÖZEL KODLARI
        Result = Baslik.Islem(Titles.Type.FisOzelKod)

        colSTKFISOZKOD1.Caption = Result.Saha1
        colSTKFISOZKOD2.Caption = Result.Saha2
        colSTKFISOZKOD3.Caption = Result.Saha3
    End Sub

    Public Sub KullaniciGetir()
        Try

            secKullanici.DataSource = Islemler.DtKullanicilar
            secKullanici.ValueMember = "KULKOD"
            secKullanici.DisplayMember = "KULADI"

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtStkKod_KeyDown(sender As Object, e As KeyEventArgs) Handles txtStkKod.KeyDown, txtStkKod2.KeyDown
        Try
            ' Ctrl plus the numpad Add key copies the first range's stock code, name and five
            ' special codes into the second range, which narrows the report to one item or code
            ' set.
            If e.KeyCode = Keys.Add And e.Control = True Then

                txtStkKod2.Text = txtStkKod.Text
                txtStkCins2.Text = txtStkCins.Text

                txtOzelKod21.Text = txtOzelKod11.Text
                txtOzelKod22.Text = txtOzelKod12.Text
                txtOzelKod23.Text = txtOzelKod13.Text
                txtOzelKod24.Text = txtOzelKod14.Text
                txtOzelKod25.Text = txtOzelKod15.Text

            End If
            ' Enter looks up the code typed in the field that raised the event by exact match. On a
            ' match, that field is rewritten with the stored code and name. With no match, both
            ' fields are left as typed.
            If e.KeyCode = Keys.Enter Then
                Try
                    If Baglan.State = ConnectionState.Open Then
                        Baglan.Close()
                    End If
                    Baglan.Open()
                    Dim StokKomutu As New SqlCommand
                    StokKomutu.Connection = Baglan
                    StokKomutu.CommandText = "SELECT STKKOD,STKCINSI FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
                    ' Both boxes share this handler, so sender decides which code box is read and
                    ' which code/name pair is rewritten.
                    Dim kodKutusu = If(sender Is txtStkKod2, txtStkKod2, txtStkKod)
                    Dim cinsKutusu = If(sender Is txtStkKod2, txtStkCins2, txtStkCins)
                    StokKomutu.Parameters.AddWithValue("@STKKOD", kodKutusu.Text)
                    Dim StokOkuyucu As SqlDataReader

                    StokOkuyucu = StokKomutu.ExecuteReader
                    If StokOkuyucu.Read Then
                        kodKutusu.Text = StokOkuyucu("STKKOD")
                        cinsKutusu.Text = StokOkuyucu("STKCINSI")
                        StokOkuyucu.Close()
                    Else
                        StokOkuyucu.Close()
                    End If
                Catch ex As Exception
                    Msg.Hata(ex)
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes one matching stock into both ends of the range. A Nothing code is sent as DBNull, and
    ''' under default SQL null handling the = comparison then matches no row, so the boxes keep
    ''' their current text.
    ''' </summary>
    Public Sub TekStokGetir(StokKodu As String)
        Try
            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim StokKomutu As New SqlCommand
            StokKomutu.Connection = Baglan
            StokKomutu.CommandText = "SELECT TOP 1 STKKOD,STKCINSI FROM " & Islemler.SirketName & "..STKKART WITH(NOLOCK) WHERE STKKOD=@STKKOD"
            StokKomutu.Parameters.AddWithValue("@STKKOD", If(StokKodu, CObj(DBNull.Value)))
            Dim StokOkuyucu As SqlDataReader

            StokOkuyucu = StokKomutu.ExecuteReader
            If StokOkuyucu.Read Then
                txtStkKod.Text = StokOkuyucu("STKKOD")
                txtStkCins.Text = StokOkuyucu("STKCINSI")
                txtStkKod2.Text = StokOkuyucu("STKKOD")
                txtStkCins2.Text = StokOkuyucu("STKCINSI")
                StokOkuyucu.Close()
            Else
                StokOkuyucu.Close()
            End If
            ' Reached even when no row matched. An exception skips it, so Bekle keeps its previous
            ' value.
            Bekle = False
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub GridControl1_DataSourceChanged(sender As Object, e As EventArgs) Handles GridControl1.DataSourceChanged

        Try
            ' Exceptions are swallowed, so a source the pivot cannot take leaves its previous data
            ' in place.
            Pivot.DataSource = GridControl1.DataSource
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Loads the approved slip types (STKFTONAY=1) for the stock module, ordered by slip number.
    ''' The display text joins the number and the code, so number 3 with code ABC shows as 3-ABC.
    ''' </summary>
    Public Sub IslemTipGetir()

        Try

            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
            Baglan.Open()
            Dim CMD As New SqlCommand
            CMD.Connection = Baglan
            CMD.CommandText = ""

            ' The adapter holds a reference to CMD, so setting the real CommandText afterwards
            ' still affects the Fill below.
            Dim sdaFAD3 As New SqlDataAdapter(CMD)

            CMD.CommandText = "select STKFTKOD,CAST(STKFTNO AS varchar) + '-'+ STKFTKOD AS STKFTKOD2,
STKFTNO from " & Islemler.SirketName & "..STKFISTIP WHERE 1=1 AND STKFTMODUL='" & Enums.Moduller.Stok & "' AND STKFTONAY=1 ORDER BY STKFTNO ASC"

            Dim sdtFAD3 As New DataTable
            sdaFAD3.Fill(sdtFAD3)

            ' Appends to the checked list without clearing it, with every type checked and the
            ' slip number as the item value. A second call would add each type again.
            For i = 0 To sdtFAD3.Rows.Count - 1
                CheckedListBoxFisTipleri.Items.Add(sdtFAD3(i)("STKFTNO"), sdtFAD3(i)("STKFTKOD2"), CheckState.Checked, True)
            Next

            ' The same table that fills the checked list also feeds secFisTipi, so both show
            ' identical number and text pairs.
            secFisTipi.DataSource = sdtFAD3
            secFisTipi.ValueMember = "STKFTNO"
            secFisTipi.DisplayMember = "STKFTKOD2"

            If Baglan.State = ConnectionState.Open Then
                Baglan.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub txtStkKod_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod.ButtonClick
        Try
            ' The picker opens with its search box prefilled with the trimmed code. On OK, only
            ' the first entry of Result is used.
            Dim StokSecimi As New FrmListStk(True)
            StokSecimi.txtAra.Text = txtStkKod.Text.Trim

            If StokSecimi.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtStkKod.Text = StokSecimi.Result(0).StkKod
                txtStkCins.Text = StokSecimi.Result(0).StkCinsi1
            End If
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Same as the first box's picker, but it writes into the second code/name pair.
    ''' </summary>
    Private Sub txtStkKod2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtStkKod2.ButtonClick
        Try
            Dim StokSecimi As New FrmListStk(True)
            StokSecimi.txtAra.Text = txtStkKod2.Text.Trim

            If StokSecimi.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtStkKod2.Text = StokSecimi.Result(0).StkKod
                txtStkCins2.Text = StokSecimi.Result(0).StkCinsi1
            End If
        Catch ex As Exception
            Msg.Hata(ex)

        End Try
    End Sub
    ''' <summary>
    ''' A single handler serves all ten special-code boxes. Each box's Tag must hold a number that
    ''' CInt accepts, because it tells FrmListOzkod which special-code slot to list.
    ''' </summary>
    Private Sub txtOzelKod1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtOzelKod21.ButtonClick, txtOzelKod14.ButtonClick, txtOzelKod25.ButtonClick, txtOzelKod13.ButtonClick, txtOzelKod12.ButtonClick, txtOzelKod11.ButtonClick, txtOzelKod15.ButtonClick, txtOzelKod24.ButtonClick,
            txtOzelKod23.ButtonClick, txtOzelKod22.ButtonClick
        Try

            Dim OzelKodListele As New FrmListOzkod(CInt(TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Tag), Enums.Moduller.Stok)
            If OzelKodListele.ShowDialog = Windows.Forms.DialogResult.OK Then
                TryCast(sender, DevExpress.XtraEditors.ButtonEdit).Text = OzelKodListele.Result(0).OzKod

            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub GridViewDetay_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridViewDetay.RowStyle
        Try
            ' Negative handles belong to non-data rows such as group or new-item rows, and they
            ' keep their default style.
            If e.RowHandle >= 0 Then
                ' Summary rows carry a label in the TARIH column. A DBNull there makes CStr throw,
                ' and the empty Catch then leaves the row unstyled.
                Dim AlacakMi = CStr(GridViewDetay.GetRowCellValue(e.RowHandle, "TARIH"))
                If AlacakMi = "Nakli Yekun" Then
                    e.Appearance.BackColor = Color.Salmon
                ElseIf AlacakMi = "Toplam" Then
                    e.Appearance.BackColor = Color.LightGreen
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
