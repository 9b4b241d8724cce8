Option Strict Off
Option Explicit On

''' <summary>
''' A rectangle in pixels (left, top, width, height).
''' </summary>
Friend Structure tRECT
    Dim left As Integer
    Dim top As Integer
    Dim width As Integer
    Dim height As Integer
End Structure
