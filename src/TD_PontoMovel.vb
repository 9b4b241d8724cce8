Option Strict Off
Option Explicit On

''' <summary>
''' The person data sent to the mobile time clock (customer CST0003): name, CPF, PIS, mobile phone,
''' e-mail and state.
''' </summary>
Friend Structure TD_PontoMovel
    Dim Name As String
    Dim CPF As String
    Dim PIS As String
    Dim Cell As String
    Dim Email As String
    Dim State As String
End Structure
