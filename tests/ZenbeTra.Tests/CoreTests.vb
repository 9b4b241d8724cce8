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
    Public Sub AdmissaoColetivaDoClienteSegueOsDireitosDeCadaItem()
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:RECRUT /pwd:recrut123", 4))
        Dim cnx = CR77LibLogin.HSIS.BDConexao
        Dim cliente As String = CR77LibLogin.HSIS.CustomID
        cnx.Execute("INSERT INTO SIS_PERFIL_RECURSO (CodPerfil, NroModulo, CodRecurso, Privilegio, CustomID) VALUES ('RECRUT', 4, 'ADMMASSA', '11111', 'CST0001'), ('RECRUT', 4, 'AMPRECAD', '00000', '')")
        Dim mdi As New MDIZenbeTra
        Try
            CR77LibLogin.HSIS.CustomID = "CST0001"
            CR77LibView.FMDI = mdi
            ' As the company pick leaves it for customer CST0001: Admissão Coletiva shown.
            mdi.mnuAdmMassa.Visible = True

            Assert.True(S_ZenbeTra.S_fVerificaAcesso())

            ' The profile grants the menu to its customer and Manutenção, but denies Pré-Cadastro.
            Assert.True(mdi.mnuAdmMassa.Visible)
            Assert.True(mdi.mnuAdmMassa.Enabled)
            Assert.False(mdi.mnuManutencao(0).Enabled)
            Assert.True(mdi.mnuManutencao(1).Enabled)
        Finally
            CR77LibLogin.HSIS.CustomID = cliente
            cnx.Execute("DELETE FROM SIS_PERFIL_RECURSO WHERE CodPerfil = 'RECRUT' AND CodRecurso IN ('ADMMASSA', 'AMPRECAD')")
            mdi.Dispose()
        End Try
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
