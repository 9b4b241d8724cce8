Option Strict Off
Option Explicit On

Friend Class oSauLotacCargo
End Class
