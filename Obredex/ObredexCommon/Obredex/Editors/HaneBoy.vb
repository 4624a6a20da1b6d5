Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Namespace ObredexCommon.Obredex.Editors.HaneBoy

    ''' <summary>How a number column is edited: None/Hidden keep the column's editor, the others give it a
    ''' calculator editor in the same format.</summary>
    Public Enum ButtonType
        None = 0
        Hidden = 1
        Normal = 2
        Standart = 3
        Numeric = 4
        Mik = 5
        Buton02 = 6
    End Enum

    ''' <summary>Number formats of columns and editors (the format is Islemler.HaneBoy.Miktar/Fiyat/Tutar, e.g. "n2").</summary>
    Public Module HaneBoyAyarlari

        ''' <summary>Shows a grid or tree column's numbers in the format.</summary>
        Sub Column(Kolon As Object, Format As String, Optional Tip As ButtonType = ButtonType.None)
            Dim Bicim As FormatInfo = If(TypeOf Kolon Is DevExpress.XtraTreeList.Columns.TreeListColumn, Kolon.Format, Kolon.DisplayFormat)
            Bicim.FormatType = FormatType.Numeric
            Bicim.FormatString = Format
            If Tip <> ButtonType.None AndAlso Tip <> ButtonType.Hidden AndAlso Kolon.ColumnEdit Is Nothing Then
                Dim Hesap As New RepositoryItemCalcEdit
                Bicimle(Hesap, Format)
                Kolon.ColumnEdit = Hesap
            End If
        End Sub

        ''' <summary>Shows and edits a calculator editor's number in the format.</summary>
        Sub CalcEdit(Editor As CalcEdit, Format As String)
            Bicimle(Editor.Properties, Format)
        End Sub

        Private Sub Bicimle(Ozellik As RepositoryItemCalcEdit, Format As String)
            For Each b In {Ozellik.DisplayFormat, Ozellik.EditFormat}
                b.FormatType = FormatType.Numeric
                b.FormatString = Format
            Next
        End Sub
    End Module

End Namespace
