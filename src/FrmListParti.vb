' Lists lots from the PARTI table with their stock balance and the depots where that balance is
' positive, either for every lot or only for lots whose PARTIKAYKOD equals the _StkKod value. Load
' sets up the grid, runs Liste, restores a saved layout and fills captions through BaslikGetir,
' and each change in txtAra reruns Liste. In dialog mode a double-click or Enter adds the focused
' row to Result and closes with OK; otherwise it opens FrmPartiKarti for that lot. Liste, the grid
' events and the bar buttons all share the Command object, the StkKod filter and the FormDialog
' flag set by the constructors.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Islemler
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors.Messages
Imports ObredexCommon.Obredex.Enums
Imports ObredexForms
Imports ObredexCommon.Functions

Public Class FrmListParti

    ''' <summary>
    ''' Holds the fields of one chosen grid row, copied from the PARTI columns when the form works
    ''' as a dialog.
    ''' </summary>
    Public Class IResult
        Public Property PartiKod As String
        Public Property StkKod As String
        Public Property PartiAcik As String
        Public Property PartiKayPro As Integer
        Public Property PartiEn As Decimal
        Public Property PartiBoy As Decimal
        Public Property PartiYuk As Decimal
        Public Property PartiHcm As Decimal
        Public Property PartiAgr As Decimal
        Public Property PartiDepKod As String
    End Class

    ''' <summary>
    ''' Filled only in dialog mode; the caller reads it after DialogResult.OK, and each confirmed
    ''' row is appended rather than replacing earlier ones.
    ''' </summary>
    Public Result As New List(Of IResult)
    Dim Baglan As New SqlConnection(Command.Connection.ConnectionString)
    Dim Msg As New ObredexCommon.Obredex.Editors.Messages(ApplicationName)
    ''' <summary>
    ''' Empty means the general list over all lots; any other value makes Liste use the second query
    ''' filtered on PARTIKAYKOD.
    ''' </summary>
    Dim StkKod As String = ""
    ''' <summary>
    ''' When True, Load hides Bar1 and a double-click returns the row through Result instead of
    ''' opening a card.
    ''' </summary>
    Dim FormDialog As Boolean = False
    ''' <summary>
    ''' Built once from the current user's KULYETKIKOD and reused by Liste, the double-click and
    ''' btnYeni before they act.
    ''' </summary>
    Dim Yetki As Yetki.Controls = New Yetki.Controls(KulInfo.KULYETKIKOD, Command)
    Dim Kisit As New Kisit.Controls(KulInfo.KULKISITKOD, Command)
    ''' <summary>
    ''' Opens the list restricted to one PARTIKAYKOD value.
    ''' </summary>
    Public Sub New(ByVal _StkKod As String, ByVal _FormDialog As Boolean)
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra herhangi bir başlatma ekleyin.
        StkKod = _StkKod
        FormDialog = _FormDialog
    End Sub
    ''' <summary>
    ''' Opens the general list of all lots, leaving StkKod empty.
    ''' </summary>
    Public Sub New(ByVal _FormDialog As Boolean)
        ' Bu çağrı, Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra herhangi bir başlatma ekleyin.
        FormDialog = _FormDialog
    End Sub

    ''' <summary>
    ''' Liste runs before SaveRestore and ListeAyar, so the saved layout is applied to a grid that
    ''' already holds data.
    ''' </summary>
    Private Sub FrmListParti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' GridView meta veri ayarları yapılır.
            Dim GridView As New Views.Grid(GridViewPartiBakiyeListesi, BarManager1)
            GridView.Indicator()
            Liste()
            Dim SaveRestore As New Editors.SaveRestore(LayoutPath, KulKod)
            ' The layout key differs by mode, for example FrmListParti-0 for the general list and
            ' FrmListParti-1 for the filtered list, so the two keep separate saved layouts.
            SaveRestore.EventObject(GridViewPartiBakiyeListesi, Me.Name & If(StkKod = "", "-0", "-1"))
            Dim ListeAyar As New Views.Grid(GridViewPartiBakiyeListesi)
            ListeAyar.ListeAyar()
            Editors.HaneBoy.Column(colPARTIBAKIYE, HaneBoy.Miktar)
            BaslikGetir()
            Dim Conv As New Convert
            ' The enum is turned into a table with ID and NAME columns, which the next two lines
            ' use as value and display members.
            secCalismaDurumu.DataSource = Conv.EnumToDatatable(GetType(Obredex.Enums.Eta.IzinVerKullaniciSor))
            secCalismaDurumu.ValueMember = "ID"
            secCalismaDurumu.DisplayMember = "NAME"
            If FormDialog = True Then
                Bar1.Visible = False
            Else
                Bar1.Visible = True
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Column captions come from the Titles settings of the lot module: the default Islem call
    ''' supplies the five ozel kod captions, and the Aciklama type supplies the five aciklama
    ''' captions.
    ''' </summary>
    Sub BaslikGetir()
        Try
            Dim Titles As New Data.Eta.Titles(Command, Moduller.ModulParti)
            Dim TItle As Data.Eta.Titles.IResult = Titles.Islem
            colPARTIOZKOD1.Caption = TItle.Saha1
            colPARTIOZKOD2.Caption = TItle.Saha2
            colPARTIOZKOD3.Caption = TItle.Saha3
            colPARTIOZKOD4.Caption = TItle.Saha4
            colPARTIOZKOD5.Caption = TItle.Saha5
            TItle = Titles.Islem(Data.Eta.Titles.Type.Aciklama)
            colPARTIACIKLAMA1.Caption = TItle.Saha1
            colPARTIACIKLAMA2.Caption = TItle.Saha2
            colPARTIACIKLAMA3.Caption = TItle.Saha3
            colPARTIACIKLAMA4.Caption = TItle.Saha4
            colPARTIACIKLAMA5.Caption = TItle.Saha5


        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one of two SQL texts depending on StkKod, runs it through the shared Command and
    ''' binds the result to GridControl1.
    ''' </summary>
    Sub Liste()
        Try
            ' If Yetki.Parti with Gorebilir does not return True, the method returns before
            ' touching Command, so the grid keeps whatever it showed before.
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.Gorebilir, True) = True Then
            Else
                Return
            End If

            ' The returned text is pasted directly after WHERE 1=1, so it must be empty or a
            ' complete condition beginning with a conjunction such as AND.
            Dim stkKostu As String = Kisit.ModulKontrol(Moduller.ModulStokKart).ToString
            ' The general query starts from every lot, sums entries (GCFLAG 1) minus exits (GCFLAG
            ' 2) per lot and depot, and lists only depots with a positive sum; e.g. depot D1 with
            ' 10 in and 4 out gives 6, D2 with 3 in and 3 out gives 0, so BAKIYE is 6 and
            ' BULUNDUGUDEPOLAR is D1. STUFF drops the leading comma and space from the joined
            ' list. PARTIKAYPROG 1 takes the name from STKKART, 2 from CARKART, anything else
            ' yields an empty string. The search text turns * into %, so typing ab*12 matches
            ' %ab%12%, and single quotes are doubled so the text stays inside one quoted literal.
            If StkKod = "" Then
                Command.CommandText = "DECLARE @KOD AS VARCHAR(40)
SET @KOD = '';

WITH PARTIBAK AS (
    SELECT STKHARSTKKOD, STKHARPARTINO, STKHARANADEPO,
    CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END GIRIS1,
    CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END CIKIS1
    FROM " & SirketName & "..STKHAR WITH(NOLOCK)
    WHERE STKHARPARTINO<>''
),
PARTIDEPBAK AS (
    SELECT STKHARPARTINO, STKHARANADEPO, SUM(GIRIS1 - CIKIS1) AS BAKIYE
    FROM PARTIBAK
    GROUP BY STKHARPARTINO, STKHARANADEPO
)

SELECT SS.*, ISNULL(PB.BAKIYE, 0) as BAKIYE,
       ISNULL(STUFF((
           SELECT ', ' + PDB.STKHARANADEPO
           FROM PARTIDEPBAK PDB
           WHERE PDB.STKHARPARTINO = SS.PARTIKOD
             AND ISNULL(PDB.STKHARANADEPO, '') <> ''
             AND PDB.BAKIYE > 0
           ORDER BY PDB.STKHARANADEPO
           FOR XML PATH(''), TYPE
       ).value('.', 'NVARCHAR(MAX)'), 1, 2, ''), '') AS BULUNDUGUDEPOLAR
FROM (
    SELECT 
        *,
        ISNULL(
            CASE PARTIKAYPROG 
                WHEN '" & CType(1, Integer) & "' THEN (SELECT TOP 1 STKCINSI FROM " & SirketName & "..STKKART WHERE STKKOD = PARTIKAYKOD)
                WHEN '" & CType(2, Integer) & "' THEN (SELECT TOP 1 CARUNVAN FROM " & SirketName & "..CARKART WHERE CARKOD = PARTIKAYKOD)
            END, '') AS PARTIKAYCINS
    FROM " & SirketName & "..PARTI WITH(NOLOCK) 
    WHERE 
        PARTIKAYKOD = CASE WHEN @KOD = '' THEN PARTIKAYKOD ELSE @KOD END
) SS
LEFT JOIN (
    SELECT STKHARPARTINO, SUM(BAKIYE) as BAKIYE
    FROM PARTIDEPBAK
    GROUP BY STKHARPARTINO
) PB ON PB.STKHARPARTINO = SS.PARTIKOD
WHERE 1=1 " & stkKostu & " AND 
    PARTIKOD + ' ' + PARTIACIKLAMA + ' ' + PARTIKAYKOD + ' ' + PARTIKAYCINS LIKE '%' + '" & Me.txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' + '%' 
ORDER BY PARTIKOD"

                ' In the general list lots belong to different items, so the item columns are
                ' shown.
                colStkCinsi.Visible = True
                colStkKod.Visible = True
            Else ' ürün detay Parti listesi
                ' Same balance and depot logic, but @KOD holds StkKod so only that PARTIKAYKOD is
                ' read, the search fields are joined without separators, and lots whose total
                ' balance is zero or negative are dropped.
                Command.CommandText = "DECLARE @KOD AS VARCHAR(40)
SET @KOD='" & StkKod.Replace("'", "''") & "';

WITH PARTIBAK AS (
    SELECT STKHARSTKKOD, STKHARPARTINO, STKHARANADEPO,
    CASE WHEN STKHARGCFLAG=1 THEN STKHARMIKTAR ELSE 0 END GIRIS1,
    CASE WHEN STKHARGCFLAG=2 THEN STKHARMIKTAR ELSE 0 END CIKIS1
    FROM " & SirketName & "..STKHAR 
    WHERE STKHARPARTINO<>''
),
PARTIDEPBAK AS (
    SELECT STKHARPARTINO, STKHARANADEPO, SUM(GIRIS1 - CIKIS1) AS BAKIYE
    FROM PARTIBAK
    GROUP BY STKHARPARTINO, STKHARANADEPO
)

SELECT SS.*, ISNULL(PB.BAKIYE, 0) as BAKIYE,
       ISNULL(STUFF((
           SELECT ', ' + PDB.STKHARANADEPO
           FROM PARTIDEPBAK PDB
           WHERE PDB.STKHARPARTINO = SS.PARTIKOD
             AND ISNULL(PDB.STKHARANADEPO, '') <> ''
             AND PDB.BAKIYE > 0
           ORDER BY PDB.STKHARANADEPO
           FOR XML PATH(''), TYPE
       ).value('.', 'NVARCHAR(MAX)'), 1, 2, ''), '') AS BULUNDUGUDEPOLAR
FROM (
    SELECT *,
           ISNULL(CASE PARTIKAYPROG 
                  WHEN '" & CType(1, Integer) & "' THEN (SELECT TOP 1 STKCINSI 
                              FROM " & SirketName & "..STKKART 
                              WHERE STKKOD=PARTIKAYKOD)
                  WHEN '" & CType(2, Integer) & "' THEN (SELECT TOP 1 CARUNVAN 
                              FROM " & SirketName & "..CARKART 
                              WHERE CARKOD=PARTIKAYKOD)
                  END,'') AS PARTIKAYCINS
    FROM " & SirketName & "..PARTI WITH(NOLOCK) 
    WHERE PARTIKAYKOD=CASE WHEN @KOD='' THEN PARTIKAYKOD ELSE @KOD END
) SS
LEFT JOIN (
    SELECT STKHARPARTINO, SUM(BAKIYE) as BAKIYE
    FROM PARTIDEPBAK
    GROUP BY STKHARPARTINO
) PB ON PB.STKHARPARTINO = SS.PARTIKOD
    WHERE 1=1 " & stkKostu & " AND
 PARTIKOD + '' + PARTIACIKLAMA + '' + PARTIKAYKOD + '' + PARTIKAYCINS 
      LIKE '%' + '" & Me.txtAra.Text.Trim.Replace("*", "%").Replace("'", "''") & "' +'%'       
      AND ISNULL(PB.BAKIYE, 0) > 0 
ORDER BY PARTIKOD"
                ' All rows share one PARTIKAYKOD here, so the item columns are hidden.
                colStkCinsi.Visible = False
                colStkKod.Visible = False
            End If

            Data.DataFill.View(Command, GridControl1)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the grid and btnDuzenle both come through here, so all three paths check
    ''' Yetki.Parti with DetayGor first.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Try
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.DetayGor, True) = True Then
            Else
                Return
            End If
            ' A negative handle means no data row is focused, for example on an empty grid, and
            ' nothing happens.
            If GridViewPartiBakiyeListesi.FocusedRowHandle >= 0 Then
                Dim DR As DataRow = GridViewPartiBakiyeListesi.GetDataRow(GridViewPartiBakiyeListesi.FocusedRowHandle)
                If FormDialog = True Then
                    ' Each column is converted implicitly to the property type; a DBNull in any of
                    ' them throws, Msg.Hata reports it and no item is added.
                    Result.Add(New IResult With {
                             .PartiKod = DR.Item("PARTIKOD"),
                             .StkKod = DR.Item("PARTIKAYKOD"),
                             .PartiAcik = DR.Item("PARTIACIKLAMA"),
                             .PartiKayPro = DR.Item("PARTIKAYPROG"),
                             .PartiEn = DR.Item("PARTIEBTEN"),
                             .PartiBoy = DR.Item("PARTIEBTBOY"),
                             .PartiYuk = DR.Item("PARTIEBTYUK"),
                             .PartiHcm = DR.Item("PARTIEBTHCM"),
                             .PartiAgr = DR.Item("PARTIEBTAGR"),
                             .PartiDepKod = DR.Item("PARTIDEPKOD")
                             })
                    ' Setting DialogResult closes a form shown with ShowDialog and returns OK to
                    ' the caller.
                    Me.DialogResult = DialogResult.OK
                Else
                    Dim FrmKrt As New FrmPartiKarti
                    ' Loads the existing lot by its PARTIKOD into the card before showing it.
                    FrmKrt.eski(DR.Item("PARTIKOD").ToString)
                    FrmKrt.Show()
                End If
            End If

        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub TxtAra_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtAra.ButtonClick
        Try
            ' Clearing the text raises TextChanged, which resets the button kind and reruns Liste.
            txtAra.Text = ""
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Up on the first row wraps to the last and Down or PageDown on the last wraps to the first;
    ''' PageUp on the first row returns focus to the search box, and other keys also send focus
    ''' there so typing continues the search.
    ''' </summary>
    Private Sub GridControl1_EditorKeyDown(sender As Object, e As KeyEventArgs) Handles GridControl1.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Up
                    If GridViewPartiBakiyeListesi.FocusedRowHandle = 0 Then GridViewPartiBakiyeListesi.FocusedRowHandle = GridViewPartiBakiyeListesi.DataRowCount - 1
                Case Keys.Prior
                    If GridViewPartiBakiyeListesi.FocusedRowHandle = 0 Then txtAra.Focus()
                Case Keys.Down, Keys.Next
                    If GridViewPartiBakiyeListesi.FocusedRowHandle = GridViewPartiBakiyeListesi.DataRowCount - 1 Then GridViewPartiBakiyeListesi.FocusedRowHandle = 0
                Case Keys.Enter
                    GridControl1_DoubleClick(sender, e)
                Case Keys.Escape
                    Me.Close()
                Case Else
                    If Not (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Enter) Then
                        txtAra.Focus()
                    End If
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_TextChanged(sender As Object, e As EventArgs) Handles txtAra.TextChanged
        Try
            ' The editor button shows Ellipsis while the box is empty and Clear once text is
            ' present.
            If txtAra.Text.Trim = "" Then
                txtAra.Properties.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            Else
                txtAra.Properties.Buttons.Item(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Clear
            End If
            ' The query runs again on every change of the text, including the reset done by the
            ' clear button.
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub

    Private Sub txtAra_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAra.KeyDown
        Try
            Select Case e.KeyCode
                ' Down or PageDown moves from the search box into the grid, the counterpart of
                ' PageUp on the grid's first row.
                Case Keys.Next, Keys.Down
                    GridViewPartiBakiyeListesi.Focus()
            End Select
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYeni_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYeni.ItemClick
        Try
            ' A new lot card is opened only when Yetki.Parti with KayitGirebilir returns True.
            If Yetki.Parti(ObredexCommon.Obredex.Yetki.Parti.KayitGirebilir, True) = True Then
            Else
                Return
            End If
            Dim FrmKrt As New FrmPartiKarti
            FrmKrt.yeni()
            FrmKrt.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnDuzenle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDuzenle.ItemClick
        Try
            ' Reuses the double-click logic, so in dialog mode this button also returns the
            ' focused row instead of opening the card.
            GridControl1_DoubleClick(sender, e)
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnYenile_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnYenile.ItemClick
        Try
            ' Reruns the query with the current search text, for example after a card opened from
            ' here has been saved.
            Liste()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnDisaVer_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisaVer.ItemClick
        Try
            ' The export works on the grid view itself, so it takes the rows and columns as
            ' currently shown.
            Dim Export As New ObredexForms.FrmExport(GridViewPartiBakiyeListesi, "Parti Listesi")
            Export.Show()
        Catch ex As Exception
            Msg.Hata(ex)
        End Try
    End Sub
    Private Sub btnKapat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnKapat.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
