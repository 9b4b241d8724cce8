' The functional data screen f76CadFuncional (job 11), opened for a candidate the way
' f77CadBasico.cmdDadosFuncionais opens it: it shows the person's functional rows read through the
' registry S_ZenbeTra.oCadPes, and the toolbar's SALVA writes the edited fields back to MariaDB.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001 with lotação 01). Message
' boxes are recorded to the file named by ZENBETRA_MSG_LOG instead of shown.
Imports ZenbeTra

Public Class FuncionalTests

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_funcional_msgs.txt"))
    End Sub

    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As Object
        Dim rs = cnx.Execute(pSql)
        Try
            If rs.EOF Then Return Nothing
            Return rs.Fields(0).Value
        Finally
            rs.Close()
        End Try
    End Function

    Private Shared Sub ApagaPessoa(ByVal cnx As ADODB.Connection)
        For Each s In {"MATRICULA_EXTERNA WHERE mteCodPessoa = 9921", "PESSOA_FIS_FUNC WHERE pffCodPessoa = 9921", "PESSOA_FUNC WHERE pfuCodPessoa = 9921",
                       "PESSOA_FISICA WHERE pfiCodPessoa = 9921", "PESSOA_PESS WHERE pesCodPessoa = 9921"}
            cnx.Execute("DELETE FROM " & s)
        Next
    End Sub

    <Fact>
    Public Sub DadosFuncionaisMostradosESalvosPelaBarra()
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        S_ZenbeTra.oCadPes = New CRCadPes80.CRCadastroDePessoal With {.CR_iDBClasse = CR77LibLogin.HSIS.BDClasse, .CR_iDBConectStr = CR77LibLogin.HSIS.BDCnxString}
        Assert.True(S_ZenbeTra.oCadPes.CR_Conecta())
        Dim cnx = CR77LibLogin.HSIS.BDConexao
        ApagaPessoa(cnx)
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (9921, 'Candidato Funcional', '', 1, 9921, 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (9921)")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao)" &
                    " VALUES ('001', 0, '', 1, 9921, 9921, 'Candidato Funcional', 1, '1')")
        cnx.Execute("INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuCodLotacao, pfuObservacao) VALUES (9921, '01', 'Antes')")
        cnx.Execute("INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffNroRegistro, pffValorSalario) VALUES (9921, '71', 1500.5)")

        Dim f As New f76CadFuncional
        Try
            VBLibrary.VB6Methods.Load6(f)
            With f
                .CR_CadastroNormal = True
                .CR_PessoaFisica = True
                .CR_CodPessoa = 9921
                .CR_TipoPessoa = ""
                .CR_CodAgrupMatricula = ""
                .CR_NomePessoa = "Candidato Funcional"
                .CR_Matricula = 9921
                .CR_NroFilial = 1
                .CR_AprovacaoFinal = False
                Assert.True(.CR_Exibe())
            End With
            Application.DoEvents()

            ' The stored rows are on screen, in edit mode, with nothing to save yet.
            Assert.Equal("01", f.txCampo(0).Text)
            Assert.Equal("Administração", f.lblLotac.Caption)
            Assert.Equal("71", f.txCampo(8).Text)
            Assert.Equal("Antes", f.txCampo(37).Text)
            Assert.Equal("1.500,50", f.txSalario.Text)
            Assert.False(f.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))

            f.txCampo(8).Text = "72"
            f.txCampo(37).Text = "Alterado na tela"
            Assert.True(f.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            Application.DoEvents()

            Assert.Equal("72", CStr(Valor(cnx, "SELECT pffNroRegistro FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = 9921")))
            Assert.Equal("Alterado na tela", CStr(Valor(cnx, "SELECT pfuObservacao FROM PESSOA_FUNC WHERE pfuCodPessoa = 9921")))
            ' Fields left alone keep their values, the salary read back from its "#,##0.00" display too.
            Assert.Equal("01", CStr(Valor(cnx, "SELECT pfuCodLotacao FROM PESSOA_FUNC WHERE pfuCodPessoa = 9921")))
            Assert.Equal(1500.5, CDbl(Valor(cnx, "SELECT pffValorSalario FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = 9921")))
        Finally
            If Not f.IsDisposed Then f.Dispose()
            ApagaPessoa(cnx)
        End Try
    End Sub

End Class
