' Stand-in for the database-class constants of CRDater80 (suite date-picker library), compared with
' HSIS.BDClasse. Numbered as the program's own SQL branches read the class: where its screens sort
' position codes as numbers, class 0 takes Val(), 1 (Oracle) TO_NUMBER and 2 to 4 CAST(.. AS INT),
' and f77ListaClassifCandImp gives those same sorts to srSQLServer, srOracle and srMySQL/srMariaDB/
' srPostgreSQL.
Namespace Global.CRDater80

    Public Enum crEnumBDs
        srSQLServer = 0
        srOracle = 1
        srMySQL = 2
        srMariaDB = 3
        srPostgreSQL = 4
    End Enum

End Namespace
