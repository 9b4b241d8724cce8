' Stand-in for CRFCNT (suite function library): sLoteInfoAdm imports its module crFcnt and calls
' nothing of it.
Namespace CRFCNT

    Public Module crFcnt
    End Module

End Namespace
