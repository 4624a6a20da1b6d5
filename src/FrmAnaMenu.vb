''' <summary>
''' The main menu of the start: opens each top-level screen of the stock module the way the program opens it.
''' </summary>
Public Class FrmAnaMenu
    Inherits Form

    Private ReadOnly AnaMenu As New MenuStrip

    Public Sub New()
        Text = "LannoTra - Stok"
        Size = New Size(900, 600)
        IsMdiContainer = False
        Controls.Add(AnaMenu)
        MainMenuStrip = AnaMenu
        ' Stok kartları
        ' Tanımlar
        ' Kategoriler ve listeler
        ' Stok fişleri
        ' Partiler
        ' Depo talepleri
        ' Depo bakiyeleri
        ' Raporlar
    End Sub

    ''' <summary>Adds a menu item that creates and shows a screen.</summary>
    Private Sub Ekle(grup As String, baslik As String, olustur As Func(Of Form))
        Dim ust = AnaMenu.Items.OfType(Of ToolStripMenuItem)().FirstOrDefault(Function(m) m.Text = grup)
        If ust Is Nothing Then
            ust = New ToolStripMenuItem(grup)
            AnaMenu.Items.Add(ust)
        End If
        ust.DropDownItems.Add(baslik, Nothing, Sub() olustur().Show())
    End Sub
End Class
