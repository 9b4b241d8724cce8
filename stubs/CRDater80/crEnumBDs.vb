' Stand-in for the database-class constants of CRDater80 (suite date-picker library), compared with
' HSIS.BDClasse. Numbered as the program's own SQL branches read the class (1 Oracle, 2 SQL Server);
' the other classes get numbers of their own.
Namespace Global.CRDater80

    Public Enum crEnumBDs
        srOracle = 1
        srSQLServer = 2
        srMySQL = 5
        srMariaDB = 6
        srPostgreSQL = 7
    End Enum

End Namespace
