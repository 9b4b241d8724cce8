Option Strict Off
Option Explicit On

Friend Class o76TabSalRef
End Class
