Option Strict Off
Option Explicit On

Friend Class oSelecRescisao
End Class
