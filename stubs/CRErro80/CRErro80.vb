' Stand-in for the suite's error manager CRErro80: the kinds of log an error message is written to.
Namespace Global.CRErro80
    Public Enum crEnumTipoLog
        crLogNenhum = 0
        crLogSomenteTXT = 1
    End Enum
End Namespace
