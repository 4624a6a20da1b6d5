' Stand-in for DevExpress.Data.Filtering (commercial, not served): a criteria is kept as its text in the criteria
' language; ToRowFilter turns the common forms into DataView.RowFilter syntax; FormatConditionRuleExpression holds one.
Imports System.Text.RegularExpressions

Namespace DevExpress.Data.Filtering

    Public Class CriteriaOperator
        Private ReadOnly text As String

        Private Sub New(text As String)
            Me.text = text
        End Sub

        ' Nothing for an empty text, as in the real suite.
        Public Shared Function Parse(criteria As String, ParamArray parameters As Object()) As CriteriaOperator
            If String.IsNullOrWhiteSpace(criteria) Then Return Nothing
            Return New CriteriaOperator(criteria.Trim())
        End Function

        Public Shared Function [And](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Dim parts = operands.Where(Function(o) o IsNot Nothing).ToList()
            If parts.Count = 0 Then Return Nothing
            If parts.Count = 1 Then Return parts(0)
            Return New CriteriaOperator(String.Join(" And ", parts.Select(Function(p) "(" & p.text & ")")))
        End Function

        Public Overrides Function ToString() As String
            Return text
        End Function

        ' The criteria in DataView.RowFilter syntax.
        Friend Function ToRowFilter() As String
            Dim s = text
            s = Regex.Replace(s, "Contains\(\s*(\[[^\]]+\])\s*,\s*'((?:[^']|'')*)'\s*\)", "$1 LIKE '%$2%'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "StartsWith\(\s*(\[[^\]]+\])\s*,\s*'((?:[^']|'')*)'\s*\)", "$1 LIKE '$2%'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "EndsWith\(\s*(\[[^\]]+\])\s*,\s*'((?:[^']|'')*)'\s*\)", "$1 LIKE '%$2'", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "IsNullOrEmpty\(\s*(\[[^\]]+\])\s*\)", "($1 IS NULL OR $1 = '')", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "(\[[^\]]+\])\s+Between\s*\(\s*([^,]+?)\s*,\s*([^)]+?)\s*\)", "($1 >= $2 AND $1 <= $3)", RegexOptions.IgnoreCase)
            s = s.Replace("==", "=").Replace("!=", "<>").Replace("&&", " AND ").Replace("||", " OR ")
            Return s
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors
    Public MustInherit Class FormatConditionRuleBase
    End Class

    ' A grid format rule: rows where Expression holds get Appearance.
    Public Class FormatConditionRuleExpression
        Inherits FormatConditionRuleBase
        Public Property Expression As String
        Public Property PredefinedName As String
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
    End Class
End Namespace
