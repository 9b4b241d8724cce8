Option Strict Off
Option Explicit On

''' <summary>
''' Working hours kept for the open register screen (declared, not yet read by any screen).
''' </summary>
Friend Structure TD_CargaHoraria
    Dim HorasMes As Double
End Structure
