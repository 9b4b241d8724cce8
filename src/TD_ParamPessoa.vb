Option Strict Off
Option Explicit On

''' <summary>
''' Parameters of the person being admitted (the person code).
''' </summary>
Friend Structure TD_ParamPessoa
    Dim lCodPess As Integer
End Structure
