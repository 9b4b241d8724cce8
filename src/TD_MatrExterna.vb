Option Strict Off
Option Explicit On

''' <summary>
''' A registration number (MATRICULA_EXTERNA) to be created for a person: company, key branch, branch,
''' registration grouping, candidate flag, number, person code and name.
''' </summary>
Friend Structure TD_MatrExterna
    Dim CodEmp As String
    Dim FilChave As Short
    Dim Filial As Short
    Dim Agrup As String
    Dim Cand As Short
    Dim NroMatr As Integer
    Dim CodPessoa As Integer
    Dim Nome As String
End Structure
