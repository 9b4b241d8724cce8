Option Strict Off
Option Explicit On

''' <summary>
''' Gráficos Desligamentos/Rescisões: the chart dialog of the terminations of a period (f77GrafPeriodo).
''' </summary>
Friend Class f77GrafRescisao
    Inherits f77GrafPeriodo

    Public Sub New()
        MyBase.New("Gráficos Desligamentos/Rescisões", "Motivo de Desligamento", "SELECAO_RESCISAO.rscDataRescisao", "rsgrrs")
    End Sub

End Class
