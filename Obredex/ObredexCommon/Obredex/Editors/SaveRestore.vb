Imports System.IO
Imports DevExpress.XtraEditors

Namespace ObredexCommon.Obredex.Editors

    ''' <summary>Keeps each user's layout of a grid view, tree or splitter: EventObject restores the saved
    ''' layout now and saves it again when the form closes. Files: LayoutPath\KulKod\name.control.xml</summary>
    Public Class SaveRestore
        Private ReadOnly Klasor As String

        Sub New(LayoutPath As String, KulKod As String)
            Klasor = System.IO.Path.Combine(If(LayoutPath, ""), If(KulKod, ""))
        End Sub

        ''' <summary>Obje: a GridView/BandedGridView, TreeList or SplitContainerControl; Ad: the caller's key (usually the form name).</summary>
        Sub EventObject(Obje As Object, Ad As String)
            Dim Dosya = System.IO.Path.Combine(Klasor, Ad & "." & Obje.Name & ".xml")
            Dim Bolucu = TryCast(Obje, SplitContainerControl)
            Try
                If File.Exists(Dosya) Then
                    If Bolucu IsNot Nothing Then Bolucu.SplitterPosition = CInt(File.ReadAllText(Dosya)) Else Obje.RestoreLayoutFromXml(Dosya)
                End If
            Catch
                File.Delete(Dosya) ' an unreadable layout is dropped, the designer's layout stays
            End Try
            Dim Kontrol As Control = If(TypeOf Obje Is Control, DirectCast(Obje, Control), CType(Obje.GridControl, Control))
            Dim Kaydet = Sub()
                             Directory.CreateDirectory(Klasor)
                             If Bolucu IsNot Nothing Then File.WriteAllText(Dosya, Bolucu.SplitterPosition.ToString) Else Obje.SaveLayoutToXml(Dosya)
                         End Sub
            FormaBagla(Kontrol, Kaydet)
        End Sub

        ''' <summary>Runs Kaydet when the control's form closes (the form is looked up once the control has one).</summary>
        Private Shared Sub FormaBagla(Kontrol As Control, Kaydet As Action)
            Dim Form = Kontrol.FindForm()
            If Form IsNot Nothing Then
                AddHandler Form.FormClosed, Sub() Kaydet()
                Return
            End If
            Dim Bekle As EventHandler = Nothing
            Bekle = Sub()
                        If Kontrol.FindForm() Is Nothing Then Return
                        RemoveHandler Kontrol.HandleCreated, Bekle
                        FormaBagla(Kontrol, Kaydet)
                    End Sub
            AddHandler Kontrol.HandleCreated, Bekle
        End Sub
    End Class

End Namespace
