Namespace My
    ''' <summary>The start: prepares the session (Baslangic.Hazirla), then shows the main menu.</summary>
    Partial Friend Class MyApplication
        Public Sub New()
            ' Windows authentication mode makes My.User report the Windows account that started
            ' the program.
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            IsSingleInstance = False
            EnableVisualStyles = True
            ' The process ends as soon as FrmAnaMenu closes, even if other forms are still open.
            ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            MainForm = New FrmAnaMenu
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Try
                Baslangic.Hazirla()
            Catch ex As Exception
                MessageBox.Show("Veritabanına bağlanılamadı: " & ex.Message, "LannoTra", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Cancelling Startup ends the application before OnCreateMainForm runs, so the
                ' main menu is never built without a prepared session.
                e.Cancel = True
            End Try
        End Sub
    End Class
End Namespace
