Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Namespace ObredexCommon.Obredex.Data.Eta.Repository

    ''' <summary>Fills a combo with the company's stock units (STKBIRIM.STKBIRIMKOD).</summary>
    Public Class StkBirimCombo
        Sub New(_Command As SqlCommand, Combo As ComboBoxEdit)
            ' Clearing first means that filling the same combo again does not repeat the units.
            Combo.Properties.Items.Clear()
            Using dr = Komut(_Command, "SELECT STKBIRIMKOD FROM " & S("STKBIRIM") & " WITH(NOLOCK) ORDER BY STKBIRIMKOD").ExecuteReader()
                While dr.Read()
                    ' Units are trimmed and come in code order.
                    Combo.Properties.Items.Add(dr(0).ToString.Trim)
                End While
            End Using
        End Sub
    End Class

End Namespace
