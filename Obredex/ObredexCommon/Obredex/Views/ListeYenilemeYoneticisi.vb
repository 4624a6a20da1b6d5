Imports System.Threading.Tasks
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid

Namespace ObredexCommon.Obredex.Views

    ''' <summary>Refreshes a list form's grid: on demand (YenileAsync) and every few seconds while the form is
    ''' open, keeping the focused row. Forms opened as pickers ("Dialog") are not refreshed on their own.</summary>
    Public Class ListeYenilemeYoneticisi
        Private ReadOnly View As GridView
        Private ReadOnly Yenile As Func(Of Task)
        Private WithEvents Zamanlayici As Timer
        Private Calisiyor As Boolean

        Sub New(form As Form, barManager As BarManager, ribbonControl As Bar, gridView As GridView, durum As String,
                yenileAction As Func(Of Task), Optional saniye As Integer = 300, Optional ayarlanabilir As Boolean = False)
            View = gridView
            Yenile = yenileAction
            If saniye > 0 AndAlso durum <> "Dialog" Then
                Zamanlayici = New Timer With {.Interval = saniye * 1000, .Enabled = True}
                AddHandler form.FormClosed, Sub() Zamanlayici.Dispose()
            End If
        End Sub

        ''' <summary>Runs the form's refresh; with OdakKoru the same row position stays focused.</summary>
        Async Function YenileAsync(OdakKoru As Boolean) As Task
            If Calisiyor Then Return
            Calisiyor = True
            Try
                Dim Odak = View.FocusedRowHandle, Ust = View.TopRowIndex
                Await Yenile()
                If OdakKoru AndAlso Odak >= 0 AndAlso View.DataRowCount > 0 Then
                    View.FocusedRowHandle = Math.Min(Odak, View.DataRowCount - 1)
                    View.TopRowIndex = Ust
                End If
            Finally
                Calisiyor = False
            End Try
        End Function

        Private Async Sub Zamanlayici_Tick(sender As Object, e As EventArgs) Handles Zamanlayici.Tick
            If View.IsEditing Then Return
            Try
                Await YenileAsync(True)
            Catch
                ' an automatic refresh that fails waits for the next tick; the user's own refresh shows the error
            End Try
        End Sub
    End Class

End Namespace
