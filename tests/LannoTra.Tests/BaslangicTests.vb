Imports ObredexCommon

Public Class BaslangicTests
    <Fact>
    Public Sub Baslangic_AyarlardakiKullaniciyiVeritabanindanYukler()
        ' Startup has already opened the shared connection on the expected database and loaded
        ' ADMIN as the current user. Its permission code is also ADMIN, and it has a row in
        ' DtKullanicilar.
        Ortam.UI(Sub()
                     Assert.Equal(ConnectionState.Open, Islemler.Command.Connection.State)
                     Assert.Equal("ETASIRKET", Islemler.Command.Connection.Database)
                     Assert.Equal("ADMIN", Islemler.KulInfo.KULKOD)
                     Assert.Equal("ADMIN", Islemler.KulInfo.KULYETKIKOD)
                     Assert.Contains(Islemler.DtKullanicilar.Rows.Cast(Of DataRow)(), Function(r) r!KULKOD = "ADMIN")
                 End Sub)
    End Sub
End Class
