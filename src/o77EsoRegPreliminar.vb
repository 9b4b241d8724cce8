Option Strict Off
Option Explicit On

Friend Class o77EsoRegPreliminar
End Class
