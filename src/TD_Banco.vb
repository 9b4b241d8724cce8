Option Strict Off
Option Explicit On

''' <summary>
''' A bank found by o77CadRequisVaga.GetInfoBanco: Retorno1 code, Retorno2 name, Retorno3 agency,
''' Retorno4 account (all empty when the bank is not found).
''' </summary>
Friend Structure TD_Banco
    Dim Retorno1 As String
    Dim Retorno2 As String
    Dim Retorno3 As String
    Dim Retorno4 As String
End Structure
