Imports System.Collections.Concurrent
Imports System.Collections.Specialized
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The tests' surroundings: the SQL Server stand-in on a free port with a fresh data folder, the program's start
''' (Baslangic.Hazirla), one UI thread for every form, and answers to the message boxes and dialogs that open.
''' </summary>
Public Module Ortam
    Private Sunucu As Process
    Private UiThread As Thread
    Private ReadOnly Isler As New BlockingCollection(Of Action)
    ''' <summary>Texts of the message boxes shown since the last Temizle.</summary>
    Public ReadOnly Mesajlar As New List(Of String)
    ''' <summary>Answers given to the next message boxes (OK/Yes when empty).</summary>
    Public ReadOnly Yanitlar As New Queue(Of DialogResult)
    Private ReadOnly Bekleyenler As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    Public ReadOnly Property Kok As String = Kokbul()

    Private Function Kokbul() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While d IsNot Nothing AndAlso Not File.Exists(Path.Combine(d.FullName, "LannoTra.sln"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>Runs a test's body on the UI thread, after the start has run once.</summary>
    Public Sub UI(islem As Action)
        If UiThread Is Nothing Then Baslat()
        Dim hata As Exception = Nothing
        Dim bitti As New ManualResetEventSlim
        Isler.Add(Sub()
                      Try
                          islem()
                      Catch ex As Exception
                          hata = ex
                      Finally
                          bitti.Set()
                      End Try
                  End Sub)
        If Not bitti.Wait(TimeSpan.FromMinutes(2)) Then
            ' An unanswered dialog holds the UI thread: close every open form so that the next tests can run.
            Kurtar = True
            bitti.Wait(TimeSpan.FromSeconds(30))
            Kurtar = False
            Throw New TimeoutException("The form did not finish (an unanswered dialog?)")
        End If
        If hata IsNot Nothing Then Throw New Exception(hata.Message, hata)
    End Sub

    Private Sub Baslat()
        Dim port As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start() : port = CType(l.LocalEndpoint, Net.IPEndPoint).Port : l.Stop()
        Dim veri = Path.Combine(Path.GetTempPath(), "lannotra-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(veri)
        Dim psi As New ProcessStartInfo("dotnet", String.Format("""{0}"" --port {1} --data ""{2}"" --init ETAMASTER=""{3}"" --init ETASIRKET=""{4}""",
            Path.Combine(Kok, "stubs/SqlServer/bin/Debug/net10.0/SqlServer.dll"), port, veri,
            Path.Combine(Kok, "src/Sql/Master.sql"), Path.Combine(Kok, "src/Sql/Sirket.sql"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Sunucu = Process.Start(psi)
        Sunucu.BeginErrorReadLine()
        AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf Durdur
        AddHandler AppDomain.CurrentDomain.ProcessExit, AddressOf Durdur
        Do
            Dim satir = Sunucu.StandardOutput.ReadLine()
            If satir Is Nothing Then Throw New Exception("SQL Server stand-in did not start")
            If satir.Trim() = "ready" Then Exit Do
        Loop

        ' The program's own settings, pointed at the test server.
        Dim ayar As New NameValueCollection
        For Each e In XDocument.Load(Path.Combine(Kok, "src/App.config")).Descendants("add")
            ayar(e.@key) = e.@value
        Next
        ayar("SqlPort") = port.ToString()
        ayar("LayoutKlasoru") = Path.Combine(veri, "Layout")

        Dim hazir As New ManualResetEventSlim
        Dim hata As Exception = Nothing
        UiThread = New Thread(Sub()
                                  Try
                                      LannoTra.Baslangic.Hazirla(ayar)
                                      Dim t As New Windows.Forms.Timer With {.Interval = 30}
                                      AddHandler t.Tick, AddressOf Denetle
                                      t.Start()
                                  Catch ex As Exception
                                      hata = ex
                                  End Try
                                  hazir.Set()
                                  For Each islem In Isler.GetConsumingEnumerable()
                                      islem()
                                  Next
                              End Sub)
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.IsBackground = True
        UiThread.Start()
        hazir.Wait()
        If hata IsNot Nothing Then Throw New Exception("Start failed: " & hata.Message, hata)
    End Sub

    Private Sub Durdur(sender As Object, e As EventArgs)
        If Not Sunucu.HasExited Then Sunucu.Kill()
    End Sub

    ''' <summary>When a form of type T opens (a dialog the code shows), runs islem on it once.</summary>
    Public Sub Acilinca(Of T As Form)(islem As Action(Of T))
        Bekleyenler.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) islem(CType(f, T))))
    End Sub

    ''' <summary>Forgets the recorded messages, answers and awaited dialogs.</summary>
    Public Sub Temizle()
        Mesajlar.Clear() : Yanitlar.Clear() : Bekleyenler.Clear()
    End Sub

    Private Kurtar As Boolean

    Private Sub Denetle(sender As Object, e As EventArgs)
        If Kurtar Then
            For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                f.Close()
            Next
            Return
        End If
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Mesajlar.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Yanitlar.Count > 0, Yanitlar.Dequeue(), DialogResult.OK)
                f.Close()
            ElseIf f.Visible Then
                Dim bekleyen = Bekleyenler.FirstOrDefault(Function(b) b.Key Is f.GetType())
                If bekleyen.Key IsNot Nothing Then
                    Bekleyenler.Remove(bekleyen)
                    bekleyen.Value.Invoke(f)
                End If
            End If
        Next
    End Sub

    ''' <summary>Lets the form process its pending messages (Load, timers, posted work).</summary>
    Public Sub Bekle(Optional ms As Integer = 200)
        Dim son = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < son
    End Sub

    ''' <summary>Opens a screen from the start's main menu, as a user does, and returns it.</summary>
    Public Function MenudenAc(grup As String, baslik As String) As Form
        Dim onceki = Application.OpenForms.Cast(Of Form)().ToList()
        Dim menu As New LannoTra.FrmAnaMenu
        Dim ust = menu.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().First(Function(m) m.Text = grup)
        ust.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(m) m.Text = baslik).PerformClick()
        Bekle()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) Not onceki.Contains(f))
    End Function

    ''' <summary>Starts a new slip from the slip list through the type picker: a double-click on the type whose code and
    ''' text begin with ara, in the list the picker shows unsearched. On a transfer slip the picker offers transfer types
    ''' only, so another slip is focused first.</summary>
    Public Function YeniFis(ara As String) As LannoTra.FrmStkFis
        Dim liste = CType(MenudenAc("Stok Fişleri", "Stok Fiş Listesi"), LannoTra.FrmListStkFis)
        Dim gv = liste.GridViewFisListesi
        gv.FocusedRowHandle = Enumerable.Range(0, gv.DataRowCount).Where(Function(i) Not CBool(gv.GetRowCellValue(i, "STKFISDEPOBIT"))).DefaultIfEmpty(-1).First()
        Acilinca(Of LannoTra.FrmStkFisTipList)(Sub(t)
                                                   Dim tv = t.GridView1
                                                   tv.FocusedRowHandle = Enumerable.Range(0, tv.DataRowCount).First(Function(i) (tv.GetRowCellValue(i, "STKFTKOD") & " " & tv.GetRowCellValue(i, "STKFTACIKLAMA")).StartsWith(ara))
                                                   GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(t.GridControl1.Controls.OfType(Of DataGridView)().First(), {EventArgs.Empty})
                                               End Sub)
        liste.btnYeniUrunFisi.PerformClick()
        Bekle()
        Assert.False(liste.IsDisposed)
        liste.Close()
        Return Application.OpenForms.OfType(Of LannoTra.FrmStkFis)().Last()
    End Function

    ''' <summary>Picks a value from a look-up editor's drop-down list as a user does: opens the list and clicks the
    ''' row that shows the value's text.</summary>
    Public Sub AcilirdanSec(edit As DevExpress.XtraEditors.LookUpEdit, deger As Object)
        Dim metin = Convert.ToString(edit.Properties.GetDisplayValueByKeyValue(deger))
        edit.ShowPopup()
        Dim drop = CType(GetType(DevExpress.XtraEditors.PopupBaseEdit).GetField("drop", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(edit), ToolStripDropDown)
        Dim g = CType(CType(drop.Items(0), ToolStripControlHost).Control, DataGridView)
        Dim r = g.Rows.Cast(Of DataGridViewRow)().First(Function(x) x.Cells.Cast(Of DataGridViewCell)().Any(Function(c) Convert.ToString(c.Value) = metin))
        g.CurrentCell = r.Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, r.Index)})
        Bekle(50)
    End Sub

    ''' <summary>Runs SQL on a connection of its own (to put test data in and read results back).</summary>
    Public Function Sorgu(sql As String, ParamArray degerler() As Object) As DataTable
        Using bag As New SqlConnection(ObredexCommon.Islemler.Command.Connection.ConnectionString), da As New SqlDataAdapter(sql, bag)
            For i = 0 To degerler.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, degerler(i))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function
End Module
