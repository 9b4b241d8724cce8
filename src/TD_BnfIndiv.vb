Option Strict Off
Option Explicit On

''' <summary>
''' The benefit being changed on the batch screens: benefit, plan and bracket (codes and names) and
''' the dependant number.
''' </summary>
Friend Structure TD_BnfIndiv
    Dim CodBenef As String
    Dim DenomBnf As String
    Dim CodPlano As String
    Dim DenomPln As String
    Dim CodFaixa As Short
    Dim TitFaixa As String
    Dim NroDepend As Short
End Structure
