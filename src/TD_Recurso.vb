Option Strict Off
Option Explicit On

''' <summary>
''' A resource (screen group) of the module and the privilege string the user holds on it.
''' </summary>
Friend Structure TD_Recurso
    Dim CodRecurso As String
    Dim Privilegio As String
End Structure
