' Stand-in for the suite's session library CR77LibLogin (HSIS: the signed-in user, the chosen
' company, the database class and open connection, the station, licence fields) and SetaConexao.
' The connection comes from ZenbeTra.ini next to the program (or the file named by the
' environment variable ZENBETRA_INI).
Namespace Global.CR77LibLogin

    ''' <summary>Database classes the program is written for (HSIS.BDClasse).</summary>
    Public Enum crEnumBDClasse
        crBDClasseSQLCE = 0
        crBDClasseOracle = 1
        crBDClasseSQLS2G = 2
        crBDClasseSQLS2K = 3
        crBDClasseSQLS2K5 = 4
    End Enum

    ''' <summary>The same classes as ADO engines (the SQL Server engine is the class the program runs as).</summary>
    Public Enum eDBEngine
        ADO_Access = crEnumBDClasse.crBDClasseSQLCE
        ADO_Oracle = crEnumBDClasse.crBDClasseOracle
        ADO_SQLServer = crEnumBDClasse.crBDClasseSQLS2G
    End Enum

    ''' <summary>The session; reached through the HSIS object below (so that "With HSIS" works).</summary>
    Public Class cHSIS
        Public Const VERSAO As String = "7.7.7"

        Public Shared BDClasse As Integer = crEnumBDClasse.crBDClasseSQLS2G   ' run as SQL Server (on MariaDB)
        Public Shared BDCnxString As String = ""
        Public Shared BDConexao As ADODB.Connection
        Public Shared CodEmpresa As String = ""
        Public Shared NomeEmpresa As String = ""
        Public Shared CustomID As String = ""
        Public Shared DiretorioTemp As String = System.IO.Path.GetTempPath()
        Public Shared IndCandidato As Boolean
        Public Shared MostraTituloTBar As Boolean = True
        Public Shared NroEstacao As Integer
        Public Shared NomeEstacao As String = Environment.MachineName
        Public Shared NroModulo As Integer = 4             ' the recruitment module
        Public Shared UsrNome As String = ""
        Public Shared UsrNivel As Integer
        Public Shared UsrNomeNivel As String = ""
        Public Shared UsrPrivilegioNivel As String = ""
        Public Shared GeraTrilha As Boolean = True
        Public Shared TipoPessoaPadrao As String = ""
        ' Licence fields: no key is made, so they stay at "no licence" until a licence server confirms one.
        Public Shared TipoLicenca As Integer
        Public Shared NroPessoasContratadas As Integer
        Public Shared NroPessoasCadastradas As Integer

        ''' <summary>Path of the settings file.</summary>
        Public Shared Function ArquivoConfig() As String
            Dim s As String = Environment.GetEnvironmentVariable("ZENBETRA_INI")
            If s <> "" Then Return s
            Return System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZenbeTra.ini")
        End Function

        ''' <summary>Reads one value of the settings file ("" when absent).</summary>
        Public Shared Function LeConfig(ByVal pSecao As String, ByVal pChave As String) As String
            Dim arq As String = ArquivoConfig()
            If Not System.IO.File.Exists(arq) Then Return ""
            Dim secao As String = ""
            For Each linha As String In System.IO.File.ReadAllLines(arq)
                Dim l As String = linha.Trim()
                If l = "" OrElse l.StartsWith(";") Then Continue For
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    secao = l.Substring(1, l.Length - 2).Trim()
                ElseIf String.Equals(secao, pSecao, StringComparison.OrdinalIgnoreCase) Then
                    Dim p As Integer = l.IndexOf("="c)
                    If p > 0 AndAlso String.Equals(l.Substring(0, p).Trim(), pChave, StringComparison.OrdinalIgnoreCase) Then
                        Return l.Substring(p + 1).Trim()
                    End If
                End If
            Next
            Return ""
        End Function

        ''' <summary>The ADO connection string built from the settings file.</summary>
        Public Shared Function MontaCnxString() As String
            Dim srv As String = LeConfig("Conexao", "Server")
            If srv = "" Then Return ""
            Dim porta As String = LeConfig("Conexao", "Port")
            If porta <> "" Then srv = srv & "," & porta
            Return "Provider=SQLOLEDB;Data Source=" & srv & ";Initial Catalog=" & LeConfig("Conexao", "Database") &
                ";User ID=" & LeConfig("Conexao", "User") & ";Password=" & LeConfig("Conexao", "Password")
        End Function

        ''' <summary>Opens BDConexao from the settings file; an error is raised when it cannot.</summary>
        Public Shared Sub AbreConexao()
            BDCnxString = MontaCnxString()
            If BDCnxString = "" Then Throw New System.IO.FileNotFoundException("Arquivo de configuração não encontrado ou sem [Conexao] Server: " & ArquivoConfig())
            Dim c As New ADODB.Connection
            c.Open(BDCnxString)
            BDConexao = c
        End Sub
    End Class

    Public Module CR77LibLoginModule
        ''' <summary>The session of the running module.</summary>
        Public ReadOnly HSIS As New cHSIS

        ''' <summary>Hands the session's open connection to a library object's connection property.</summary>
        Public Sub SetaConexao(ByRef pConexao As Object)
            pConexao = HSIS.BDConexao
        End Sub
    End Module

End Namespace
