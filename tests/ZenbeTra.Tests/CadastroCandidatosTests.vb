' Cadastros > Candidatos: registering candidates in f77CadBasico, their candidate data
' and their admission, each through the screens as the program opens them.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001 with branch 1, person type 1).
' Message boxes go to the file named by ZENBETRA_MSG_LOG and get their default answer.
Imports ZenbeTra

Public Class CadastroCandidatosTests

    Private Shared ReadOnly Msgs As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_cadcand_msgs.txt")

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
    End Sub

    ''' <summary>Signs in and sets up the session as MDIZenbeTra's load does for the recruitment module.</summary>
    Private Shared Function Entra() As ADODB.Connection
        Dim cnx = OpenFromPlaceTests.Entra()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Msgs)
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        IO.File.WriteAllText(Msgs, "")
        Return cnx
    End Function

    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As String
        Dim rs = cnx.Execute(pSql)
        Valor = If(rs.EOF, "", CStr(rs.Fields(0).Value))
        rs.Close()
    End Function

    Private Shared Sub Clica(ByVal pBarra As CRToolBar80.CRTBAR, ByVal pBotao As CRToolBar80.crEnumTBBotoes)
        pBarra.CR_ClicaBotao(pBotao)
        Application.DoEvents()
    End Sub

    ''' <summary>Incluir, person type 1, the name, Gera: as a user registers a candidate.</summary>
    Private Shared Sub Gera(ByVal f As f77CadBasico, ByVal pNome As String)
        Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
        f.CRTPES1.cbTipo.SelectedIndex = f.CRTPES1.cbTipo.FindString("1 ")
        f.chkAutomatica.Value = 1
        f.txNome.Text = pNome
        f.cmdGera.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Deletes the people this class registers (their names start with "CadCand ").</summary>
    Private Shared Sub Limpa(ByVal cnx As ADODB.Connection)
        Dim rs = cnx.Execute("SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE mteNomeExtenso LIKE 'CadCand %'")
        Dim cods As New List(Of String)
        Do While Not rs.EOF : cods.Add(CStr(rs.Fields(0).Value)) : rs.MoveNext() : Loop
        rs.Close()
        For Each c In cods
            For Each t In {"MATRICULA_EXTERNA WHERE mteCodPessoa", "PESSOA_PESS WHERE pesCodPessoa", "PESSOA_FISICA WHERE pfiCodPessoa", "PESSOA_FUNC WHERE pfuCodPessoa",
                           "PESSOA_FIS_FUNC WHERE pffCodPessoa", "PESSOA_CANDIDATO WHERE pcaCodPessoa", "PESSOA_CANDIDATO_HIST_SEL WHERE pcpCodPessoa",
                           "PESSOA_PREFERENCIA WHERE CodPessoa"}
                cnx.Execute("DELETE FROM " & t & " = " & c)
            Next
        Next
    End Sub

    ''' <summary>Writes candidate pCod (named "CadCand " and pCod) as a natural person of type 1, branch 1.</summary>
    Private Shared Sub Pessoa(ByVal cnx As ADODB.Connection, ByVal pCod As Integer)
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (" & pCod & ", 'CadCand " & pCod & "', '1', 1, " & pCod & ", 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (" & pCod & ")")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao)" &
                    " VALUES ('001', 0, '', 1, " & pCod & ", " & pCod & ", 'CadCand " & pCod & "', 1, '1')")
    End Sub

    ''' <summary>Opens f77CadBasico and finds candidate pCod by its registration number, as a user does.</summary>
    Private Shared Function Acha(ByVal pCod As Integer) As f77CadBasico
        Dim f As New f77CadBasico
        f.Show()
        Application.DoEvents()
        f.CRMATR1.txMatricula.Text = CStr(pCod)
        f.CRMATR1.cmdBusca.PerformClick()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub CandidatoRegistradoPeloCadastroBasicoMostraOsBotoesDoCandidato()
        Dim cnx = Entra()
        Limpa(cnx)
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
        Dim f As New f77CadBasico
        Try
            f.Show()
            Application.DoEvents()
            ' An empty name is refused, after the confirmation that no CPF was typed.
            Gera(f, "")
            Assert.EndsWith("Crítica|" & CR77Lib.cErr.CR_TextoMsg(14) & vbLf, IO.File.ReadAllText(Msgs))
            Assert.True(f.frInclusao.Visible)
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBCancela)
            Gera(f, "CadCand Ana")
            Assert.False(f.frInclusao.Visible)
            Dim cod As String = Valor(cnx, "SELECT mteCodPessoa FROM MATRICULA_EXTERNA WHERE mteNomeExtenso = 'CadCand Ana' AND mteCandidato = 1 AND mteNroFilial = 1")
            Assert.NotEqual("", cod)
            f.txCampo(22).Text = "Rua das Flores"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal("Rua das Flores", Valor(cnx, "SELECT pesEndRua FROM PESSOA_PESS WHERE pesCodPessoa = " & cod))
            ' Saved, the person is shown as when found: Incluir again, and the candidate's buttons.
            Assert.Equal("Edição", f.stBar.Panels(1).Text)
            Assert.True(f.cmdDadosCandidato.Enabled AndAlso f.cmdDadosCandidato.Visible AndAlso f.cmdAdmissao.Visible AndAlso Not f.cmdDadosFuncionais.Visible)
            Assert.DoesNotContain("Conexão", IO.File.ReadAllText(Msgs))
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub DadosDoCandidatoGravamDatasEPretensaoEIniciamOProcesso()
        Dim cnx = Entra()
        Limpa(cnx)
        Pessoa(cnx, 9951)
        Dim cliente As String = CR77LibLogin.HSIS.CustomID
        ' The vacancy tab, which holds "Salva e Inicializa Processo Atual", is shown to customer CST0027 only.
        CR77LibLogin.HSIS.CustomID = "CST0027"
        Dim f As f77CadBasico = Acha(9951)
        Try
            f.cmdDadosCandidato.PerformClick()
            Application.DoEvents()
            Dim c As f76CadCandidatoNew = Application.OpenForms.OfType(Of f76CadCandidatoNew)().First(Function(x) x.Visible)
            c.txRemMinPretend.Text = "3000"
            c.txeDtRegistro.Text = "10/03/2025"
            Clica(c.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal("2025-03-10/3000", Valor(cnx, "SELECT CONCAT(DATE(pcaDtRegistro), '/', ROUND(pcaRemMinPretend)) FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9951"))
            ' Saved, nothing is left to save: closing the window does not ask to save again.
            Assert.False(c.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))
            c.SSTab1.Tab = 2
            c.txCdProcesso.Text = "PS51"
            c.txeDataRecrutamento.Text = "05/03/2025"
            c.cmdSalvaInicProcAtual.PerformClick()
            Application.DoEvents()
            Assert.Equal("2025-03-05", Valor(cnx, "SELECT DATE_FORMAT(pcpDataRecrutamento, '%Y-%m-%d') FROM PESSOA_CANDIDATO_HIST_SEL WHERE pcpCodPessoa = 9951 AND pcpCodProcSeletivo = 'PS51'"))
            c.Dispose()
        Finally
            CR77LibLogin.HSIS.CustomID = cliente
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

    ''' <summary>Admits candidate pCod from f77CadBasico's Admissão: branch 1, type 1, the number typed
    ''' (pMatricula) or automatic (""), Salvar; the functional data screen it opens then is closed.</summary>
    Private Shared Sub Admite(ByVal pCod As Integer, ByVal pMatricula As String)
        Dim f As f77CadBasico = Acha(pCod)
        Try
            f.cmdAdmissao.PerformClick()
            Application.DoEvents()
            Dim a As f76CadAdmissao = Application.OpenForms.OfType(Of f76CadAdmissao)().First(Function(x) x.Visible)
            a.CRFILIAL1.cbFilial.SelectedIndex = a.CRFILIAL1.cbFilial.FindString("1 ")
            a.CRTPES1.cbTipo.SelectedIndex = a.CRTPES1.cbTipo.FindString("1 ")
            ' Ticked as an assistive tool does it (Checked, not CheckState).
            a.chkAutomatica.Checked = (pMatricula = "")
            a.txMatricula.Text = pMatricula
            Clica(a.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
        Finally
            For Each c In Application.OpenForms.OfType(Of Form)().Where(Function(x) TypeOf x Is f76CadFuncional OrElse TypeOf x Is f76CadAdmissao).ToList()
                c.Dispose()
            Next
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdmissaoComNumeroDigitadoEAutomatico()
        Dim cnx = Entra()
        Limpa(cnx)
        Pessoa(cnx, 9961)
        Pessoa(cnx, 9962)
        ' A box shown outside the message layer (MsgBox6) is counted and closed.
        Dim caixas As Integer = 0
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                For Each m In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                    caixas += 1 : m.Close()
                                Next
                            End Sub
        tm.Start()
        Try
            Admite(9961, "9961")
            Admite(9962, "")
            Assert.Equal(0, caixas)
            Assert.Equal("9961/0", Valor(cnx, "SELECT CONCAT(mteNroMatrExterno, '/', mteCandidato) FROM MATRICULA_EXTERNA WHERE mteCodPessoa = 9961 AND mteCodEmpresa = '001'"))
            Assert.Equal("0", Valor(cnx, "SELECT mteCandidato FROM MATRICULA_EXTERNA WHERE mteCodPessoa = 9962 AND mteCodEmpresa = '001'"))
            Assert.DoesNotContain("Erro", IO.File.ReadAllText(Msgs))
        Finally
            tm.Dispose()
            ' The admission leaves the session flagged as coming from recruitment.
            CR77Lib.I_AdmRecr = False
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub SexoTrocadoNoCadastroHabilitaSalvarEEGravado()
        Dim cnx = Entra()
        Limpa(cnx)
        Pessoa(cnx, 9941)
        cnx.Execute("UPDATE PESSOA_FISICA SET pfiSexo = '1' WHERE pfiCodPessoa = 9941")
        Dim f As f77CadBasico = Acha(9941)
        Try
            Assert.False(f.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))
            f.opOpc(1).PerformClick()
            Application.DoEvents()
            Assert.True(f.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal("0", Valor(cnx, "SELECT pfiSexo FROM PESSOA_FISICA WHERE pfiCodPessoa = 9941"))
        Finally
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub PreferenciasGravadasUmaVezELidasDeVolta()
        Dim cnx = Entra()
        Limpa(cnx)
        Pessoa(cnx, 9971)
        Dim cliente As String = CR77LibLogin.HSIS.CustomID
        ' The Preferências button is shown to customer CST0003 only.
        CR77LibLogin.HSIS.CustomID = "CST0003"
        Dim f As f77CadBasico = Acha(9971)
        Try
            f.cmdPreferencias.PerformClick()
            Application.DoEvents()
            Dim p As f77CadPreferencias = Application.OpenForms.OfType(Of f77CadPreferencias)().First(Function(x) x.Visible)
            p.txHobbies.Text = "Xadrez"
            p.txTamCalcado.Text = "37"
            p.txTamCalca.Text = "42"
            p.txTamCamisa.Text = "3"
            Clica(p.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal("Xadrez/37/42/3", Valor(cnx, "SELECT CONCAT(Hobbies1, '/', TamCalcado, '/', TamCalca, '/', TamCamisa) FROM PESSOA_PREFERENCIA WHERE CodPessoa = 9971"))
            ' Saved once, the edit is over: nothing is left to save.
            Assert.False(p.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))
            p.Dispose()
            f.cmdPreferencias.PerformClick()
            Application.DoEvents()
            p = Application.OpenForms.OfType(Of f77CadPreferencias)().First(Function(x) x.Visible)
            Assert.Equal("Xadrez|37|42|3", p.txHobbies.Text & "|" & p.txTamCalcado.Text & "|" & p.txTamCalca.Text & "|" & p.txTamCamisa.Text)
            p.Dispose()
            Assert.DoesNotContain("Erro", IO.File.ReadAllText(Msgs))
        Finally
            CR77LibLogin.HSIS.CustomID = cliente
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub ImpressaoDaPessoaJuridicaCorrenteSoDaEmpresa()
        Dim cnx = Entra()
        Limpa(cnx)
        ' Candidate 9972 is a legal entity (person type 3).
        Pessoa(cnx, 9972)
        cnx.Execute("UPDATE PESSOA_PESS SET pesTipoPessoa = '3' WHERE pesCodPessoa = 9972")
        cnx.Execute("DELETE FROM PESSOA_FISICA WHERE pfiCodPessoa = 9972")
        cnx.Execute("INSERT INTO PESSOA_JURIDICA (pjuCodPessoa) VALUES (9972)")
        Dim f As f77CadBasico = Acha(9972)
        Try
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
            Dim p = Application.OpenForms.OfType(Of f76CadPessoalImp)().First(Function(x) x.Visible)
            ' The current candidate only, within the session's company.
            p.optOpc(2).Value = True
            Clica(p.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
            Assert.Contains("rscpjc", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
            Assert.Contains("{MATRICULA_EXTERNA.mteCodEmpresa} = '001' and {MATRICULA_EXTERNA.mteCodPessoa} = 9972", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
            p.Dispose()
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM PESSOA_JURIDICA WHERE pjuCodPessoa = 9972")
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub IncluirDepoisDeUmResidenteTemporarioLimpaOTempoDeResidencia()
        Dim cnx = Entra()
        Limpa(cnx)
        Pessoa(cnx, 9981)
        cnx.Execute("UPDATE PESSOA_FISICA SET pfiESEstrTmpResid = 2 WHERE pfiCodPessoa = 9981")
        Dim f As f77CadBasico = Acha(9981)
        Try
            Assert.True(f.opTmpResid(1).Value)
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
            Assert.False(f.opTmpResid(1).Value)
        Finally
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

    ''' <summary>Finds pCod on the open f77CadBasico, as a user types another number.</summary>
    Private Shared Sub Busca(ByVal f As f77CadBasico, ByVal pCod As Integer)
        f.CRMATR1.txMatricula.Text = CStr(pCod)
        f.CRMATR1.cmdBusca.PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AbaAcessoSoParaPessoaFisicaNaoCandidataComUsuarioDeNivelZero()
        Dim cnx = Entra()
        Limpa(cnx)
        Pessoa(cnx, 9982)
        Pessoa(cnx, 9983)
        ' Two employees (not candidates); 9983 is of person type 3, a legal entity.
        cnx.Execute("UPDATE MATRICULA_EXTERNA SET mteCandidato = 0 WHERE mteCodPessoa IN (9982, 9983)")
        cnx.Execute("UPDATE PESSOA_PESS SET pesCandidato = 0, pesTipoPessoa = IF(pesCodPessoa = 9983, '3', '1') WHERE pesCodPessoa IN (9982, 9983)")
        CR77LibLogin.HSIS.IndCandidato = False
        Dim f As f77CadBasico = Acha(9982)
        Try
            Assert.True(f.SSTab1.TabEnabled(8))
            Busca(f, 9983)
            Assert.Equal("Jurídica", f.stBar.Panels(2).Text)
            Assert.False(f.SSTab1.TabEnabled(8))
            CR77LibLogin.HSIS.UsrNivel = 1
            Busca(f, 9982)
            Assert.Equal("Física", f.stBar.Panels(2).Text)
            Assert.False(f.SSTab1.TabEnabled(8))
            ' A new registration is shown as generated, without being read back.
            Gera(f, "CadCand Beto")
            Assert.False(f.frInclusao.Visible)
            Assert.False(f.SSTab1.TabEnabled(8))
        Finally
            CR77LibLogin.HSIS.UsrNivel = 0
            CR77LibLogin.HSIS.IndCandidato = True
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

End Class
