' Jobs 38 and 39 of the Entrevista de Desligamento menu (Seleção para Guia with the individual form it
' opens, Tabulação) and the menu's register screens, each opened from the main window's menu after
' signing in and picking company 001. The test's own people 9941 and 9942 were terminated in
' competência 2031/11 (batch TLOTE), 9943 in 2031/10; form TD asks question 9941 (columns Ruim, Bom).
' Needs db/load.sh run first. Message boxes go to the file named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

''' <summary>
''' Every test signs in and picks company 001 through Entra, and ends with Sai, which closes the
''' screens and deletes the test rows. The tests share the signed-in state in CR77LibLogin.HSIS and
''' the process-wide environment variables.
''' </summary>
Public Class EntrevistaDesligamentoTests

    ''' <summary>
    ''' Entra empties this file once setup is done, so an assertion such as
    ''' Contains("Busca|Competência não informada") only sees messages raised by the test's own
    ''' clicks.
    ''' </summary>
    Private Shared ReadOnly mLog As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_entrevista_msgs.txt")

    ''' <summary>Shows the main window signed in as ADMIN with company 001 picked, the test data in place.</summary>
    Private Shared Function Entra() As MDIZenbeTra
        ' Set before the main window exists, so any message raised during sign-in is recorded to
        ' the file and does not block the test.
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", mLog)
        ' Gives the credentials to the sign-in that the window's load runs when mdi.Show is
        ' called. It is cleared once that load has run, so it does not carry over to later
        ' windows.
        Environment.SetEnvironmentVariable("ZENBETRA_ARGS", "/user:ADMIN /pwd:admin123")
        Dim mdi As New MDIZenbeTra
        mdi.Show()
        ' Lets the load and sign-in process their queued messages before the company is picked.
        Application.DoEvents()
        Environment.SetEnvironmentVariable("ZENBETRA_ARGS", Nothing)
        ' Picks the company the way a user does. If no entry starts with "001", FindString returns
        ' -1 and no company is selected, so the later steps fail.
        mdi.cbEmpresa.SelectedIndex = mdi.cbEmpresa.FindString("001")
        Application.DoEvents()
        ' Dados uses the connection in HSIS.BDConexao, so it runs after the sign-in has set it.
        Dados(True)
        IO.File.WriteAllText(mLog, "")
        Return mdi
    End Function

    ''' <summary>
    ''' Abre looks screens up with Single(), so every f76ED screen a test opened must be gone before
    ''' the next test opens another one of the same type.
    ''' </summary>
    Private Shared Sub Sai(ByVal mdi As MDIZenbeTra)
        ' The list is copied with ToList first, because disposing a form removes it from
        ' Application.OpenForms while the loop runs.
        For Each f In Application.OpenForms.OfType(Of VBLibrary.VB6Form)().Where(Function(x) x.Name.StartsWith("f76ED")).ToList()
            f.Dispose()
        Next
        mdi.Dispose()
        ' Called with False, Dados only deletes and inserts nothing.
        Dados(False)
    End Sub

    ''' <summary>
    ''' Always deletes first, so rows left by an interrupted run are gone before the inserts. The
    ''' same numbers 9941 to 9943 serve as person codes, as the question type and as question codes.
    ''' </summary>
    Private Shared Sub Dados(ByVal pCria As Boolean)
        Dim cnx = CR77LibLogin.HSIS.BDConexao
        For Each s In {"PESSOA_PESS WHERE pesCodPessoa", "PESSOA_FUNC WHERE pfuCodPessoa", "MATRICULA_EXTERNA WHERE mteCodPessoa",
                       "SELECAO_RESCISAO WHERE rscCodPessoa", "RES_ENTRDESL_INDIV WHERE einCodpessoa", "RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao",
                       "RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao", "RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao", "RES_ENTRDESL_FICHADET WHERE efdCodQuestao"}
            ' Each entry names a table and its key column, giving for example "DELETE FROM
            ' PESSOA_PESS WHERE pesCodPessoa IN (9941, 9942, 9943)".
            cnx.Execute("DELETE FROM " & s & " IN (9941, 9942, 9943)")
        Next
        ' The form header is keyed by the code 'TD' rather than by the numbers, so it gets its own
        ' delete.
        cnx.Execute("DELETE FROM RES_ENTRDESL_FICHAHDR WHERE efhCodFicha = 'TD'")
        If Not pCria Then Exit Sub
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (9941, 'Ana Teste', '1', 1, 99410, 0), (9942, 'Bruno Teste', '1', 1, 99420, 0), (9943, 'Carla Teste', '1', 1, 99430, 0)")
        cnx.Execute("INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuCodLotacao) VALUES (9941, '01'), (9942, '01'), (9943, '01')")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES ('001', 0, '', 0, 99410, 9941, 'Ana Teste', 1, '9'), ('001', 0, '', 0, 99420, 9942, 'Bruno Teste', 1, '9'), ('001', 0, '', 0, 99430, 9943, 'Carla Teste', 1, '9')")
        ' Competência 203111 holds 9941 and 9942, while 9943 has 203110 and batch TLOTE0. A search
        ' for 2031/11 therefore lists only Ana and Bruno.
        cnx.Execute("INSERT INTO SELECAO_RESCISAO (rscCodPessoa, rscDataRescisao, rscCompetRescisao, rscIdSelecao) VALUES (9941, '2031-11-10', 203111, 'TLOTE'), (9942, '2031-11-20', 203111, 'TLOTE'), (9943, '2031-10-05', 203110, 'TLOTE0')")
        ' etqNroColunas 2 matches the two column titles inserted next. Their etcNroOrdem values 1
        ' and 2 are the numbers stored as einColunaResposta.
        cnx.Execute("INSERT INTO RES_ENTRDESL_TPQUESTAO (etqTipoQuestao, etqDenominacao, etqTipoResposta, etqNroColunas) VALUES (9941, 'Satisfação', 0, 2)")
        cnx.Execute("INSERT INTO RES_TPQUESTAO_TITCOL (etcTipoQuestao, etcNroOrdem, etcTituloColuna) VALUES (9941, 1, 'Ruim'), (9941, 2, 'Bom')")
        cnx.Execute("INSERT INTO RES_ENTRDESL_QUESTAO (eqsCodQuestao, eqsCodGrupo, eqsTipoQuestao, eqsTexto, eqsTexto1) VALUES ('9941', 'TG', 9941, 'Como avalia a chefia?', '')")
        cnx.Execute("INSERT INTO RES_ENTRDESL_FICHAHDR (efhCodFicha, efhDenominacao) VALUES ('TD', 'Ficha de teste')")
        cnx.Execute("INSERT INTO RES_ENTRDESL_FICHADET (efdCodFicha, efdCodQuestao, efdOrdemQuestao) VALUES ('TD', 9941, 1)")
    End Sub

    ''' <summary>
    ''' Only reads the first column of the first row, which suits COUNT and MAX queries. A MAX over
    ''' no rows yields NULL, which CInt cannot convert, so the test errors instead of reading 0.
    ''' </summary>
    Private Shared Function Conta(ByVal pSql As String) As Integer
        Dim rs = CR77LibLogin.HSIS.BDConexao.Execute(pSql)
        Conta = CInt(rs.Fields(0).Value)
        rs.Close()
    End Function

    ''' <summary>Clicks menu item Entrevista de Desligamento(pIndice) and returns the screen it opened.</summary>
    Private Shared Function Abre(Of T As Form)(ByVal mdi As MDIZenbeTra, ByVal pIndice As Short) As T
        ' pIndice is the index in the mnuDesligOpc menu array. The tests use 0, 1, 2 and 4 for the
        ' register screens, 8 for Seleção para Guia and 9 for Tabulação.
        mdi.mnuDesligOpc(pIndice).PerformClick()
        Application.DoEvents()
        ' Single() throws when there are zero or several open forms of type T, so this also checks
        ' that the click opened exactly one screen.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Tabulação of form TD for November 2031, person type 1, from its menu item.</summary>
    Private Shared Sub Tabula(ByVal mdi As MDIZenbeTra)
        Dim t = Abre(Of f76EDFichaTabulacao)(mdi, 9)
        t.txCodFicha.Text = "TD"
        t.txeDtInicio.Text = "01/11/2031"
        t.txeDtFim.Text = "30/11/2031"
        ' Selects the first list entry that starts with "1-", which is person type 1.
        t.lstTpPes.Selected(t.lstTpPes.FindString("1-")) = True
        ' The tests then read the tabulation from RES_ENTRDESL_TABIMP.
        t.cmdTabula.PerformClick()
    End Sub

    ''' <summary>Clicks the tree node whose text starts with pInicio, as a user does.</summary>
    Private Shared Sub ClicaNo(ByVal tv As TreeView, ByVal pInicio As String)
        ' Only searches the children of the first root node, where the search lists the people.
        Dim n = tv.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(x) x.Text.StartsWith(pInicio))
        ' OnNodeMouseClick is protected, so it is called through reflection to raise
        ' NodeMouseClick. Setting SelectedNode would only raise the select events.
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tv, {New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0)})
    End Sub

    <Fact>
    Public Sub GuiaListaOsDesligadosDaCompetenciaDigitadaEOfereceSeuLote()
        Dim mdi = Entra()
        Try
            Dim g = Abre(Of f76EDSelRescisaoGuia)(mdi, 8)
            ' Without a competência the search is refused.
            g.txeDataCompet.Text = ""
            g.cmdBusca.PerformClick()
            Assert.Contains("Busca|Competência não informada", IO.File.ReadAllText(mLog))
            ' "2031/11" matches rscCompetRescisao 203111, so Carla (203110) is left out.
            g.txeDataCompet.Text = "2031/11"
            g.cmdBusca.PerformClick()
            Assert.Equal({"99410 - Ana Teste", "99420 - Bruno Teste"}, CType(g.TWSRsc, TreeView).Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
            ' The batch pick list offers the batch of that competência; picked, it lands in the screen.
            ScreenOpenTests.NoModal(Of CRPLst80.fPickList)(Sub() g.cmdPlst(0).PerformClick(), Sub(pl) pl.cmdOK.PerformClick())
            ' TLOTE is the batch of 2031/11, while TLOTE0 belongs to 2031/10.
            Assert.Equal("TLOTE", g.txIdProc.Text)
        Finally
            Sai(mdi)
        End Try
    End Sub

    <Fact>
    Public Sub RespostaDaFichaIndividualVoltaEExcluiFichaDaGuiaAApaga()
        Dim mdi = Entra()
        Try
            Dim g = Abre(Of f76EDSelRescisaoGuia)(mdi, 8)
            g.txCodFicha.Text = "TD"
            g.txeDataCompet.Text = "2031/11"
            g.cmdBusca.PerformClick()
            ' The trailing space matches only matrícula 99420 (Bruno), not a longer number that
            ' starts with it.
            ClicaNo(g.TWSRsc, "99420 ")
            ScreenOpenTests.NoModal(Of f76EDFichaIndiv)(Sub() g.cmdEdita.PerformClick(),
                                        Sub(f)
                                            Dim cb = f.pnlQuestoes.Controls.OfType(Of VBLibrary.VB6ComboBox)().Single()
                                            ' "Bom" is column 2 of question type 9941, so saving
                                            ' it stores einColunaResposta = 2.
                                            cb.SelectedIndex = cb.FindStringExact("Bom")
                                            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                                        End Sub)
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM RES_ENTRDESL_INDIV WHERE einCodpessoa = 9942 AND einCodFicha = 'TD' AND einColunaResposta = 2"))
            ' Opening the form again shows the saved answer, read back from the table.
            ScreenOpenTests.NoModal(Of f76EDFichaIndiv)(Sub() g.cmdEdita.PerformClick(),
                                        Sub(f) Assert.Equal("Bom", f.pnlQuestoes.Controls.OfType(Of VBLibrary.VB6ComboBox)().Single().Text))
            ' Answers the delete confirmation with Yes. It is cleared in Finally even if the click
            ' throws, so the answer does not carry over to later tests.
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
            Try
                g.cmdExclui.PerformClick()
            Finally
                Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            End Try
            Assert.Equal(0, Conta("SELECT COUNT(*) FROM RES_ENTRDESL_INDIV WHERE einCodpessoa = 9942"))
        Finally
            Sai(mdi)
        End Try
    End Sub

    <Fact>
    Public Sub TabulacaoContaAsRespostasDasFichasDoPeriodo()
        Dim mdi = Entra()
        Try
            ' Answers as the individual form stores them: Ana chose Ruim, Bruno Bom.
            CR77LibLogin.HSIS.BDConexao.Execute("INSERT INTO RES_ENTRDESL_INDIV (einCodEmpresa, einCodpessoa, einCodFicha, einNroFicha, einCodQuestao, einColunaResposta, einTextoResposta1) VALUES ('001', 9941, 'TD', 0, 9941, 1, ''), ('001', 9942, 'TD', 0, 9941, 2, '')")
            Tabula(mdi)
            ' Two forms in the period answered question 9941.
            Assert.Equal(2, Conta("SELECT MAX(etiTotalRespostas) FROM RES_ENTRDESL_TABIMP WHERE etiCodQuestao = '9941'"))
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM RES_ENTRDESL_TABIMP WHERE etiCodQuestao = '9941' AND etiTituloColuna = 'Ruim' AND etiFreqResposta = 1"))
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM RES_ENTRDESL_TABIMP WHERE etiCodQuestao = '9941' AND etiTituloColuna = 'Bom' AND etiFreqResposta = 1"))
        Finally
            Sai(mdi)
        End Try
    End Sub

    <Fact>
    Public Sub TabulacaoNumeraAsColunasEContaOsSemRespostaDaUltimaQuestao()
        Dim mdi = Entra()
        Try
            ' A second question closes form TD; only Ana answered it (Ruim), so Bruno's form counts as N/R.
            Dim cnx = CR77LibLogin.HSIS.BDConexao
            cnx.Execute("INSERT INTO RES_ENTRDESL_QUESTAO (eqsCodQuestao, eqsCodGrupo, eqsTipoQuestao, eqsTexto, eqsTexto1) VALUES ('9942', 'TG', 9941, 'Como avalia o salário?', '')")
            cnx.Execute("INSERT INTO RES_ENTRDESL_FICHADET (efdCodFicha, efdCodQuestao, efdOrdemQuestao) VALUES ('TD', 9942, 2)")
            ' Ana answers both questions, but Bruno only question 9941.
            cnx.Execute("INSERT INTO RES_ENTRDESL_INDIV (einCodEmpresa, einCodpessoa, einCodFicha, einNroFicha, einCodQuestao, einColunaResposta, einTextoResposta1) VALUES ('001', 9941, 'TD', 0, 9941, 1, ''), ('001', 9942, 'TD', 0, 9941, 2, ''), ('001', 9941, 'TD', 0, 9942, 1, '')")
            Tabula(mdi)
            ' Bruno's form is 1 of the 2 forms with no answer to 9942, which gives 1 / 2 = 50
            ' percent.
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM RES_ENTRDESL_TABIMP WHERE etiCodQuestao = '9942' AND etiTituloColuna = 'N/R' AND etiFreqResposta = 1 AND etiPercentual = 50"))
            ' Each column row keeps its place: Ruim, Bom, N/R.
            Assert.Equal(123, Conta("SELECT GROUP_CONCAT(etiNroOrdem ORDER BY etiNroOrdem SEPARATOR '') FROM RES_ENTRDESL_TABIMP WHERE etiCodQuestao = '9941'"))
        Finally
            Sai(mdi)
        End Try
    End Sub

    <Fact>
    Public Sub CadastrosDoMenuAbremDentroDaJanelaPrincipal()
        Dim mdi = Entra()
        Try
            ' Indexes 0, 1, 2 and 4 are the register screens, and each must open with the main
            ' window as its MDI parent.
            Assert.Same(mdi, Abre(Of f76EDTpQuestao)(mdi, 0).MdiParent)
            Assert.Same(mdi, Abre(Of f76EDGrpQuestao)(mdi, 1).MdiParent)
            Assert.Same(mdi, Abre(Of f76EDQuestoes)(mdi, 2).MdiParent)
            Assert.Same(mdi, Abre(Of f76EDFichaHeader)(mdi, 4).MdiParent)
        Finally
            Sai(mdi)
        End Try
    End Sub

End Class
