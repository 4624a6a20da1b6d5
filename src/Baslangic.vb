Imports System.Configuration
Imports System.Data.SqlClient
Imports ObredexCommon

''' <summary>
''' The start: fills ObredexCommon.Islemler from App.config and the database. The host program's login is not
''' rebuilt; the configured user is used.
''' </summary>
Public Module Baslangic
    ''' <summary>
    ''' A caller may pass its own settings; otherwise the appSettings of App.config are read. Each
    ''' key below is read once into the shared Islemler values.
    ''' </summary>
    Public Sub Hazirla(Optional ayar As Specialized.NameValueCollection = Nothing)
        If ayar Is Nothing Then ayar = ConfigurationManager.AppSettings
        Islemler.SirketName = ayar("SirketVeritabani")
        Islemler.MasterName = ayar("MasterVeritabani")
        Islemler.KulKod = ayar("KullaniciKodu")
        Islemler.ApplicationName = "LannoTra"
        ' SqlSunucu and SqlPort are joined as "host,port", the SQL Server form for a server with a
        ' port. The connection has pooling off and is opened once, then kept on Islemler.Command.
        Dim baglanti As New SqlConnection(New SqlConnectionStringBuilder With {
            .DataSource = ayar("SqlSunucu") & "," & ayar("SqlPort"), .InitialCatalog = Islemler.SirketName,
            .UserID = "sa", .Password = "sa", .PersistSecurityInfo = True, .Pooling = False}.ConnectionString)
        baglanti.Open()
        Islemler.Command = New SqlCommand("", baglanti)
        ' The layout folder sits under the executable's folder and ends with a separator.
        ' CreateDirectory does nothing if the folder already exists.
        Islemler.LayoutPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ayar("LayoutKlasoru")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Islemler.LayoutPath)
        Islemler.Path.PartiPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Parti") & IO.Path.DirectorySeparatorChar
        Islemler.CalismaTarihi = Date.Today

        Dim kullanicilar As New DataTable
        ' Every user row is loaded, and the configured user is then looked up in memory.
        Using da As New SqlDataAdapter("SELECT KULKOD, KULADI, KULYETKIKOD, KULKISITKOD, KULSEVNO FROM [" & Islemler.MasterName & "].dbo.KULLANICI", baglanti)
            da.Fill(kullanicilar)
        End Using
        ' Apostrophes are doubled so that a code containing one stays a valid DataTable.Select
        ' literal. A missing KullaniciKodu setting leaves KulKod Nothing, and Replace then throws.
        Dim kul = kullanicilar.Select("KULKOD = '" & Islemler.KulKod.Replace("'", "''") & "'").FirstOrDefault()
        If kul Is Nothing Then Throw New ApplicationException("Kullanıcı bulunamadı: " & Islemler.KulKod)
        ' Appending "" turns DBNull into an empty string for the text fields.
        Islemler.KulInfo = New KulBilgi With {.KULKOD = kul!KULKOD, .KULADI = kul!KULADI & "",
            .KULYETKIKOD = kul!KULYETKIKOD & "", .KULKISITKOD = kul!KULKISITKOD & "", .KULSEVNO = kul!KULSEVNO}
        Islemler.KulSevNo = Islemler.KulInfo.KULSEVNO
        ' Only the code and name columns are kept. Passing False does not remove duplicate rows.
        Islemler.DtKullanicilar = kullanicilar.DefaultView.ToTable(False, "KULKOD", "KULADI")
    End Sub
End Module
