Option Strict Off
Option Explicit On

Friend Class oMatrExterna
End Class
