Option Strict Off
Option Explicit On

Friend Class o77DocColabDetalhe
End Class
