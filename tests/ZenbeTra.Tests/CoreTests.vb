' The suite's core stand-ins (stubs/CR77Lib*, CRSegMgr80, CRLgnMgr80, CRLibFAD80) through the
' program's own start code: the sign-in MDIZenbeTra's load runs (CR_f77Inicializa), the menu
' rights S_fVerificaAcesso sets on the MDI window, and the options S_sCarregaOpcoes reads.
' Needs db/load.sh run first (seed users ADMIN / admin123 and RECRUT / recrut123, company 001).
' Message boxes are recorded to the file named by ZENBETRA_MSG_LOG instead of shown.
Imports ZenbeTra

Public Class CoreTests

    Private Shared ReadOnly Mensagens As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_core_msgs.txt")

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Mensagens)
    End Sub

    <Fact>
    Public Sub SenhaErradaERecusadaNoLogin()
        IO.File.Delete(Mensagens)
        CR77LibLogin.HSIS.UsrNome = ""

        Assert.False(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:errada", 4))

        Assert.Equal("", CR77LibLogin.HSIS.UsrNome)
        Assert.Contains("Login|Usuário ou senha inválidos.", IO.File.ReadAllText(Mensagens))
    End Sub

    <Fact>
    Public Sub DireitosDoPerfilNegamMenuDeRelatoriosEMantemCadastros()
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:RECRUT /pwd:recrut123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        Dim mdi As New MDIZenbeTra
        CR77LibView.FMDI = mdi

        Assert.True(S_ZenbeTra.S_fVerificaAcesso())

        ' Profile RECRUT: RELAT and ENTRDESLIG "00000" deny; CADASTRO is not in the profile, so the
        ' level privilege "11111" grants it; CANDIDATO "11101" grants access.
        Assert.False(mdi.mnuRelat.Enabled)
        Assert.False(mdi.mnuDesligamento.Enabled)
        Assert.True(mdi.mnuCadastros.Enabled)
        Assert.True(mdi.mnuCadOpc(0).Enabled)
        Assert.Equal("11101", CR77Lib.I_PrivCad)
        mdi.Dispose()
    End Sub

    <Fact>
    Public Sub OpcaoDoModuloLidaDaTabela()
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        Dim cnx = CR77LibLogin.HSIS.BDConexao
        cnx.Execute("UPDATE SIS_OPCAO_MODULO SET Valor = '15' WHERE NroModulo = 4 AND NroOpcao = 13")
        Try
            S_ZenbeTra.S_sCarregaOpcoes()
            Assert.Equal(15, CInt(S_ZenbeTra.A_Opcoes.DiasTerminoProcSel))

            ' Option 13 with no leading number counts as no limit.
            cnx.Execute("UPDATE SIS_OPCAO_MODULO SET Valor = 'x' WHERE NroModulo = 4 AND NroOpcao = 13")
            S_ZenbeTra.S_sCarregaOpcoes()
            Assert.Equal(0, CInt(S_ZenbeTra.A_Opcoes.DiasTerminoProcSel))
        Finally
            cnx.Execute("UPDATE SIS_OPCAO_MODULO SET Valor = '30' WHERE NroModulo = 4 AND NroOpcao = 13")
        End Try
    End Sub

End Class
