' Stands in for CRPLst80's list kind crPlCategRelatorios (the report-category list of
' f77DocumentoUsrImprime, which names it unqualified as VB6 let a library's enum members be
' named): an SQL list like the other kinds of CRPLst80.crEnumTipoPickList.
Public Module CRPLst80TiposGlobais
    Public Const crPlCategRelatorios As CRPLst80.crEnumTipoPickList = CRPLst80.crEnumTipoPickList.crPLSQL
End Module
