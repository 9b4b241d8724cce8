Option Strict Off
Option Explicit On

Friend Class o77EstrutChefias
End Class
