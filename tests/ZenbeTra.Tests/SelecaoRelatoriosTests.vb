' Seleção and Relatórios (jobs 15, 21, 22) through the main window's menus: Identificação saves its
' header and runs two criteria on seeded attributes into its list; the report dialogs hand the
' selection last chosen on screen to the report manager stand-in. Pick lists and modal dialogs are
' answered by a timer once on screen.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

Public Class SelecaoRelatoriosTests

    ''' <summary>
    ''' Message log path for every test here; Entra points ZENBETRA_MSG_LOG at it, and the first
    ''' test deletes the file before a save so that ReadAllText sees only what that save wrote.
    ''' </summary>
    Private Shared ReadOnly Mensagens As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_selrel_msgs.txt")

    ''' <summary>
    ''' Signs in, sets company 001 on both the session and P_EmpCargo, and returns the session's
    ''' connection; every test calls it first, because the menus used below are reached through
    ''' FMDI.
    ''' </summary>
    Private Shared Function Entra() As ADODB.Connection
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Mensagens)
        ' A failed initialization fails the test here, so nothing below runs without a session.
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        CR77Lib.P_EmpCargo = "001"
        ' The main window is created only when none exists, so one MDIZenbeTra serves every test
        ' in the process, and Menu casts that same instance.
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    Private Shared Function Menu() As MDIZenbeTra
        Return DirectCast(CR77LibView.FMDI, MDIZenbeTra)
    End Function

    ''' <summary>
    ''' Pumps the message queue once so a form shown by the preceding click is listed in OpenForms,
    ''' then returns the first form of type T, failing the test when there is none; this only works
    ''' for forms shown modelessly, since a modal click would not return until the form closed.
    ''' </summary>
    Private Shared Function Aberta(Of T As Form)() As T
        Application.DoEvents()
        Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
        Assert.NotNull(f)
        Return f
    End Function

    ''' <summary>Once a form named (or of a type named) pNome is on screen (a modal opened next),
    ''' runs pAcao on it.</summary>
    Private Shared Sub AoAbrir(ByVal pNome As String, ByVal pAcao As Action(Of Form))
        ' A Windows Forms timer ticks on the UI thread and keeps ticking inside a modal dialog's
        ' own message loop, which is how the action reaches a dialog opened by the next call; it
        ' must therefore be armed before the click that opens the dialog.
        Dim t As New Timer With {.Interval = 50}
        Dim inicio As Date = Now
        AddHandler t.Tick, Sub()
                               ' Matching either Name or type name lets callers pass whichever
                               ' they know; Visible skips forms that are loaded but not yet shown.
                               Dim f As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) (x.Name = pNome OrElse x.GetType().Name = pNome) AndAlso x.Visible)
                               ' Polls every 50 ms; after 15 seconds with no form it stops without
                               ' running the action, and the test then fails on its own later
                               ' assertions.
                               If f Is Nothing AndAlso (Now - inicio).TotalSeconds < 15 Then Exit Sub
                               ' Stopping before the action makes it fire at most once, even when
                               ' the action opens another modal that keeps the loop ticking.
                               t.Stop() : t.Dispose()
                               If f IsNot Nothing Then pAcao(f)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next pick list with the row of code pCodigo.</summary>
    Private Shared Sub Escolhe(ByVal pCodigo As String)
        ' Types the code into the pick list's search box and confirms; like AoAbrir, it must be
        ' called before the click that opens the pick list.
        AoAbrir("fPickList", Sub(f)
                                 Dim pl = DirectCast(f, CRPLst80.fPickList)
                                 pl.Busca.Text = pCodigo
                                 pl.cmdOK.PerformClick()
                             End Sub)
    End Sub

    Private Shared Function Imprime(ByVal pBarra As CRToolBar80.CRTBAR) As String
        ' Cleared first so an empty result means this click printed nothing, as the last test
        ' checks, rather than showing a job left from an earlier call.
        CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho = ""
        pBarra.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBImprime)
        Application.DoEvents()
        ' Previews are closed so they do not pile up across calls; ToList copies the list because
        ' closing changes OpenForms during the loop.
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name = "CRRelPreview").ToList()
            p.Close()
        Next
        Return CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text, or "" for no row or NULL; a GROUP_CONCAT
    ''' over no matching rows yields NULL, so no match compares as "".
    ''' </summary>
    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As String
        Dim rs = cnx.Execute(pSql)
        Valor = If(rs.EOF OrElse IsDBNull(rs.Fields(0).Value), "", CStr(rs.Fields(0).Value))
        rs.Close()
    End Function

    ''' <summary>One criterion through fEdAtributo: the seeded attribute pAtributo, condition index
    ''' pCond of its list, value and link (optLig index: 0 none, 1 E).</summary>
    Private Shared Sub Criterio(ByVal s As f76SelecaoNovo, ByVal pAtributo As String, ByVal pCond As Integer, ByVal pValor As String, ByVal pLig As Integer)
        ' Armed before the click below, which opens fEdAtributo modally; inside, Escolhe is
        ' likewise armed before cmdPlist opens the attribute pick list.
        AoAbrir("fEdAtributo", Sub(f)
                                   Dim e = DirectCast(f, fEdAtributo)
                                   Escolhe(pAtributo)
                                   e.cmdPlist.PerformClick()
                                   e.cbCond.ListIndex = pCond
                                   e.txValor.Text = pValor
                                   e.optLig(pLig).Value = True
                                   e.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                               End Sub)
        ' Returns only after the dialog's handler has saved the criterion.
        s.cmdIncluiAtr.PerformClick()
    End Sub

    <Fact>
    Public Sub IdentificacaoGuardaDescricaoEDataESelecionaPelosAtributosSemeados()
        Dim cnx = Entra()
        ' Removes rows left by an earlier failed run, so the inserts with the fixed codes
        ' 9951–9953 do not collide.
        Limpa(cnx)
        ' Worked case: all three names contain "Zulm", but only 9951 both starts with it and has
        ' sex '2'; 9952 starts with it but is '1', and 9953 is '2' but starts with "Zélia", so the
        ' selection should keep 9951 alone.
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (9951, 'Zulmira Alves', '', 1, 9951, 1), (9952, 'Zulmiro Braga', '', 1, 9952, 1), (9953, 'Zélia Zulmira', '', 1, 9953, 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa, pfiSexo) VALUES (9951, '2'), (9952, '1'), (9953, '2')")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES ('001', 0, '', 1, 9951, 9951, 'Zulmira Alves', 1, '1'), ('001', 0, '', 1, 9952, 9952, 'Zulmiro Braga', 1, '1'), ('001', 0, '', 1, 9953, 9953, 'Zélia Zulmira', 1, '1')")
        S_Priv.IdentifCand = "11111"
        Try
            Menu().mnuSelOpc(0).PerformClick()
            Dim s = Aberta(Of f76SelecaoNovo)()
            s.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBInclui)
            s.txCdIdent.Text = "TS1"
            s.txeDataIdent.Text = "15/12/2026"
            ' Saved without a description: refused with its message as text.
            IO.File.Delete(Mensagens)
            ' Saving without a description must refuse; the message reaches the log file, not a
            ' box.
            s.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Contains("Descrição não informada.", IO.File.ReadAllText(Mensagens))
            s.txDescr.Text = "Mulheres chamadas Zulm"
            s.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            ' The date typed day-first is stored as a date; DATE drops any time part and MySQL
            ' prints it year-first, which is why the expected text differs in format from what was
            ' typed.
            Assert.Equal("Mulheres chamadas Zulm|2026-12-15", Valor(cnx, "SELECT CONCAT(idsDescricao, '|', DATE(idsDataIdent)) FROM RES_IDENTIFICACAO WHERE idsCodIdent = 'TS1'"))
            ' Sexo = 2 E Nome começa com "Zulm".
            Criterio(s, "2", 0, "2", 1)
            ' The first call asks attribute 2, condition 0, value "2", link E; this one asks
            ' attribute 1, condition 6, value "Zulm" and no link, being the last criterion.
            Criterio(s, "1", 6, "Zulm", 0)
            ' Rows are read in entry order by iasNroSequencial, each as
            ' attribute|condition|value|link, so the two criteria read "2|0|2|1 ; 1|6|Zulm|0".
            Assert.Equal("2|0|2|1 ; 1|6|Zulm|0", Valor(cnx, "SELECT GROUP_CONCAT(CONCAT(iasCodAtributo, '|', iasCondicao, '|', iasValorAtributo, '|', iasLigacao) ORDER BY iasNroSequencial SEPARATOR ' ; ') FROM RES_IDENT_ATR WHERE iasCodIdent = 'TS1'"))
            s.cmdVerifica.PerformClick()
            s.cmdExecuta.PerformClick()
            ' The execution screen is found after the click returns, so it is shown modelessly.
            Dim x = Aberta(Of fExecSelecaoNv)()
            x.cmdExecuta.PerformClick()
            Application.DoEvents()
            ' Filtering on the seeded codes keeps other rows already in RES_RESULT_PESQ out of the
            ' comparison.
            Assert.Equal("9951", Valor(cnx, "SELECT GROUP_CONCAT(rrpCodPessoa) FROM RES_RESULT_PESQ WHERE rrpCodPessoa BETWEEN 9951 AND 9953"))
            ' The box asking to clear the list first is answered Sim.
            AoAbrir("MessageBoxForm", Sub(b) b.Controls.OfType(Of Button)().OrderBy(Function(c) c.Left).First().PerformClick())
            ' The handler armed just above clicks the leftmost button of the message box, taken
            ' here as Sim.
            x.cmdRegistra.PerformClick()
            ' Registering copies the result into PESQ_CAND under the identification code TS1.
            Assert.Equal("9951", Valor(cnx, "SELECT GROUP_CONCAT(psqCodPessoa) FROM PESQ_CAND WHERE psqCodPesq = 'TS1'"))
        Finally
            ' Both screens are disposed so a later test's Aberta cannot find a stale one; ToList
            ' copies before disposing.
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(y) TypeOf y Is fExecSelecaoNv OrElse TypeOf y Is f76SelecaoNovo).ToList()
                f.Dispose()
            Next
            Limpa(cnx)
        End Try
    End Sub

    ''' <summary>
    ''' Each entry is a table plus its WHERE, so one loop deletes everything; the people rows go
    ''' last, the reverse of the order the first test inserts them.
    ''' </summary>
    Private Shared Sub Limpa(ByVal cnx As ADODB.Connection)
        For Each t In {"RES_IDENT_ATR WHERE iasCodIdent = 'TS1'", "RES_IDENTIFICACAO WHERE idsCodIdent = 'TS1'", "PESQ_CAND WHERE psqCodPesq = 'TS1'",
                       "RES_RESULT_PESQ WHERE rrpCodPessoa BETWEEN 9951 AND 9953", "MATRICULA_EXTERNA WHERE mteCodPessoa BETWEEN 9951 AND 9953",
                       "PESSOA_FISICA WHERE pfiCodPessoa BETWEEN 9951 AND 9953", "PESSOA_PESS WHERE pesCodPessoa BETWEEN 9951 AND 9953"}
            cnx.Execute("DELETE FROM " & t)
        Next
    End Sub

    <Fact>
    Public Sub FatoresLigadosPorOuRespeitamADataDeRegistro()
        Dim cnx = Entra()
        Limpa(cnx)
        ' Two candidates differing in their registration date only: 9952 is after the cut passed
        ' below, 9953 before it.
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES ('001', 0, '', 1, 9952, 9952, 'Recente', 1, '1'), ('001', 0, '', 1, 9953, 9953, 'Antigo', 1, '1')")
        cnx.Execute("INSERT INTO PESSOA_CANDIDATO (pcaCodPessoa, pcaDtRegistro) VALUES (9952, '2026-06-01'), (9953, '2020-01-01')")
        ' 9952 holds factor F1 and 9953 factor F2.
        cnx.Execute("INSERT INTO CRL_PESSOA_PERFIL (CodPessoa, CodGrupoFator, CodFator, OrdemGrau) VALUES (9952, 'TG', 'F1', 1), (9953, 'TG', 'F2', 1)")
        ' Factor F1 OR factor F2, for candidates registered from 01/01/2026 on.
        cnx.Execute("INSERT INTO RES_IDENT_FAT (ifsCodEmpresa, ifsCodIdent, ifsCodGrupoFator, ifsCodfator, ifsCodGrau, ifsAbreParentese, ifsFechaParentese, ifsLigacao) VALUES ('001', 'TS1', 'TG', 'F1', 1, 0, 0, 2), ('001', 'TS1', 'TG', 'F2', 1, 0, 0, 0)")
        Try
            ' Both candidates hold one of the two factors joined by OR, so the registration date
            ' alone decides: 9952 stays, 9953 is dropped, leaving only 9952 in the result.
            Assert.Equal(1, CInt(I_PERFIL.RES_fExecSelecao(0, "TS1", 2, 1, "01/01/2026")))
            Assert.Equal("9952", Valor(cnx, "SELECT GROUP_CONCAT(rrpCodPessoa) FROM RES_RESULT_PESQ WHERE rrpCodPessoa BETWEEN 9951 AND 9953"))
        Finally
            ' These three tables are not covered by Limpa, so they are cleared here first.
            cnx.Execute("DELETE FROM RES_IDENT_FAT WHERE ifsCodIdent = 'TS1'")
            cnx.Execute("DELETE FROM CRL_PESSOA_PERFIL WHERE CodPessoa BETWEEN 9952 AND 9953")
            cnx.Execute("DELETE FROM PESSOA_CANDIDATO WHERE pcaCodPessoa BETWEEN 9952 AND 9953")
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub AtributoNumericoComListaMostraACaixaDeValorEOBotaoDaListaDentroDoDialogoNaTela()
        Dim cnx = Entra()
        Limpa(cnx)
        ' Drops any leftover attribute 9 so the insert cannot hit a duplicate key.
        cnx.Execute("DELETE FROM TRN_ATRIBUTO WHERE atrCodAtributo = 9")
        ' A numeric attribute (type 1) of size 2 with a pick list, the case whose layout is
        ' checked below.
        cnx.Execute("INSERT INTO TRN_ATRIBUTO (atrCodAtributo, atrDenominacao, atrTipoAtributo, atrTamanho, atrDecimais, atrTabelaOrigem, atrChave, atrNomeInterno, atrPickList) VALUES (9, 'Grau numérico', 1, 2, 0, 'PESSOA_FISICA', 'pfiCodPessoa', 'pfiGrauInstrucao', 5)")
        S_Priv.IdentifCand = "11111"
        Try
            Menu().mnuSelOpc(0).PerformClick()
            Dim s = Aberta(Of f76SelecaoNovo)()
            s.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBInclui)
            s.txCdIdent.Text = "TS1"
            s.txeDataIdent.Text = "15/12/2026"
            s.txDescr.Text = "Grau numérico"
            s.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            ScreenOpenTests.NoModal(Of fEdAtributo)(Sub() s.cmdIncluiAtr.PerformClick(),
                                                   Sub(e)
                                                       Escolhe("9")
                                                       e.cmdPlist.PerformClick()
                                                       Assert.Equal("Número", e.lblTipoAtr.Caption)
                                                       ' 1455 twips, the 97 pixels of the designer's box for a number.
                                                       Assert.Equal(97, e.txValor.Size.Width)
                                                       Assert.True(e.cmdPLstAtr.Visible)
                                                       ' On failure the message shows the button's bounds.
                                                       Assert.True(e.ClientRectangle.Contains(e.cmdPLstAtr.Bounds), e.cmdPLstAtr.Bounds.ToString())
                                                       Assert.True(e.cmdPLstAtr.Bounds.Left >= e.txValor.Bounds.Right)
                                                       ' The whole dialog must sit on the primary screen.
                                                       Assert.True(Screen.PrimaryScreen.Bounds.Contains(e.Bounds), e.Bounds.ToString())
                                                   End Sub)
        Finally
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(y) TypeOf y Is f76SelecaoNovo).ToList()
                f.Dispose()
            Next
            cnx.Execute("DELETE FROM TRN_ATRIBUTO WHERE atrCodAtributo = 9")
            Limpa(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub ColaboradoresPorCargoImprimeOCargoEscolhidoPorUltimo()
        Entra()
        Menu().mnuRelOpc(1).PerformClick()
        Dim f = Aberta(Of fClbCargoImp)()
        Try
            ' Specific position is chosen, then Escolhe is armed before the pick-list button opens
            ' its list.
            f.opCargo(1).Value = True
            Escolhe("3")
            f.cmdPlist.PerformClick()
            ' The job text carries the report's selection formula with the chosen position.
            Assert.Contains("{CES_CARGO.CodCargo} = '3'", Imprime(f.CRTBAR1))
            ' "Todos" and back to "Cargo Específico" without a new pick: the blank box prints no position 3.
            f.opCargo(0).Value = True
            f.opCargo(1).Value = True
            Assert.Equal("", f.txCargo.Text)
            ' The print must follow the blank box, not the position picked before.
            Assert.DoesNotContain("CodCargo} = '3'", Imprime(f.CRTBAR1))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ListaDeClassificacaoListaOsCargosDepoisDeUmProcesso()
        Dim cnx = Entra()
        ' Position codes sorted as numbers (installation switch): the list still opens.
        cnx.Execute("UPDATE PARAMETRO_INSTALACAO SET parInsConteudoParam = '1' WHERE parInsNomeParametro = 'CodCargoNumerico'")
        Menu().mnuRelOpc(2).PerformClick()
        Dim f = Aberta(Of f77ListaClassifCandImp)()
        Try
            ' The screen opens on "Processo Seletivo Específico".
            Escolhe("1")
            ' On this screen cmdPlist(1) picks the process and cmdPlist(0) the position.
            f.cmdPlist(1).PerformClick()
            Assert.Contains("PSLCODPROCSELETIVO} = '1'", Imprime(f.CRTBAR1))
            f.opCargo(1).Value = True
            Escolhe("3")
            f.cmdPlist(0).PerformClick()
            ' The box shows code and name of the picked position.
            Assert.Equal("3 - Operador de Produção", f.txCargo.Text)
            Assert.Contains("{CES_CARGO.CodCargo} = '3'", Imprime(f.CRTBAR1))
        Finally
            f.Dispose()
            ' Puts the switch back to '0' even when an assertion fails.
            cnx.Execute("UPDATE PARAMETRO_INSTALACAO SET parInsConteudoParam = '0' WHERE parInsNomeParametro = 'CodCargoNumerico'")
        End Try
    End Sub

    <Fact>
    Public Sub ProcessosSeletivosImprimeComSoUmaDataDeCadaPeriodo()
        Entra()
        ' As Relatórios / Processos Seletivos opens it.
        Dim f As New f77RelatProcSeletivo
        Try
            f.Show()
            Application.DoEvents()
            ' A click on company 001 (ticked at opening) lists its processes; process 1 ticked.
            f.lstDados(0).SelectedIndex = -1
            f.lstDados(0).SelectedIndex = 0
            ' Lets the process list fill before process 1 is ticked in lstDados(6).
            Application.DoEvents()
            f.lstDados(6).Selected(0) = True
            ' Only the start of the opening period and only the end of the closing period.
            f.mskDataIni(0).Text = "01/01/2026"
            f.mskDataFim(1).Text = "31/12/2026"
            Dim r = Imprime(f.CRTBAR1)
            Assert.Contains("rsrecr", r)
            Assert.Contains("PSLCODPROCSELETIVO} IN ['1']", r)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SolicitacaoDeTreinamentosImprimeSoOCursoEscolhido()
        Entra()
        Dim f As New f77RelatProcSeletivo
        Try
            f.Show()
            Application.DoEvents()
            ' Same company and process choice as the previous test, forcing the change from -1 to
            ' 0.
            f.lstDados(0).SelectedIndex = -1
            f.lstDados(0).SelectedIndex = 0
            Application.DoEvents()
            f.lstDados(6).Selected(0) = True
            ' Solicitação de Treinamentos shows the Treinamentos tab; the seed's course 1 ticked.
            f.optRel(3).Value = True
            ' Lets the Treinamentos tab appear before its course list, lstDados(10), is ticked.
            Application.DoEvents()
            f.lstDados(10).Selected(0) = True
            Dim r = Imprime(f.CRTBAR1)
            Assert.Contains("rssotr", r)
            Assert.Contains("{TRN_CURSO.CRSCODCURSO} IN ['1']", r)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FaseDaAgendaEditadaECanceladaVoltaAoQueEstaGravado()
        Dim cnx = Entra()
        ' Removes any leftover phase for 9971 so the insert starts from one known row.
        cnx.Execute("DELETE FROM RES_FASES_SELECAO WHERE fasCodPessoa = 9971")
        cnx.Execute("INSERT INTO RES_FASES_SELECAO (fasCodPessoa, fasCodProcSeletivo, fasCodFase, fasDataInicio, fasStatus) VALUES (9971, '1', '2', '2024-05-10', '1')")
        ' What f76AgendaSelecao's Fases button hands the screen.
        S_ZenbeTra.P_cnpCodPessoa = 9971
        S_ZenbeTra.P_pslCodProcesso = "1"
        S_ZenbeTra.P_pslUsrPriv = "11111"
        S_ZenbeTra.P_pslSituacao = 0
        ' The shared values above are set before the screen is created and shown.
        Dim f As New f76AgendaFases
        Try
            f.Show()
            Application.DoEvents()
            Dim tv As TreeView = f.TWFases
            ' Phase nodes sit under the first root node; the one whose text starts with "2 - " is
            ' the stored phase.
            Dim n = tv.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(x) x.Text.StartsWith("2 - "))
            ' OnNodeMouseClick is protected, so reflection raises NodeMouseClick as a real click
            ' would; setting SelectedNode alone would not raise that event.
            GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tv, {New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0)})
            ' Edits the start date to one day after the stored one, then cancels.
            f.txeDataInicio.Text = "11/05/2024"
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            ' After cancelling, code, caption and start date show what is stored, not the edit.
            Assert.Equal("2", f.txCdFase.Text)
            Assert.Equal("Entrevista", f.lblFase.Caption)
            Assert.Equal("10/05/2024", f.txeDataInicio.FormattedText)
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM RES_FASES_SELECAO WHERE fasCodPessoa = 9971")
        End Try
    End Sub

    <Fact>
    Public Sub EmissaoDeDocumentosPorMovimentacaoUsaOPeriodoTodoOuNaoImprime()
        Entra()
        ' The default instance from My.Forms is used, the form the menu shows.
        Dim e As fEmissDocum = Global.ZenbeTra.My.MyProject.Forms.fEmissDocum
        Try
            e.Show()
            Application.DoEvents()
            e.opCand(0).Value = True
            e.opAbrang(0).Value = True
            ' This button opens the document print dialog modelessly, so Aberta finds it.
            e.cmdOper(5).PerformClick()
            Dim p = Aberta(Of f77DocumentoUsrImprime)()
            ' Picks document DOC1, then ticks the first document listed.
            Escolhe("DOC1")
            p.cmdPlist(0).PerformClick()
            p.lstRelDocUsu.Selected(0) = True
            e.CbTipoMov.ListIndex = 1
            e.MskDtTransfInic.Text = "01/01/2024"
            e.MskDtTransfFim.Text = "31/12/2024"
            Dim job As String = Imprime(p.CRTBAR1)
            ' Both ends of the period reach the job as Date(year,month,day) bounds on
            ' hltDataEntrada.
            Assert.Contains("{HIST_LOTACAO.hltDataEntrada} >=  Date(2024,1,1)", job)
            Assert.Contains("{HIST_LOTACAO.hltDataEntrada} <=  Date(2024,12,31)", job)
            ' Without the end of the period the filter cannot be built: nothing goes to print.
            e.MskDtTransfFim.Text = ""
            ' With the end of the period blank nothing is printed, so the job cleared by Imprime
            ' stays "".
            Assert.Equal("", Imprime(p.CRTBAR1))
        Finally
            ' Disposes both forms, each possibly still open, so later tests start without them.
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(y) TypeOf y Is f77DocumentoUsrImprime OrElse TypeOf y Is fEmissDocum).ToList()
                f.Dispose()
            Next
        End Try
    End Sub

End Class
