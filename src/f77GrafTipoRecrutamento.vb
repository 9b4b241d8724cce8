Option Strict Off
Option Explicit On

''' <summary>
''' Gráficos de Fontes de Recrutamento: the chart dialog of candidates by source of recruitment in a period (f77GrafPeriodo).
''' </summary>
Friend Class f77GrafTipoRecrutamento
    Inherits f77GrafPeriodo

    Public Sub New()
        MyBase.New("Gráficos de Fontes de Recrutamento", "Fonte de Recrutamento", "PESSOA_CANDIDATO.pcaDataRecrutamento", "rsgrtr")
    End Sub

End Class
