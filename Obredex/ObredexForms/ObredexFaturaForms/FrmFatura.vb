Imports ObredexCommon.Obredex.Enums

Namespace ObredexFaturaForms
    ''' <summary>An invoice (FATFIS header, FATHAR lines), shown read-only.</summary>
    Public Class FrmFatura
        Inherits ObredexForms.FrmBelge

        Public Sub New()
            MyBase.New("Fatura")
        End Sub

        ''' <summary>Shows the invoice with reference number refNo.</summary>
        Public Sub EskiFatura(refNo As Integer)
            Yukle("FATFIS", "FATHAR", "REFNO", refNo)
        End Sub

        ''' <summary>Shows the invoice that the stock slip stkRefNo was made from (the calling module is the stock module).</summary>
        Public Sub Eski_Entegre(stkRefNo As Integer, modul As Moduller)
            Yukle("FATFIS", "FATHAR", "STKREFNO", stkRefNo)
        End Sub
    End Class
End Namespace
