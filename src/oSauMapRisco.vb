Option Strict Off
Option Explicit On

Friend Class oSauMapRisco
End Class
