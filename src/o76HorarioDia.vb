Option Strict Off
Option Explicit On

Friend Class o76HorarioDia
End Class
