Option Strict Off
Option Explicit On

''' <summary>
''' State shared by the pre-registration screens: sCadBasico flags a changed person (Status 2) or
''' a new one (Status 1, with its registration number and name) and sPessAcesso reloads its list
''' on the next activation.
''' </summary>
Module S_PreCadastro
    Public Structure TD_CPes
        Public Status As Short
        Public MATRIC As Integer
        Public Nome As String
    End Structure

    Public CPes As TD_CPes
End Module
