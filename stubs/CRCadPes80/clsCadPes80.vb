' Stand-in for the modules clsCadPes80 and CRCadPessoal of CRCadPes80 (suite personnel registry
' library). The program only imports them (Imports CRCadPes80.clsCadPes80 / .CRCadPessoal) and
' calls nothing of them.
Namespace CRCadPes80

    Public Module clsCadPes80
    End Module

    Public Module CRCadPessoal
    End Module

End Namespace
