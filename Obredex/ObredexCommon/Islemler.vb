Imports System.Data.SqlClient

Namespace ObredexCommon

    ''' <summary>The program's shared state: the start fills these from App.config and the database.</summary>
    Public Module Islemler
        ''' <summary>Command on an open connection to the server (current database: the company one).</summary>
        Public Command As SqlCommand
        Public SirketName As String = ""
        Public MasterName As String = ""
        Public KulKod As String = ""
        Public KulInfo As New KulBilgi
        Public KulSevNo As Integer
        Public ApplicationName As String = ""
        ''' <summary>Folder where grid layouts are saved (ends with a separator or not, both work).</summary>
        Public LayoutPath As String = ""
        Public Config As New List(Of ModulAyar) From {New ModulAyar}
        Public HaneBoy As New HaneBoyAyar
        Public Ozellikler As New KulOzellik
        Public CalismaTarihi As Date = Date.Today
        Public Path As New Yollar
        ''' <summary>Users (KULKOD, KULADI) for user pickers.</summary>
        Public DtKullanicilar As DataTable
    End Module

    ''' <summary>The user row of the master database.</summary>
    Public Class KulBilgi
        Public Property KULKOD As String = ""
        Public Property KULADI As String = ""
        Public Property KULYETKIKOD As String = ""
        Public Property KULKISITKOD As String = ""
        Public Property KULSEVNO As Integer
    End Class

    ''' <summary>Which modules the company uses.</summary>
    Public Class ModulAyar
        Public Property MdlCari As Boolean = True
        Public Property MdlFatura As Boolean = True
        Public Property MdlIrsaliye As Boolean = True
        Public Property MdlSiparis As Boolean = True
        Public Property MdlSatinAlma As Boolean = True
        Public Property MdlSatinAlmaTalep As Boolean = True
        Public Property MdlSatinAlmaSiparis As Boolean = True
        Public Property MdlUretim As Boolean = True
        Public Property MdlUrun As Boolean = True
    End Class

    ''' <summary>Number formats (.NET format strings, e.g. "n2") for quantities, prices and amounts.</summary>
    Public Class HaneBoyAyar
        Public Property Miktar As String = "n2"
        Public Property Fiyat As String = "n4"
        Public Property Tutar As String = "n2"
    End Class

    ''' <summary>The user's defaults written onto new slips.</summary>
    Public Class KulOzellik
        Public Property IsyeriKodu As Integer = 1
        Public Property MasrafMerkezi As String = ""
    End Class

    Public Class Yollar
        ''' <summary>Folder of the lot documents (ends with a separator).</summary>
        Public Property PartiPath As String = ""
    End Class

End Namespace
