Option Strict Off
Option Explicit On

Friend Class oSauASO
End Class
