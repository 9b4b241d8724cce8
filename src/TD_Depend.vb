Option Strict Off
Option Explicit On

''' <summary>
''' Rules of a dependant as the dependants grid worked them out: whether it counts for income tax
''' (IRRF) and for family allowance (SF).
''' </summary>
Friend Structure TD_Depend
    Dim ValidoIRRF As Boolean
    Dim ValidoSF As Boolean
End Structure
