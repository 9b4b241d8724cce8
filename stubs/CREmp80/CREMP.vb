' Stands in for CREmp80 (the suite's company selector control, CREMP): the same control as
' CRSelEmp80.CREMP (a list of the companies of EMPRESA; choosing one sets CR_CodEmpresa and raises
' Resposta(True)), under the other library name some screens use.
Namespace CREmp80

    Public Class CREMP
        Inherits CRSelEmp80.CREMP
    End Class

End Namespace
