' Stand-in for the database-class constants of CRDater80 (suite date-picker library), compared with
' HSIS.BDClasse. Numbers as the program's own SQL branches read the class: 0 Access, 1 Oracle,
' 2 SQL Server (3 and 4 are further SQL Server/Oracle versions there).
Namespace Global.CRDater80

    Public Enum crEnumBDs
        srAccess = 0
        srOracle = 1
        srSQLServer = 2
        srMySQL = 5
        srMariaDB = 6
        srPostgreSQL = 7
    End Enum

End Namespace
