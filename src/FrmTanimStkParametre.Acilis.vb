' Sets up the stock parameter definition form when it loads: it checks which transfer features are
' installed, prepares the grids and columns, then loads the data. Each setup step reads the
' installation flags set at the start of the load handler, so those flags are set first. The
' default KDV column is shown only when the KDV setting is installed, and its lookup lists the
' KDVKISIM rows from the master database. Pressing Escape closes the form.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.Obredex.Views
Imports ObredexComponents


Partial Public Class FrmTanimStkParametre
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly Msg As New ObredexCommon.Obredex.Editors.Messages(ObredexCommon.Islemler.ApplicationName)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormYuklendi(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Every setup and load step runs inside one Try, so the first failure stops the remaining
        ' steps and is reported by HataGoster.
        Try
            AktarimKurulu = StokParametreAktarimi.KuruluMu()
            ' AndAlso skips the extra-target and KDV checks when the transfer is not installed,
            ' which leaves both flags False.
            EkHedeflerKurulu = AktarimKurulu AndAlso StokParametreAktarimi.EkHedeflerKuruluMu()
            KdvAyariKurulu = AktarimKurulu AndAlso StokParametreAktarimi.KdvAyariKuruluMu()
            GridAyarlariniUygula()
            AktarimSutunlariniAyarla()
            VarsayilanKdvSutununuAyarla()
            TumunuYukle()
        Catch ex As Exception
            HataGoster("Tanımlar yüklenemedi.", ex)
        End Try

    End Sub
    'STOK TURU KDV 
    Private Sub VarsayilanKdvSutununuAyarla()
        ColTuruVarsayilanKdvNo.Caption = "KDV No"
        ' When the flag is False, the column is hidden, removed from the customization form, and
        ' the method returns before any database query.
        ColTuruVarsayilanKdvNo.Visible = KdvAyariKurulu
        ColTuruVarsayilanKdvNo.OptionsColumn.ShowInCustomizationForm = KdvAyariKurulu
        If Not KdvAyariKurulu Then Exit Sub

        ' Places the column directly after the unit column.
        ColTuruVarsayilanKdvNo.VisibleIndex = ColTuruAdetBirimi.VisibleIndex + 1
        ColTuruVarsayilanKdvNo.ToolTip = "Yeni stok kartına aktarılacak KDV kısım numarası. Boş bırakılırsa varsayılan uygulanmaz."

        Dim KdvTablosu = New DataTable()
        Using Connection = New SqlClient.SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString)
            ' The master database name is wrapped in brackets, and each ] inside it is doubled; a
            ' name such as a]b becomes [a]]b]. KDVKISNO is cast to int so the lookup values are
            ' integers.
            Using Dataadpterim = New SqlClient.SqlDataAdapter("SELECT CAST(KDVKISNO AS int) AS KDVKISNO,KDVKISORAN FROM [" & ObredexCommon.Islemler.MasterName.Replace("]", "]]") & "].dbo.KDVKISIM ORDER BY KDVKISNO", Connection)
                Dataadpterim.Fill(KdvTablosu)
            End Using
        End Using
        ' The value and the display text are both KDVKISNO, so the cell shows the number. An empty
        ' NullText together with null input lets the cell stay blank when no default is chosen.
        Dim RepoKdv = New RepositoryItemLookUpEdit() With {.DataSource = KdvTablosu, .ValueMember = "KDVKISNO", .DisplayMember = "KDVKISNO", .NullText = "", .AllowNullInput = DefaultBoolean.True _
                                         }
        With RepoKdv
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KDVKISNO", "KDV No"))
            .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KDVKISORAN", "Oran (%)"))
            .PopupWidth = 180
            .Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete) With {.ToolTip = "Varsayılanı kaldır"})
            ' The sender is the editor for the cell being edited, so the Delete button clears only
            ' that cell's value.
            AddHandler .ButtonClick, Sub(_sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
                                         If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
                                             CType(_sender, DevExpress.XtraEditors.LookUpEdit).EditValue = Nothing
                                         End If
                                     End Sub
        End With

        ' The lookup is registered in the grid's repository before the column uses it.
        GridStokTuru.RepositoryItems.Add(RepoKdv)
        ColTuruVarsayilanKdvNo.ColumnEdit = RepoKdv
    End Sub

    Private Sub FormTusBasildi(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()

        End If

    End Sub

    Private Sub GridAyarlariniUygula()

        ' One SaveRestore is made for each grid view or split container, keyed by the layout path,
        ' KulKod and this form's name.
        Dim KolonGorunumKayit3 = New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        KolonGorunumKayit3.EventObject(ViewStokTuru, Me.Name)

        Dim KolonGorunumKayit1 = New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        KolonGorunumKayit1.EventObject(ViewAltBaslik, Me.Name)
        Dim KolonGorunumKayit2 = New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        KolonGorunumKayit2.EventObject(ViewIcerik, Me.Name)
        Dim KolonGorunumKayit4 = New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        KolonGorunumKayit4.EventObject(ViewStokTuruMarka, Me.Name)
        Dim KolonGorunumKayit5 = New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        KolonGorunumKayit5.EventObject(SplitContainerControl1, Me.Name)
        Dim KolonGorunumKayit7 = New SaveRestore(ObredexCommon.Islemler.LayoutPath, ObredexCommon.Islemler.KulKod)
        KolonGorunumKayit7.EventObject(SplitContainerControl2, Me.Name)
        Dim UyFullBoyut = New ObredexCommon.Obredex.Views.Grid(ViewStokTuru)
        UyFullBoyut.VeriListeAyar(50)
        Dim Uy1 = New ObredexCommon.Obredex.Views.Grid(ViewAltBaslik)
        Uy1.VeriListeAyar(50)
        Dim Uy2 = New ObredexCommon.Obredex.Views.Grid(ViewIcerik)
        Uy2.VeriListeAyar(50)
        Dim UySayac = New ObredexCommon.Obredex.Views.Grid(ViewSayac)
        UySayac.VeriListeAyar(50)
        ' This is set after VeriListeAyar, so ViewSayac stays read-only whatever that call
        ' applies. ViewSayac also gets no SaveRestore.
        ViewSayac.OptionsBehavior.Editable = False
        Dim UyStokTuruMarka = New ObredexCommon.Obredex.Views.Grid(ViewStokTuruMarka)
        UyStokTuruMarka.VeriListeAyar(50)


    End Sub
End Class
