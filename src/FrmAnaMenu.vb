''' <summary>
''' The main menu of the start: opens each top-level screen of the stock module the way the program opens it.
''' </summary>
Public Class FrmAnaMenu
    Inherits Form

    ''' <summary>
    ''' A single strip holds every group. Ekle creates each group's top-level item the first time
    ''' that group is named.
    ''' </summary>
    Private ReadOnly AnaMenu As New MenuStrip

    Public Sub New()
        Text = "LannoTra - Stok"
        Size = New Size(1000, 600)
        ' With no MDI container, every screen opens as a separate top-level window rather than
        ' inside this form.
        IsMdiContainer = False
        Controls.Add(AnaMenu)
        MainMenuStrip = AnaMenu
        ' Stok kartları
        Ekle("Stok Kartları", "Stok Listesi", Function() New FrmListStk(False))
        Ekle("Stok Kartları", "Stok Kartı", Function() New FrmStkKart2())
        Ekle("Stok Kartları", "Toplu Stok Kartı", Function() New FrmTopluStokKarti(Nothing))
        Ekle("Stok Kartları", "Stok Kodu Oluştur", Function() New FrmStkKodOlustur())
        ' Tanımlar
        Ekle("Tanımlar", "Stok Kodu Tanımları", Function() New FrmTanimStkParametre())
        Ekle("Tanımlar", "Fiyat Tipleri", Function() New FrmTanimStkFiyTip())
        Ekle("Tanımlar", "Stok Grupları", Function() New FrmTanimStkGrup())
        Ekle("Tanımlar", "Birimler", Function() New FrmTanimStkBirim())
        Ekle("Tanımlar", "Stok Özellikleri", Function() New FrmStkOzellik())
        Ekle("Tanımlar", "Terazi Barkodları", Function() New FrmBarkodGramajTanim())
        ' Kategoriler ve listeler
        Ekle("Kategoriler ve listeler", "Kategoriler", Function() New FrmListKategori(False))
        Ekle("Kategoriler ve listeler", "Stok Grupları", Function() New FrmListStkGrup())
        Ekle("Kategoriler ve listeler", "Tedarikçi Stokları", Function() New FrmListStkTedarik(False))
        Ekle("Kategoriler ve listeler", "GTİP Listesi", Function() New FrmListGtip())
        ' This list is opened for the stock module.
        Ekle("Kategoriler ve listeler", "Son Kaydedilen Stok", Function() New FrmSonKayit(Enums.Moduller.Stok))
        ' Stok fişleri
        Ekle("Stok Fişleri", "Stok Fiş Listesi", Function() New FrmListStkFis(False))
        ' Partiler
        Ekle("Partiler", "Parti Kartı", Function() New FrmPartiKarti())
        Ekle("Partiler", "Parti Listesi", Function() New FrmListParti(False))
        Ekle("Partiler", "Parti Bakiye Listesi", Function() New FrmListPartiBakiye())
        ' Depo talepleri
        Ekle("Depo Talepleri", "Depo Talep Listesi", Function() New FrmDepoTalList(False))
        ' The same form serves both items; only the flag differs, with open forms here and closed
        ' forms on the next line.
        Ekle("Depo Talepleri", "Bekleyen Talep Kalemleri", Function() New FrmListDepoTalKalem(Enums.Eta.AkFlag.AcikFormlar))
        Ekle("Depo Talepleri", "Karşılanan Talep Kalemleri", Function() New FrmListDepoTalKalem(Enums.Eta.AkFlag.KapaliFormlar))
        ' Depo bakiyeleri
        Ekle("Depo Bakiyeleri", "Depo Bakiye Listesi", Function() New FrmListDepoBakiye(False))
        ' Raporlar
        Ekle("Raporlar", "Stok Hareketleri", Function() New FrmListStkHar(False))
        Ekle("Raporlar", "Stok Bulundurma Raporu", Function() New FrmRprStkBulundurma())
        Ekle("Raporlar", "Stok Ekstre", Function() New FrmRprStkEkstre())
        Ekle("Raporlar", "Stok Fiyat Listesi", Function() New FrmRprStkFiyat())
    End Sub

    ''' <summary>Adds a menu item that creates and shows a screen.</summary>
    Private Sub Ekle(grup As String, baslik As String, olustur As Func(Of Form))
        ' Groups are matched by their exact text, so the top-level order follows the first use of
        ' each group. The same caption, such as "Stok Grupları", can appear under two different
        ' groups.
        Dim ust = AnaMenu.Items.OfType(Of ToolStripMenuItem)().FirstOrDefault(Function(m) m.Text = grup)
        If ust Is Nothing Then
            ust = New ToolStripMenuItem(grup)
            AnaMenu.Items.Add(ust)
        End If
        ' olustur runs at click time, so every click builds a new instance. Show is modeless, so
        ' several copies of one screen can be open at once.
        ust.DropDownItems.Add(baslik, Nothing, Sub() olustur().Show())
    End Sub
End Class
