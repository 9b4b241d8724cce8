' Candidate screen: its toolbar and "Salva e Inicializa Processo Atual" act on MariaDB.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG; a timer closes any modal window left open, so nothing can hang.
Imports ZenbeTra

''' <summary>
''' Each test signs in, deletes the rows for its own person code (9931, 9932 or 9933) before and
''' after it runs, drives a screen through its toolbar, and then checks the tables directly over the
''' sign-in connection.
''' </summary>
Public Class CandidatoTests

    ''' <summary>
    ''' A shared constructor runs once before the class is first used, so the message log path is
    ''' already set when any screen raises a message box.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_cand_msgs.txt"))
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query yields no rows, so
    ''' callers pass single-value queries such as COUNT(*); other rows and columns are ignored.
    ''' </summary>
    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As Object
        Dim rs = cnx.Execute(pSql)
        Valor = If(rs.EOF, Nothing, rs.Fields(0).Value)
        rs.Close()
    End Function

    ''' <summary>Signs in as ADMIN with company 001 and the main window; returns the connection.</summary>
    Private Shared Function Entra() As ADODB.Connection
        ' Sign-in must succeed before HSIS is touched; the main window is created only if none
        ' exists yet, so later tests reuse it.
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    <Fact>
    Public Sub CandidatoGravadoPelaBarraEProcessoPassaAoHistorico()
        Dim cnx = Entra()
        ' The concatenation yields three statements split on ';' and run one by one: the candidate
        ' row, its selection history and the audit rows whose description names person 9931.
        Const Limpa As String = "DELETE FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9931; DELETE FROM PESSOA_CANDIDATO_HIST_SEL WHERE pcpCodPessoa = 9931;" &
            "DELETE FROM SIS_TRILHA_AUDITORIA WHERE Descricao LIKE 'Candidato/%/Pessoa: 9931/%'"
        For Each s In Limpa.Split(";"c) : cnx.Execute(s) : Next
        Dim inicio As Date = Now
        ' The watchdog ticks every 500 ms but does nothing for the first 10 seconds; after that
        ' each tick closes every modal form still open.
        Dim vigia As New Timer With {.Interval = 500}
        AddHandler vigia.Tick, Sub()
                                   If (Now - inicio).TotalSeconds < 10 Then Exit Sub
                                   ' ToList takes a snapshot, since closing a form removes it from
                                   ' Application.OpenForms while the loop would still be
                                   ' enumerating it.
                                   For Each m In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                       m.Close()
                                   Next
                               End Sub
        vigia.Start()
        ' The vacancy tab, which holds "Salva e Inicializa Processo Atual", is shown to customer CST0027 only.
        Dim cliente As String = CR77LibLogin.HSIS.CustomID
        CR77LibLogin.HSIS.CustomID = "CST0027"
        Dim f As New f76CadCandidatoNew
        Try
            ' As f77CadBasico opens it for a natural person of the normal register.
            VBLibrary.VB6Methods.Load6(f)
            f.CR_CadastroNormal = True
            f.CR_PessoaFisica = True
            f.CR_CodPessoa = 9931
            f.CR_NomePessoa = "Candidato de Teste"
            f.CR_Matricula = 9931
            ' With no row for 9931, the screen opens in "Inclusão", so the first save inserts.
            Assert.True(f.CR_Exibe())
            Assert.Equal("Inclusão", f.stBar.Panels(1).Text)
            f.txRecomend.Text = "Fulano"
            f.txCdProcesso.Text = "PS31"
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            ' DoEvents runs the queued window messages from the click before the database is read.
            Application.DoEvents()
            Assert.Equal("Fulano", CStr(Valor(cnx, "SELECT pcaRecomendPor FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9931")))
            ' After the save the screen is in "Edição", so the later Cancela reloads this row
            ' instead of clearing the form.
            Assert.Equal("Edição", f.stBar.Panels(1).Text)
            ' CANCELA reads the record back over an unsaved edit.
            f.txRecomend.Text = "Outro"
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            Application.DoEvents()
            Assert.Equal("Fulano", f.txRecomend.Text)
            f.SSTab1.Tab = 2
            Application.DoEvents()
            f.cmdSalvaInicProcAtual.PerformClick()
            Application.DoEvents()
            ' Exactly one history row for PS31, together with an empty current process, shows the
            ' process moved from current to history. COALESCE maps NULL to '' and Trim drops
            ' padding.
            Assert.Equal(1, CInt(Valor(cnx, "SELECT COUNT(*) FROM PESSOA_CANDIDATO_HIST_SEL WHERE pcpCodPessoa = 9931 AND pcpCodProcSeletivo = 'PS31'")))
            Assert.Equal("", Trim(CStr(Valor(cnx, "SELECT COALESCE(pcaCodProcSeletivo, '') FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9931"))))
        Finally
            ' The watchdog stops first so it cannot close forms during cleanup. The customer id is
            ' then restored and the rows deleted even when an assertion failed.
            vigia.Stop()
            CR77LibLogin.HSIS.CustomID = cliente
            If Not f.IsDisposed Then f.Dispose()
            For Each s In Limpa.Split(";"c) : cnx.Execute(s) : Next
        End Try
    End Sub

    <Fact>
    Public Sub DataDeEntradaNaAreaGravadaNaInclusaoDoCandidato()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9933")
        Dim f As New f76CadCandidatoNew
        Try
            VBLibrary.VB6Methods.Load6(f)
            f.CR_CadastroNormal = True
            f.CR_PessoaFisica = True
            f.CR_CodPessoa = 9933
            f.CR_NomePessoa = "Candidato de Teste"
            f.CR_Matricula = 9933
            Assert.True(f.CR_Exibe())
            Assert.Equal("Inclusão", f.stBar.Panels(1).Text)
            ' The date is typed as day/month/year. DATE_FORMAT turns the stored value into
            ' '2025-04-15'. Convert.ToString gives "" for a missing row, so the assertion fails
            ' rather than throwing.
            f.txeDataEntrFuncArea.Text = "15/04/2025"
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            Application.DoEvents()
            Assert.Equal("2025-04-15", Convert.ToString(Valor(cnx, "SELECT DATE_FORMAT(pcaDataEntrFuncArea, '%Y-%m-%d') FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9933")))
        Finally
            If Not f.IsDisposed Then f.Dispose()
            cnx.Execute("DELETE FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = 9933")
            cnx.Execute("DELETE FROM SIS_TRILHA_AUDITORIA WHERE Descricao LIKE 'Candidato/%/Pessoa: 9933/%'")
        End Try
    End Sub

    <Fact>
    Public Sub SituacaoDoProcessoIncluidaAlteradaEExcluidaPeloHistorico()
        Dim cnx = Entra()
        ' Conta counts every situation row for 9932 in PS32. The inner checks append a situation
        ' filter to it.
        Const Conta As String = "SELECT COUNT(*) FROM PESSOA_CANDIDATO_HIST_SIT WHERE pchCodPessoa = 9932 AND pchCodProcSeletivo = 'PS32'"
        cnx.Execute("DELETE FROM PESSOA_CANDIDATO_HIST_SIT WHERE pchCodPessoa = 9932")
        ' As f76CadCandidatoNew's button opens it for the candidate's current process.
        Dim f As New f77HistoricoSitProcSelet
        f.CR_CodPessoa = 9932
        f.CR_Matricula = 9932
        f.CR_NomePessoa = "Candidato de Teste"
        f.CR_CodProcSeletivo = "PS32"
        f.CR_NomeProcSeletivo = "Processo de Teste"
        Try
            ' Show is non-modal, so the test keeps running and can drive the window.
            f.Show()
            Application.DoEvents()
            ' A new situation saved, then changed and saved again in the same window.
            ScreenOpenTests.NoModal(Of f77HistoricoSitProcSeletEdita)(
                Sub()
                    f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbInclui)
                    Application.DoEvents()
                End Sub,
                Sub(e)
                    e.txeDataSituacao.Text = "12/03/2025"
                    e.cbSituacao.ListIndex = 1
                    e.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                    Assert.Equal(1, CInt(Valor(cnx, Conta & " AND pchSituacao = 1")))
                    e.cbSituacao.ListIndex = 2
                    e.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                    Assert.Equal(1, CInt(Valor(cnx, Conta & " AND pchSituacao = 2")))
                End Sub)
            ' A total of one row after two saves means the second save changed the situation to 2
            ' on the same row instead of adding another.
            Assert.Equal(1, CInt(Valor(cnx, Conta)))
            ' The row clicked in the list is the one deleted.
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
            f.grCot.Row = 1
            ' OnClick is protected on Control, so it is called by reflection to raise the grid's
            ' Click for row 1, as a user click would.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.grCot, {EventArgs.Empty})
            ' The answer is set just before the delete and cleared in Finally, so no other message
            ' in this or later tests receives it.
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBExcluir)
            Application.DoEvents()
            Assert.Equal(0, CInt(Valor(cnx, Conta)))
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            If Not f.IsDisposed Then f.Dispose()
            cnx.Execute("DELETE FROM PESSOA_CANDIDATO_HIST_SIT WHERE pchCodPessoa = 9932")
            ' Audit rows for this person are matched by the 'Hist. Situa…/Matr.: 9932/'
            ' description pattern.
            cnx.Execute("DELETE FROM SIS_TRILHA_AUDITORIA WHERE Descricao LIKE 'Hist. Situa%/Matr.: 9932/%'")
        End Try
    End Sub

End Class
