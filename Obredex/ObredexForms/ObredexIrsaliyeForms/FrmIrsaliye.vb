Imports ObredexCommon.Obredex.Enums

Namespace ObredexIrsaliyeForms
    ''' <summary>A waybill (IRSFIS header, IRSHAR lines), shown read-only.</summary>
    Public Class FrmIrsaliye
        Inherits ObredexForms.FrmBelge

        Public Sub New()
            MyBase.New("İrsaliye")
        End Sub

        ''' <summary>Shows the waybill with reference number refNo.</summary>
        Public Sub eski_irsaliye(refNo As Integer)
            Yukle("IRSFIS", "IRSHAR", "REFNO", refNo)
        End Sub

        ''' <summary>Shows the waybill that the stock slip stkRefNo was made from (the calling module is the stock module).</summary>
        Public Sub Eski_Entegre(stkRefNo As Integer, modul As Moduller)
            Yukle("IRSFIS", "IRSHAR", "STKREFNO", stkRefNo)
        End Sub
    End Class
End Namespace
