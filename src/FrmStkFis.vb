' Sets up a DevExpress form whose line grid, lookups and captions are prepared before the user
' works with it. The constructor fills the source lookup from the Moduller enum and formats three
' quantity columns. Load then fetches the Stok module's field captions, configures the line grid,
' shows or hides the Cari columns by _FisTipNo, and applies the price-column visibility check
' last. The fields read Islemler when the form is built, so Islemler must be ready before
' construction. Each step reports errors through Msg.Hata instead of throwing them.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPivotGrid
Imports ObredexCommon
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Data

Partial Public Class FrmStkFis
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Public WithEvents GridViewsStokFisKalem As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtstkfisanadepo As DevExpress.XtraEditors.ButtonEdit
    Public WithEvents txtstkfiskardepo As DevExpress.XtraEditors.ButtonEdit

    Dim Baglan As New SqlConnection(Islemler.Command.Connection.ConnectionString)
    Dim MasterName As String = Islemler.MasterName
    Dim KulKod As String = Islemler.KulKod
    Dim Yetki As New Yetki.Controls(Islemler.KulInfo.KULYETKIKOD, Islemler.Command)
    Dim Kisit As New Kisit.Controls(Islemler.KulInfo.KULKISITKOD, Islemler.Command)
    Dim Msg As New Obredex.Editors.Messages(Islemler.ApplicationName)
    Dim GridDegisim As Boolean = False
    Dim komut As SqlCommand = Islemler.Command
    Dim dt As New DataTable
    Dim bekle As Boolean = False
    Public kolonbekle As Boolean = False
    Dim lay As New ObredexCommon.Obredex.Editors.SaveRestore(Islemler.LayoutPath, Islemler.KulKod)
    Dim Saha As String = ""

    ''' <summary>
    ''' Runs the Kisit module check for Moduller.Cari with argument 1 and returns the result as
    ''' text.
    ''' </summary>
    Private Function CariKartSorguKisit() As String
        Return Kisit.ModulKontrol(ObredexCommon.Obredex.Enums.Moduller.Cari, 1).ToString
    End Function

    Public Sub New()
        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlangıç işlemlerini ekleyin.
        txtstkfiskaynak.Properties.DataSource = New Obredex.Convert().EnumToDatatable(GetType(ObredexCommon.Obredex.Enums.Moduller))
        ' The lookup stores the ID column's value and displays the NAME column of the table built
        ' from the enum.
        txtstkfiskaynak.Properties.ValueMember = "ID"
        txtstkfiskaynak.Properties.DisplayMember = "NAME"
        ' Gives all three quantity columns the same quantity precision taken from Islemler, with
        ' no button.
        HaneBoy.Column(colSTKHARMIKTAR, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.None)
        HaneBoy.Column(colSTKHARMIKTAR2, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.None)
        HaneBoy.Column(colSTKHARMIKTAR3, Islemler.HaneBoy.Miktar, HaneBoy.ButtonType.None)
    End Sub

    Private Sub FrmStkFis_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            BaslikGetir()

            Dim view As New ObredexCommon.Obredex.Views.Grid(GridViewsStokFisKalem)

            view.VeriListeAyar(50)
            view.EditSettings()

            ' Only _FisTipNo 1 shows the account code and title columns. Any other value hides
            ' them and removes them from the customization form, so the user cannot add them back.
            If _FisTipNo = 1 Then
                GridCARKOD.Visible = True
                GridCARKOD.OptionsColumn.ShowInCustomizationForm = True
                colCarUnvan.OptionsColumn.ShowInCustomizationForm = True
                colCarUnvan.Visible = True
            Else
                GridCARKOD.Visible = False
                GridCARKOD.OptionsColumn.ShowInCustomizationForm = False
                colCarUnvan.OptionsColumn.ShowInCustomizationForm = False
                colCarUnvan.Visible = False
            End If

            txtstkfiscarkod.Focus()
            ' Runs after the grid setup, so its price-column visibility is the last setting
            ' applied here.
            YetkiKontrol()

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Public Sub YetkiKontrol()
        Try

            Dim ALINIRSATILIR As Boolean = False

            ' A single flag decides visibility for every price column, the price group and the
            ' currency tab together.
            ALINIRSATILIR = Yetki.Stok(Obredex.Yetki.Stok.AlisRaporu, False)

            For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridViewsStokFisKalem.Columns
                ' A column counts as a price column when its Tag text contains "FIYAT", such as a
                ' Tag of "SATISFIYAT". Columns with no Tag are left unchanged.
                If col.Tag IsNot Nothing AndAlso col.Tag.ToString.Contains("FIYAT") Then
                    col.Visible = ALINIRSATILIR
                    col.OptionsColumn.ShowInCustomizationForm = ALINIRSATILIR
                End If
            Next

            GroupFiyat.Visible = ALINIRSATILIR
            tabDovizBilgileri.PageVisible = ALINIRSATILIR
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    Public Sub BaslikGetir()
        Try
            Dim title As New Obredex.Data.Eta.Titles(Islemler.Command, ObredexCommon.Obredex.Enums.Moduller.Stok)
            ' Each Islem call returns three captions, Saha1 to Saha3. The first call fills the
            ' Ozkod labels and the second fills the description labels.
            Dim result = title.Islem(Obredex.Data.Eta.Titles.Type.Ozkod)
            lblOzkod1.Text = result.Saha1
            lblOzkod2.Text = result.Saha2
            lblOzkod3.Text = result.Saha3

            result = title.Islem(Obredex.Data.Eta.Titles.Type.Aciklama)
            lblaciklama1.Text = result.Saha1
            lblaciklama2.Text = result.Saha2
            lblaciklama3.Text = result.Saha3

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
End Class
