Option Strict Off
Option Explicit On

''' <summary>
''' Module options read at start: batch admission, document linking, warning days before a selection
''' process ends, and the password rules.
''' </summary>
Friend Structure TD_Opcoes
    Dim LoteInformacoes As Short
    Dim RotVincDocColab As Short
    Dim DiasTerminoProcSel As Short
    Dim TamMinSenha As Short
    Dim SalvaUltNSenha As Short
End Structure
