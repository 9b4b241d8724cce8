Option Strict Off
Option Explicit On

''' <summary>
''' Job information kept for the open register screen (declared, not yet read by any screen).
''' </summary>
Friend Structure TD_InfoCargo
    Dim CodCargo As String
End Structure
