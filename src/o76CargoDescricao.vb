Option Strict Off
Option Explicit On

Friend Class o76CargoDescricao
End Class
