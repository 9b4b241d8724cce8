Option Strict Off
Option Explicit On

Friend Class o77EmlControleAviso
End Class
