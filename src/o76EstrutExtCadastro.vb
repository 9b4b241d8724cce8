Option Strict Off
Option Explicit On

Friend Class o76EstrutExtCadastro
End Class
