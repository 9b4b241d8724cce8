Option Strict Off
Option Explicit On

''' <summary>
''' One competence factor of a job: company, identification, factor group, factor and grade.
''' </summary>
Friend Structure TD_FatorCargo
    Dim CdEmp As String
    Dim CdId As String
    Dim CdGrpFt As String
    Dim CdFt As String
    Dim CdGrau As Short
End Structure
