Option Strict Off
Option Explicit On

Friend Class o76EDTabulaImp
End Class
