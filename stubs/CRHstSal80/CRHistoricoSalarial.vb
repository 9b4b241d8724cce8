' Stand-in for CRHstSal80 (suite salary-history library). f76CadFuncional creates a
' CRHistoricoSalarial and declares a crEnumHSTipoRetorno but calls no member of either; the salary
' history rows (RGL_HISTORICO_SALARIAL) are written by the program's own code (sSelAdm).
Namespace CRHstSal80

    Public Class CRHistoricoSalarial
    End Class

    ''' <summary>Outcome of a salary-history write: none, written, refused.</summary>
    Public Enum crEnumHSTipoRetorno
        crHSNenhum = 0
    End Enum

End Namespace
