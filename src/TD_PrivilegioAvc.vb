Option Strict Off
Option Explicit On

''' <summary>
''' Privilege strings of the job-description screens.
''' </summary>
Friend Structure TD_PrivilegioAvc
    Dim CargoDescr As String
End Structure
