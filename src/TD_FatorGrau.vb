Option Strict Off
Option Explicit On

''' <summary>
''' Factor and grade of the profile formula (declared, not yet read by any routine).
''' </summary>
Friend Structure TD_FatorGrau
    Dim CodFator As String
    Dim NroGrau As Short
End Structure
