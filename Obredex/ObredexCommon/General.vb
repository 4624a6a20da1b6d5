Imports ObredexCommon.Obredex.Enums
Imports ObredexCommon.Obredex.Enums.Eta

Namespace ObredexCommon

    ''' <summary>Shortcuts on the program's own command (Islemler.Command).</summary>
    Public Module General
        ''' <summary>Writes the record log (see Obredex.Data.Eta.Genel.SetSirketLog).</summary>
        Sub SetSirketLog(Modul As Moduller, KulKod As String, RefNo As Integer, Kod As String, KytTipi As SirlogKytTipi, Konu As SirlogKonu)
            Call New Obredex.Data.Eta.Genel(Islemler.Command).SetSirketLog(Modul, KulKod, RefNo, Kod, KytTipi, Konu)
        End Sub

        ''' <summary>Shows an error with the program's title (src calls it unqualified).</summary>
        Sub Hata(ex As Exception)
            Call New Obredex.Editors.Messages(Islemler.ApplicationName).Hata(ex)
        End Sub
    End Module

End Namespace
