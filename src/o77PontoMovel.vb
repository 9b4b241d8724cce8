Option Strict Off
Option Explicit On

Friend Class o77PontoMovel
End Class
