' ADODB on MariaDB, driven through the program's own data class for RES_PROC_SELETIVO
' (o76ProcSeletivosNew) on the session connection HSIS.BDConexao. Needs db/load.sh run first.
Imports ZenbeTra

Public Class AdodbTests
    Implements IDisposable

    ' messages the classes report go to this file instead of a message box
    Private ReadOnly mLog As String = IO.Path.GetTempFileName()

    Public Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", mLog)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Nothing)
        IO.File.Delete(mLog)
    End Sub

    Private Shared Function Sessao() As ADODB.Connection
        If CR77LibLogin.HSIS.BDConexao Is Nothing OrElse CR77LibLogin.HSIS.BDConexao.State <> ADODB.ObjectStateEnum.adStateOpen Then
            CR77LibLogin.HSIS.AbreConexao()
        End If
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    Private Shared Function Processo(ByVal pCodigo As String) As o76ProcSeletivosNew
        Dim o As New o76ProcSeletivosNew
        o.BDConexao = Sessao()
        o.BDClasse = 2
        o.CodEmpresa = "001"
        o.CodProcSeletivo = pCodigo
        o.TotalSet = False
        Return o
    End Function

    <Fact>
    Public Sub ProcessoSeletivoIncluiLeAlteraExclui()
        Sessao().Execute("DELETE FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = 'T901'")

        Dim o = Processo("T901")
        o.Denominacao = "Analista d'água"
        o.TotalVagas = 3
        o.Salva(1)
        Assert.Equal(0, CInt(o.Retorno))

        Dim lido = Processo("T901")
        lido.MontaSet()
        Assert.Equal(0, CInt(lido.Retorno))
        Assert.Equal("Analista d'água", lido.Denominacao)
        Assert.Equal(3, CInt(lido.TotalVagas))

        lido.Denominacao = "Analista II"
        lido.Salva(2)
        Assert.Equal(0, CInt(lido.Retorno))
        Dim rs = Sessao().Execute("SELECT PSLDENOMINACAO FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = 'T901'")
        Assert.Equal("Analista II", rs.Fields("pslDenominacao").Value)

        lido.Exclui()
        Assert.Equal(0, CInt(lido.Retorno))
        Dim apagado = Processo("T901")
        apagado.MontaSet()
        Assert.Equal(1, CInt(apagado.Retorno))
    End Sub

    <Fact>
    Public Sub ComandoInvalidoChegaAoTratamentoDeErroDaClasse()
        ' Set up as for Oracle, the numeric code order is "ORDER BY TO_NUMBER(pslCodProcSeletivo)",
        ' which MariaDB does not know; the server's error must reach the class's On Error handler,
        ' which reports it through CR77Lib's message layer and answers 2.
        Dim o = Processo("T902")
        o.BDClasse = 1
        o.ProcSeletivoNumerico = 1
        o.TotalSet = True
        o.MontaSet()
        Assert.Equal(2, CInt(o.Retorno))
        Dim relato = IO.File.ReadAllText(mLog)
        Assert.Contains("-2147217900", relato)
        Assert.Contains("TO_NUMBER", relato)
    End Sub

End Class
