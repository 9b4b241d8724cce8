Option Strict Off
Option Explicit On

''' <summary>
''' State of an open child register screen: Modo (1 include, 2 edit) and Status (-1 closed).
''' </summary>
Friend Structure TD_TelaAberta
    Dim Modo As Short
    Dim Status As Short
End Structure
