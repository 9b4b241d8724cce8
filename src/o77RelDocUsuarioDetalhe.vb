Option Strict Off
Option Explicit On

Friend Class o77RelDocUsuarioDetalhe
End Class
