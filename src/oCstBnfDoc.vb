Option Strict Off
Option Explicit On

Friend Class oCstBnfDoc
End Class
