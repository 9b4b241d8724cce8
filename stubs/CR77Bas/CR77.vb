' Stand-in for CR77Bas (suite basic module library): fEmissDocum imports its module CR77 and calls
' nothing of it.
Namespace CR77Bas

    Public Module CR77
    End Module

End Namespace
