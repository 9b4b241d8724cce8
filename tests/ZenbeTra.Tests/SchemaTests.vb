' db/schema.sql as loaded by db/load.sh holds every table and column that the program's SQL names
' (the list SchemaColumns.txt beside this file, taken from src/).

Public Class SchemaTests

    Private Shared Function Lista() As String
        ' Walks up from the test binaries' folder, checking each folder and its
        ' tests/ZenbeTra.Tests subfolder for the list. When GetDirectoryName reaches the root it
        ' gives Nothing, and the search ends with FileNotFoundException.
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do While d IsNot Nothing
            For Each p In {IO.Path.Combine(d, "SchemaColumns.txt"), IO.Path.Combine(d, "tests", "ZenbeTra.Tests", "SchemaColumns.txt")}
                If IO.File.Exists(p) Then Return p
            Next
            ' TrimEnd removes a trailing separator, so GetDirectoryName moves to the parent
            ' instead of returning the same folder.
            d = IO.Path.GetDirectoryName(d.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Throw New IO.FileNotFoundException("SchemaColumns.txt")
    End Function

    <Fact>
    Public Sub BancoTemCadaTabelaEColunaQueOCodigoNomeia()
        Dim cn As New ADODB.Connection
        cn.Open("Provider=SQLOLEDB;Data Source=127.0.0.1;Initial Catalog=zenbetra;User ID=zenbetra;Password=zenbetra")
        ' table names are case-sensitive unless the server folds them (lower_case_table_names);
        ' column names never are
        Dim dobra As Boolean = CInt(cn.Execute("SELECT @@lower_case_table_names AS n").Fields("n").Value) <> 0
        ' Keys are "TABLE.column" with the column name in lower case. Table names compare
        ' case-insensitively only when the server folds them.
        Dim existe As New HashSet(Of String)(If(dobra, StringComparer.OrdinalIgnoreCase, StringComparer.Ordinal))
        Dim rs = cn.Execute("SELECT TABLE_NAME, COLUMN_NAME FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE()")
        Do While Not rs.EOF
            existe.Add(CStr(rs.Fields("TABLE_NAME").Value) & "." & CStr(rs.Fields("COLUMN_NAME").Value).ToLowerInvariant())
            rs.MoveNext()
        Loop
        cn.Close()

        Dim faltam As New List(Of String)
        ' Each line holds a table and then its columns, separated by single spaces; blank lines
        ' and lines starting with # are skipped. For example, "PESSOA_PESS pesCodPessoa
        ' pesNomeExtenso" checks two keys.
        For Each linha In IO.File.ReadAllLines(Lista())
            If linha.Trim() = "" OrElse linha.StartsWith("#") Then Continue For
            Dim p = linha.Split(" "c)
            For Each c In p.Skip(1)
                If Not existe.Contains(p(0) & "." & c.ToLowerInvariant()) Then faltam.Add(p(0) & "." & c)
            Next
        Next
        ' Fails listing at most the first 40 missing names.
        Assert.True(faltam.Count = 0, "missing in the database: " & String.Join(", ", faltam.Take(40)))
    End Sub

End Class
