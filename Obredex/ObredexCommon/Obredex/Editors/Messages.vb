Namespace ObredexCommon.Obredex.Editors

    ''' <summary>The program's message boxes, titled with the application name.</summary>
    Public Class Messages
        ''' <summary>
        ''' Title of every box this instance shows. It is fixed when the instance is built, so all
        ''' its messages share one caption.
        ''' </summary>
        Private ReadOnly Baslik As String

        ''' <summary>
        ''' These ReadOnly instance fields are set when the object is created and cannot change
        ''' afterwards. They are the texts meant for Mesaj and Sor.
        ''' </summary>
        Public ReadOnly Saved As String = "Kayıt başarıyla kaydedildi."
        Public ReadOnly Deleted As String = "Kayıt başarıyla silindi."
        Public ReadOnly AskSave As String = "Kaydetmek istiyor musunuz?"
        Public ReadOnly AskSaveAs As String = "Farklı kaydetmek istiyor musunuz?"
        Public ReadOnly AskCloseSave As String = "Kaydedilmemiş değişiklikler var. Kaydetmeden kapatmak istiyor musunuz?"
        Public ReadOnly AskClose As String = "Kapatmak istiyor musunuz?"
        Public ReadOnly AskNew As String = "Yeni kayıt açmak istiyor musunuz?"
        Public ReadOnly AskDelete As String = "Kaydı silmek istiyor musunuz?"
        Public ReadOnly AskAdd As String = "Eklemek istiyor musunuz?"
        Public ReadOnly Seviye As String = "Bu kaydın seviyesi sizin seviyenizden yüksek: işlem yapamazsınız."

        Sub New(Optional _ApplicationName As String = Nothing)
            ' The two-argument If falls back to Islemler.ApplicationName only when the argument is
            ' Nothing.
            Baslik = If(_ApplicationName, Islemler.ApplicationName)
        End Sub

        Sub Hata(ex As Exception)
            ' Only the exception's Message reaches the user. Its type, stack trace and inner
            ' exceptions are not shown.
            Hata(ex.Message)
        End Sub

        Sub Hata(Metin As String)
            MessageBox.Show(Metin, Baslik, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>Tells the user something; Uyari shows it as a warning.</summary>
        Sub Mesaj(Metin As String, Optional Uyari As Boolean = False)
            ' There is only an OK button, and the call blocks until the box is closed.
            MessageBox.Show(Metin, Baslik, MessageBoxButtons.OK, If(Uyari, MessageBoxIcon.Warning, MessageBoxIcon.Information))
        End Sub

        ''' <summary>Asks; OK is yes. Uyari shows a warning icon and makes Cancel the default.</summary>
        Function Sor(Metin As String, Optional Uyari As Boolean = False) As DialogResult
            ' A caller checks for DialogResult.OK. Closing with Esc or the title bar's X gives
            ' Cancel. With Uyari, Enter lands on Cancel, so a warning question is not confirmed by
            ' accident.
            Return MessageBox.Show(Metin, Baslik, MessageBoxButtons.OKCancel, If(Uyari, MessageBoxIcon.Warning, MessageBoxIcon.Question),
                                   If(Uyari, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1))
        End Function
    End Class

End Namespace
