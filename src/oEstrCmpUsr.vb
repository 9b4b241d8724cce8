Option Strict Off
Option Explicit On

Friend Class oEstrCmpUsr
End Class
