' Stand-in for ADODB (COM): placeholder, filled by the ADODB stub work.
Namespace ADODB
    Public Class Placeholder
    End Class
End Namespace
