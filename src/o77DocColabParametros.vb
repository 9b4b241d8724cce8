Option Strict Off
Option Explicit On

Friend Class o77DocColabParametros
End Class
