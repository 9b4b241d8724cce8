Option Strict Off
Option Explicit On

Friend Class o77CadCadastroEmail
End Class
