' Jobs 12 (Processos Seletivos), 13 (Lotes de Informação: user fields and bonuses of a batch), 14
' (Requisição de Vagas) and 40 (Limpa Cadastro de Candidatos), each screen opened as its menu opens
' it. Modal screens are driven by a timer once on screen (any modal still open after 20 s is closed).
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001, the seed's bonus table T01 and
' user field 10 of person type 1). Message boxes go to the file named by ZENBETRA_MSG_LOG.
Imports System.Reflection
Imports ZenbeTra

''' <summary>
''' Every test here changes shared, process-wide state: the signed-in session in CR77LibLogin.HSIS,
''' flags on CR77Lib and S_ZenbeTra, environment variables and the message log. Each test that
''' changes such a value restores it in its Finally block, so the next test starts from the same
''' ground.
''' </summary>
Public Class CadastrosProcessosTests

    ''' <summary>
    ''' The log path is shared by all tests of the class. Entra empties the file, so each test's
    ''' ReadAllText checks see only the messages raised since that test signed in.
    ''' </summary>
    Private Shared ReadOnly Msgs As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_cadprocessos_msgs.txt")

    Shared Sub New()
        ' Set once, before any test runs. The variable is process-wide, so every screen opened
        ' afterwards writes its message boxes to this file.
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Msgs)
    End Sub

    Private Shared Function Entra() As ADODB.Connection
        ' Signs in with the seed user and sets company 001 before CR_f77IniciaEmpresa, which needs
        ' the company code already set. A failed sign-in fails the test here, before any screen is
        ' opened.
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        Assert.True(CR77Lib.CR_f77IniciaEmpresa())
        ' The MDI parent is created only while none exists, so later tests reuse the one made by
        ' the first.
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        IO.File.WriteAllText(Msgs, "")
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>
    ''' DoEvents after the click lets the handlers queued by the click run before the test reads the
    ''' screen or the database.
    ''' </summary>
    Private Shared Sub Clica(ByVal pBarra As CRToolBar80.CRTBAR, ByVal pBotao As CRToolBar80.crEnumTBBotoes)
        pBarra.CR_ClicaBotao(pBotao)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns every row of the query: fields joined by "|", rows joined by " / ", and "" when
    ''' there is no row. Convert.ToString turns a Null field into "". For example, rows (T17, G01)
    ''' and (T18, G02) give "T17|G01 / T18|G02".
    ''' </summary>
    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As String
        Dim rs = cnx.Execute(pSql)
        Dim l As New List(Of String)
        Do While Not rs.EOF
            l.Add(String.Join("|", Enumerable.Range(0, rs.Fields.Count).Select(Function(i) Convert.ToString(rs.Fields(i).Value))))
            rs.MoveNext()
        Loop
        rs.Close()
        Return String.Join(" / ", l)
    End Function

    ''' <summary>Raises a grid's Click or DoubleClick as the mouse does (row pRow selected first).</summary>
    Private Shared Sub Grade(ByVal pGrade As VBLibrary.VB6MSFlexGrid, ByVal pRow As Integer, ByVal pEvento As String)
        ' The row is selected first, so the handler reads the row the test means.
        pGrade.Row = pRow
        ' Calls DataGridView's protected OnClick or OnDoubleClick (pEvento must be one of these
        ' exact names) through reflection on the grid itself. This raises the event just as a
        ' mouse click on the selected row would.
        GetType(DataGridView).GetMethod(pEvento, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(EventArgs)}, Nothing).Invoke(pGrade, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function Linha(ByVal pGrade As VBLibrary.VB6MSFlexGrid, ByVal pCol As Integer, ByVal pTexto As String) As Integer
        ' Row 0 is skipped, so only rows below the header are searched.
        For r As Integer = 1 To pGrade.Rows - 1
            ' The cell is trimmed but the match is otherwise exact and case-sensitive. The first
            ' matching row is returned, or -1 when no row matches. For example, "10" in column 0
            ' finds the seed's user field 10.
            If Trim(pGrade.TextMatrix(r, pCol)) = pTexto Then Return r
        Next
        Return -1
    End Function

    ''' <summary>Runs pAbre, which opens modal screens; each step acts, in turn, on the next form of
    ''' its type once visible (a step may open the modal the next step handles).</summary>
    Private Shared Sub Modais(ByVal pAbre As Action, ParamArray pPassos() As KeyValuePair(Of String, Action(Of Form)))
        ' i counts the steps already taken. erro keeps the first exception thrown by a step, so it
        ' can be thrown again once the modal chain has ended.
        Dim i As Integer = 0
        Dim erro As Exception = Nothing
        Dim inicio As Date = Now
        ' The timer ticks on the UI thread while pAbre is still blocked inside a modal screen's
        ' message loop. Each tick takes at most one step, so each screen gets at least 50 ms to
        ' appear before it is answered.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' The 20 s count starts when Modais begins, not at each step. Once
                                ' it passes, every open modal is closed on each tick, so pAbre can
                                ' return. A step that did not run is then reported by the final
                                ' step count.
                                If (Now - inicio).TotalSeconds > 20 Then
                                    For Each m In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                        m.Close()
                                    Next
                                    Exit Sub
                                End If
                                ' After the last step, ticks do nothing until pAbre returns.
                                If i >= pPassos.Length Then Exit Sub
                                ' Forms are matched by type name, and the first visible one is
                                ' used. If a step leaves its form open, the next step of the same
                                ' type acts on that same form on a later tick. The refused-value
                                ' test depends on this.
                                Dim f As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = pPassos(i).Key AndAlso x.Visible)
                                ' The form the step needs is not on screen yet, so this tick does
                                ' nothing and the next one tries again.
                                If f Is Nothing Then Exit Sub
                                Dim acao = pPassos(i).Value
                                ' i is raised before the action runs, so a step that throws is not
                                ' repeated on the next tick.
                                i += 1
                                Try
                                    ' The exception is caught here so it never reaches the message
                                    ' loop. Later steps still run.
                                    acao(f)
                                Catch ex As Exception
                                    If erro Is Nothing Then erro = ex
                                End Try
                            End Sub
        tm.Start()
        Try
            pAbre()
        Finally
            ' The timer is stopped even when pAbre throws, so no tick can act on screens opened by
            ' later tests.
            tm.Stop()
            tm.Dispose()
        End Try
        ' Throws the step's exception again with its original stack trace, so the failing
        ' assertion inside the step is the one reported.
        If erro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erro).Throw()
        ' Every step must have run. For example, a pick list that never opened leaves i one short,
        ' and the test fails here.
        Assert.Equal(pPassos.Length, i)
    End Sub

    Private Shared Function Passo(ByVal pTipo As String, ByVal pAcao As Action(Of Form)) As KeyValuePair(Of String, Action(Of Form))
        ' The type name is the key Modais matches against each open form's GetType().Name.
        Return New KeyValuePair(Of String, Action(Of Form))(pTipo, pAcao)
    End Function

    ''' <summary>The pick list's step: the code is typed in its search box and confirmed.</summary>
    Private Shared Function Escolhe(ByVal pCodigo As String) As KeyValuePair(Of String, Action(Of Form))
        ' Typing the code in the search box has to select exactly one item whose text equals the
        ' code. Otherwise the assertion fails, and its message lists every item the pick list
        ' holds.
        Return Passo("fPickList", Sub(pl)
                                      Dim l = DirectCast(pl, CRPLst80.fPickList)
                                      l.Busca.Text = pCodigo
                                      Assert.True(l.Lista.SelectedItems.Count = 1 AndAlso l.Lista.SelectedItems(0).Text = pCodigo, pCodigo & " not in [" & String.Join(";", l.Lista.Items.Cast(Of ListViewItem)().Select(Function(x) x.Text)) & "]")
                                      l.cmdOK.PerformClick()
                                  End Sub)
    End Function

    <Fact>
    Public Sub ProcessosDaEmpresaListadosAoAbrirEImpressaoComAEmpresaMarcada()
        Entra()
        S_ZenbeTra.S_Priv.ProcSelet = "11111"
        CR77Lib.I_UtilObrigReqPessoal = 0
        ' As Cadastros / Processos Seletivos opens it when requisitions are not mandatory.
        Dim f As New f76ProcSelCadastroNew
        Try
            f.Show()
            Application.DoEvents()
            ' The company control answers for the session's company, so its processes are listed.
            Dim nos = DirectCast(f.TWProcSel, TreeView).Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).Select(Function(n) n.Text).ToList()
            ' Only second-level node texts are gathered: the children of each root node. The
            ' seed's process 1 is shown there with the "(1)-" prefix.
            Assert.Contains(nos, Function(t) t.StartsWith("(1)-Seleção de analistas"))
            ' The log starts empty at Entra, so any message holding this SQL fragment came from
            ' opening this screen.
            Assert.DoesNotContain("RES_PROC_SELETIVO AND", IO.File.ReadAllText(Msgs))
            ' Imprimir: the print screen starts with the session's company ticked and its processes.
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
            ' Single also fails when an earlier test left a print screen open.
            Dim p = Application.OpenForms.OfType(Of f77ProcSeletivoImp)().Single()
            Try
                ' lstDados(0) is the company list. Exactly one item is ticked, and its text starts
                ' with the session's company code.
                Assert.Equal(1, p.lstDados(0).SelCount)
                Assert.StartsWith("001", p.lstDados(0).List(p.lstDados(0).CheckedIndices(0)))
                ' lstDados(6) holds the processes of the ticked companies.
                Assert.Contains(Enumerable.Range(0, p.lstDados(6).ListCount).Select(Function(i) p.lstDados(6).List(i)), Function(t) t.Contains("Seleção de analistas"))
                Assert.DoesNotContain("Selecione ao menos uma empresa", IO.File.ReadAllText(Msgs))
            Finally
                ' The print screen is disposed in its own Finally, before the cadastro screen in
                ' the outer one.
                p.Dispose()
            End Try
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ProcessoVinculadoARequisicoesSalvoSemPeriodoNemFilial()
        Dim cnx = Entra()
        ' Removes any T25 left behind by an earlier run, so including T25 again does not clash
        ' with an existing row.
        cnx.Execute("DELETE FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = 'T25'")
        S_ZenbeTra.S_Priv.ProcSelet = "11111"
        ' The flag must match the screen created next, f77ProcSelCadastroNewRequis.
        CR77Lib.I_UtilObrigReqPessoal = 1
        ' As Cadastros / Processos Seletivos opens it when requisitions are mandatory.
        Dim f As New f77ProcSelCadastroNewRequis
        Try
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
            ' Linked: tabs 0 and 1 (branch, period) hidden, Requisições selected and on screen.
            Assert.Equal(1, CInt(f.chkVincRequisVaga.Value))
            ' A visible cmdInclui shows that the Requisições tab is the one on screen.
            Assert.True(f.cmdInclui.Visible)
            f.txCdProcesso.Text = "T25"
            f.txNomeProcesso.Text = "Processo por requisição"
            f.txeDataInicio.Text = "21/03/2026"
            ' Through Modais, which closes a box left open (the period check shows a plain MsgBox).
            Modais(Sub() Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva))
            ' An empty log means no box went through the message layer while saving. The plain
            ' MsgBox is not logged; Modais closes it on its timeout.
            Assert.Equal("", IO.File.ReadAllText(Msgs))
            ' Expected row: the name typed, the start date typed as 21/03/2026 stored as
            ' 2026-03-21, branch 0 because no branch was chosen, and the link flag 1.
            Assert.Equal("Processo por requisição|2026-03-21|0|1", Valor(cnx, "SELECT pslDenominacao, DATE_FORMAT(pslDataInicio, '%Y-%m-%d'), pslNroFilial, pslVincRequisVaga FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = 'T25'"))
        Finally
            ' Restored here, since the flag is shared with the tests that open the non-mandatory
            ' screen.
            CR77Lib.I_UtilObrigReqPessoal = 0
            f.Dispose()
            cnx.Execute("DELETE FROM RES_PROC_SELETIVO WHERE pslCodProcSeletivo = 'T25'")
        End Try
    End Sub

    <Fact>
    Public Sub RequisitanteEscolhidoNaListaDasDuasTelasDeProcessos()
        Dim cnx = Entra()
        ' Deletes person 991801 from the three tables it is written to. It runs before the test,
        ' to remove leftovers, and again in Finally.
        Dim limpa As Action = Sub()
                                  For Each t In {"PESSOA_PESS|pesCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_FUNC|pfuCodPessoa"}
                                      cnx.Execute("DELETE FROM " & t.Split("|"c)(0) & " WHERE " & t.Split("|"c)(1) & " = 991801")
                                  Next
                              End Sub
        limpa()
        ' An employee who may request vacancies.
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (991801, 'Requisitante de Teste', '1', 1, 991801, 0)")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES ('001', 0, '', 0, 991801, 991801, 'Requisitante de Teste', 1, '1')")
        ' pfuRequisVaga 1 is what lets this employee appear in the requester pick list.
        cnx.Execute("INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuRequisVaga) VALUES (991801, 1)")
        S_ZenbeTra.S_Priv.ProcSelet = "11111"
        ' This step picks the item whose third column (SubItems(2)) is "991801", instead of typing
        ' a code. The selection is cleared first, so OK confirms only that item. The same step
        ' serves both screens.
        Dim escolhe = Passo("fPickList", Sub(pl)
                                             Dim l = DirectCast(pl, CRPLst80.fPickList)
                                             l.Lista.SelectedItems.Clear()
                                             ' First throws when no item holds the number. Modais
                                             ' keeps that exception and throws it again after the
                                             ' pick list closes.
                                             l.Lista.Items.Cast(Of ListViewItem)().First(Function(x) x.SubItems(2).Text = "991801").Selected = True
                                             l.cmdOK.PerformClick()
                                         End Sub)
        Dim f As New f76ProcSelCadastroNew
        ' Both screens are created before the Try, so the Finally disposes both even if the first
        ' part fails.
        Dim r As New f77ProcSelCadastroNewRequis
        Try
            ' Requisitions not mandatory: a new process.
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
            ' Tab 0 holds the requester field and its pick list button.
            f.SSTab1.Tab = 0
            Modais(Sub() f.cmdPlst_001.PerformClick(), escolhe)
            Assert.Equal("991801|Requisitante de Teste", f.txMatrRequisitante.Text & "|" & f.lblNomeRequisitante.Caption)
            ' Mandatory: the seed's process 1, not linked to requisitions, shows its requester tab.
            CR77Lib.I_UtilObrigReqPessoal = 1
            r.Show()
            Application.DoEvents()
            ' Finds the node under a root whose text starts with "(1)-" and takes its first child.
            ' First throws if process 1 is not listed.
            Dim no = DirectCast(r.TWProcSel, TreeView).Nodes.Cast(Of TreeNode)().SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)()).First(Function(n) n.Text.StartsWith("(1)-")).Nodes(0)
            ' Calls TreeView's protected OnNodeMouseClick with a single left click on that node,
            ' so the NodeMouseClick handler loads the process as a mouse click would.
            GetType(TreeView).GetMethod("OnNodeMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(r.TWProcSel, {New TreeNodeMouseClickEventArgs(no, MouseButtons.Left, 1, 0, 0)})
            Application.DoEvents()
            ' After loading process 1, which is not linked to requisitions, tab 0 is the one
            ' selected.
            Assert.Equal(0, CInt(r.SSTab1.Tab))
            Modais(Sub() r.cmdPlst_001.PerformClick(), escolhe)
            Assert.Equal("991801|Requisitante de Teste", r.txMatrRequisitante.Text & "|" & r.lblNomeRequisitante.Caption)
        Finally
            ' Restored in Finally along with the disposal of both screens and the person.
            CR77Lib.I_UtilObrigReqPessoal = 0
            f.Dispose()
            r.Dispose()
            limpa()
        End Try
    End Sub

    <Fact>
    Public Sub ImpressaoDosProcessosComSoUmaDataDeCadaPeriodo()
        Entra()
        S_ZenbeTra.S_Priv.ProcSelet = "11111"
        CR77Lib.I_UtilObrigReqPessoal = 0
        Dim f As New f76ProcSelCadastroNew
        Try
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
            Dim p = Application.OpenForms.OfType(Of f77ProcSeletivoImp)().Single()
            Try
                ' Selects "Seleção de analistas" in the process list. First throws if the process
                ' is missing, which fails the test.
                p.lstDados(6).Selected(Enumerable.Range(0, p.lstDados(6).ListCount).First(Function(i) p.lstDados(6).List(i).Contains("Seleção de analistas"))) = True
                ' Only the start of the opening period and only the end of the closing period.
                p.mskDataIni(0).Text = "01/01/2026"
                p.mskDataFim(1).Text = "31/12/2026"
                ' Cleared before printing, so the assertions read only this print's job.
                CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho = ""
                Clica(p.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
                ' Closes any report preview window named CRRelPreview that the print opened, so
                ' none is left open for later tests.
                For Each v In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name = "CRRelPreview").ToList()
                    v.Close()
                Next
                Assert.Contains("rsprsl", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
                ' The selection formula must hold process '1' even though each period had only one
                ' of its two dates filled.
                Assert.Contains("PSLCODPROCSELETIVO} IN ['1']", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
                Assert.DoesNotContain("Erro", IO.File.ReadAllText(Msgs))
            Finally
                p.Dispose()
            End Try
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ConsultoresDaImpressaoSeguemAsEmpresasMarcadas()
        Dim cnx = Entra()
        ' Removes the process, then the consultant, then company 992. It runs before the test, for
        ' leftovers, and in Finally.
        Dim limpa As Action = Sub()
                                  cnx.Execute("DELETE FROM RES_PROC_SELETIVO WHERE pslCodEmpresa = '992'")
                                  cnx.Execute("DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa = 991802")
                                  cnx.Execute("DELETE FROM EMPRESA WHERE empCodEmpresa = '992'")
                              End Sub
        limpa()
        ' A second company whose process has an employee of its own as responsible consultant.
        cnx.Execute("INSERT INTO EMPRESA (empCodEmpresa, empRazaoSocial) VALUES ('992', 'Empresa Teste')")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES ('992', 0, '', 0, 991802, 991802, 'Consultor de Teste', 1, '1')")
        ' Process T26 belongs to company 992, and its responsible consultant is person 991802 of
        ' that same company.
        cnx.Execute("INSERT INTO RES_PROC_SELETIVO (pslCodEmpresa, pslCodProcSeletivo, pslDenominacao, pslStatus, pslNroFilial, pslCodPessoaConsResp) VALUES ('992', 'T26', 'Processo da 992', 0, 1, 991802)")
        S_ZenbeTra.S_Priv.ProcSelet = "11111"
        CR77Lib.I_UtilObrigReqPessoal = 0
        Dim f As New f76ProcSelCadastroNew
        ' The customer code in use is saved here and put back in Finally.
        Dim custom As String = CR77LibLogin.HSIS.CustomID
        Try
            f.Show()
            Application.DoEvents()
            ' The consultant tab shows where CustomID is CST0083.
            CR77LibLogin.HSIS.CustomID = "CST0083"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBIMPRIME)
            Dim p = Application.OpenForms.OfType(Of f77ProcSeletivoImp)().Single()
            Try
                ' A function rather than a list, so each call reads the list as it stands after
                ' the companies change.
                Dim consultores = Function() Enumerable.Range(0, p.lstDados(9).ListCount).Select(Function(i) p.lstDados(9).List(i)).ToList()
                ' With only the session's company ticked, the consultant of company 992 must not
                ' be listed.
                Assert.DoesNotContain(consultores(), Function(t) t.Contains("Consultor de Teste"))
                ' Ticking company 992 lists its processes and its consultant.
                Dim i992 = Enumerable.Range(0, p.lstDados(0).ListCount).First(Function(i) p.lstDados(0).List(i).StartsWith("992"))
                ' Selected ticks company 992. Setting ListIndex as well makes it the current item,
                ' as a user's click does. The DoEvents lets the process and consultant lists
                ' refresh before they are read.
                p.lstDados(0).Selected(i992) = True
                p.lstDados(0).ListIndex = i992
                Application.DoEvents()
                Assert.Contains(Enumerable.Range(0, p.lstDados(6).ListCount).Select(Function(i) p.lstDados(6).List(i)), Function(t) t.Contains("Processo da 992"))
                Assert.Contains(consultores(), Function(t) t.Contains("Consultor de Teste"))
            Finally
                p.Dispose()
            End Try
        Finally
            CR77LibLogin.HSIS.CustomID = custom
            f.Dispose()
            limpa()
        End Try
    End Sub

    ''' <summary>Removes batch T17 with its user fields and bonuses.</summary>
    Private Shared Sub LimpaLote(ByVal cnx As ADODB.Connection)
        ' Deletes batch T17's header, user fields and bonuses. Rows of other batches are kept.
        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T17'")
        cnx.Execute("DELETE FROM CAMPO_USUARIO_ADM WHERE cuaCodLote = 'T17'")
        cnx.Execute("DELETE FROM GRATIF_PESSOA_ADM WHERE gpaCodLote = 'T17'")
    End Sub

    ''' <summary>Cadastros / Lotes de Informação with a new batch T17 of person type 1 saved and shown.</summary>
    Private Shared Function AbreLote(ByVal cnx As ADODB.Connection) As f77LoteInfoAdmESocial
        ' Any earlier T17 is removed first, so including it again does not clash.
        LimpaLote(cnx)
        S_ZenbeTra.S_OrigemLoteInfAdm = 1
        S_ZenbeTra.S_Priv.LoteInf = "11111"
        Dim f As New f77LoteInfoAdmESocial
        f.Show()
        Application.DoEvents()
        Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
        f.txCampo(0).Text = "T17"
        ' Focus moves away from the code field before the name is typed, so any handler tied to
        ' leaving that field runs as it does for a user.
        f.txCampo(1).Focus()
        Application.DoEvents()
        f.txCampo(1).Text = "Lote de teste 17"
        ' Field 5 holds the person type, 1, whose user fields the seed defines.
        f.txCampo(5).Text = "1"
        ' The mask is set before the text, so the date is taken in the dd/mm/yyyy shape.
        f.txeCampo(1).Mask = "##/##/####"
        f.txeCampo(1).Text = "01/03/2026"
        Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
        ' Saving made T17 the session's current batch code.
        Assert.Equal("T17", S_ZenbeTra.sCodLote)
        ' The screen is returned still open. The caller disposes it and calls LimpaLote in its
        ' Finally.
        Return f
    End Function

    <Fact>
    Public Sub CampoDeUsuarioDoLoteSalvoPeloEditorAbertoNaGrade()
        Dim cnx = Entra()
        Dim f = AbreLote(cnx)
        Try
            ' Tab 8 holds the grCua grid of user fields.
            f.SSTab1.Tab = 8
            Application.DoEvents()
            Dim r = Linha(f.grCua, 0, "10")
            Assert.True(r > 0, "user field 10 of person type 1 listed")
            ' The double-click opens the editor modally; the single step types 42 and saves it.
            Modais(Sub() Grade(f.grCua, r, "OnDoubleClick"),
                   Passo("f77EdCadCmpoUsuario", Sub(e)
                                                     Dim ed = DirectCast(e, f77EdCadCmpoUsuario)
                                                     ed.txInteiro.Text = "42"
                                                     ' An edit leaves Salvar to be clicked.
                                                     Dim salva = ed.CRTBAR1.Controls.OfType(Of ToolStrip)().Single().Items("btnSALVA")
                                                     Assert.True(salva.Enabled AndAlso salva.Available)
                                                     salva.PerformClick()
                                                 End Sub))
            ' The integer is stored in cuaValorInt for field sequence 10 of batch T17.
            Assert.Equal("42", Valor(cnx, "SELECT cuaValorInt FROM CAMPO_USUARIO_ADM WHERE cuaCodLote = 'T17' AND cuaUsuNroSeql = 10"))
            ' Column 2 of the grid row shows the saved value once the editor closes.
            Assert.Equal("42", Trim(f.grCua.TextMatrix(r, 2)))
            Assert.DoesNotContain("Erro", IO.File.ReadAllText(Msgs))
        Finally
            f.Dispose()
            LimpaLote(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub CampoDeUsuarioRecusadoFicaNoEditorComODigitado()
        Dim cnx = Entra()
        Dim f = AbreLote(cnx)
        Try
            f.SSTab1.Tab = 8
            Application.DoEvents()
            ' Both steps act on the same editor. The first save is refused, so the editor stays
            ' visible, and the next tick runs the second step on it.
            Modais(Sub() Grade(f.grCua, Linha(f.grCua, 0, "10"), "OnDoubleClick"),
                   Passo("f77EdCadCmpoUsuario", Sub(e)
                                                     DirectCast(e, f77EdCadCmpoUsuario).txInteiro.Text = "abc"
                                                     DirectCast(e, f77EdCadCmpoUsuario).CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                                                 End Sub),
                   Passo("f77EdCadCmpoUsuario", Sub(e)
                                                     ' Letters are refused and the editor stays open with them, to be corrected.
                                                     Dim ed = DirectCast(e, f77EdCadCmpoUsuario)
                                                     Assert.Equal("abc", ed.txInteiro.Text)
                                                     ed.txInteiro.Text = "42"
                                                     ed.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                                                 End Sub))
            ' Only the corrected value reaches the database.
            Assert.Equal("42", Valor(cnx, "SELECT cuaValorInt FROM CAMPO_USUARIO_ADM WHERE cuaCodLote = 'T17' AND cuaUsuNroSeql = 10"))
        Finally
            f.Dispose()
            LimpaLote(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub BeneficioDoLoteAtribuidoPelasListasDoBeneficioEDoPlano()
        Dim cnx = Entra()
        Dim f = AbreLote(cnx)
        Try
            ' Removes benefit rows of T17 left by an earlier run.
            cnx.Execute("DELETE FROM BNF_OPCAO_PESSOA_ADM WHERE bpaCodLote = 'T17'")
            ' A plan value for benefit 001, plan 1, beneficiary type 1, range 1, in company 001.
            ' The Finally removes every benefit 001 value of company 001.
            cnx.Execute("INSERT INTO BNF_PLANO_VALOR (pvlCodEmpresa, pvlCodBeneficio, pvlCodPlano, pvlTipoBeneficiario, pvlNroFaixa, pvlValor) VALUES ('001', '001', '1', '1', 1, 120)")
            ' The batch's beneficiary type (tab 3), then Atribuir on the benefits tab.
            f.txCampo(29).Text = "1"
            f.SSTab1.Tab = 9
            Application.DoEvents()
            ' Atribuir opens the benefit assignment on the tab, ready for its pick lists.
            f.cmdAtribui.PerformClick()
            Application.DoEvents()
            ' The three clicks run in one action; each PerformClick returns once its pick list
            ' closes. The steps answer them in order: list 32 gets "1", list 30 gets "001" and
            ' list 31 gets "1", which gives benefit 001, plan 1 and type 1.
            Modais(Sub()
                       f.cmdPlist(32).PerformClick()
                       f.cmdPlist(30).PerformClick()
                       f.cmdPlist(31).PerformClick()
                   End Sub, Escolhe("1"), Escolhe("001"), Escolhe("1"))
            ' Only this save writes the BNF_OPCAO_PESSOA_ADM row.
            f.cmdSalva.PerformClick()
            Application.DoEvents()
            Assert.Equal("001|1|1", Valor(cnx, "SELECT bpaCodBeneficio, bpaCodPlano, bpaTipoBeneficiario FROM BNF_OPCAO_PESSOA_ADM WHERE bpaCodLote = 'T17'"))
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM BNF_OPCAO_PESSOA_ADM WHERE bpaCodLote = 'T17'")
            cnx.Execute("DELETE FROM BNF_PLANO_VALOR WHERE pvlCodEmpresa = '001' AND pvlCodBeneficio = '001'")
            LimpaLote(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub GratificacaoDoLoteEscolhidaNasListasDaTabelaDoValorEDaRubrica()
        Dim cnx = Entra()
        Dim f = AbreLote(cnx)
        Try
            f.SSTab1.Tab = 5
            Application.DoEvents()
            ' Each pick list is opened from a queued click, so the timer is free to answer it.
            Dim lista = Function(i As Short) Passo("f77GratifPessoa", Sub(g) g.BeginInvoke(Sub() DirectCast(g, f77GratifPessoa).cmdPList(i).PerformClick()))
            Modais(Sub() f.cmdInclui.PerformClick(),
                   lista(0), Escolhe("T01"), lista(1), Escolhe("G01"), lista(2), Escolhe("101"),
                   Passo("f77GratifPessoa", Sub(g)
                                                Assert.Equal("Gratificação de função", DirectCast(g, f77GratifPessoa).txDenom.Text)
                                                DirectCast(g, f77GratifPessoa).CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                                            End Sub))
            ' The validity date 2026-01-01 is never typed, so it reaches the row only through the
            ' table picked.
            Assert.Equal("T01|2026-01-01 00:00:00|G01|101", Valor(cnx, "SELECT gpaCodTabela, DATE_FORMAT(gpaDataVigencia, '%Y-%m-%d %H:%i:%s'), gpaCodGratificacao, gpaCodRubrica FROM GRATIF_PESSOA_ADM WHERE gpaCodLote = 'T17'"))
        Finally
            f.Dispose()
            LimpaLote(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub GratificacaoExcluidaSoNoLoteEDaLinhaEscolhida()
        Dim cnx = Entra()
        Dim f = AbreLote(cnx)
        Try
            cnx.Execute("DELETE FROM GRATIF_PESSOA_ADM WHERE gpaCodLote = 'T18'")
            ' Two bonuses of T17 (G01, G02) and one of T18 sharing G02's values. Deleting G02 from
            ' the batch must keep T18's row.
            cnx.Execute("INSERT INTO GRATIF_PESSOA_ADM (gpaCodPreCad, gpaCodLote, gpaCodTabela, gpaDataVigencia, gpaCodGratificacao, gpaCodRubrica) VALUES (0, 'T17', 'T01', '2026-01-01', 'G01', 101), (0, 'T17', 'T01', '2026-01-01', 'G02', 102), (0, 'T18', 'T01', '2026-01-01', 'G02', 102)")
            f.SSTab1.Tab = 5
            Application.DoEvents()
            ' Selects the G02 row of grCot, found in column 0, with a click.
            Grade(f.grCot, Linha(f.grCot, 0, "G02"), "OnClick")
            ' Yes answers the delete confirmation. The Finally clears the variable again.
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
            f.cmdExclui.PerformClick()
            ' After the delete, only T17's G01 and T18's G02 are left.
            Assert.Equal("T17|G01 / T18|G02", Valor(cnx, "SELECT gpaCodLote, gpaCodGratificacao FROM GRATIF_PESSOA_ADM WHERE gpaCodLote IN ('T17', 'T18') ORDER BY 1, 2"))
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            f.Dispose()
            cnx.Execute("DELETE FROM GRATIF_PESSOA_ADM WHERE gpaCodLote = 'T18'")
            LimpaLote(cnx)
        End Try
    End Sub

    ''' <summary>Cadastros / Requisição de Vagas as the menu opens it, vacancy 9917 of company 001 open.</summary>
    Private Shared Function AbreRequisicoes(ByVal cnx As ADODB.Connection) As f77CadRequisVaga
        ' Dependents are deleted before the vacancy: process links, then requisitions of 9917,
        ' then the vacancy itself.
        cnx.Execute("DELETE FROM RES_PROC_SELETIVO_REQUIS WHERE psrCodProcSeletivo = 'T17'")
        cnx.Execute("DELETE FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroVaga = 9917")
        cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 9917")
        ' Vacancy 9917 of branch 1 starts enabled with Ocupada 0.
        cnx.Execute("INSERT INTO CES_QL_VAGA (CodEmpresa, NroVaga, NroFilial, CodLotacao, CodCargo, TipoPessoa, DataCriacao, Desabilitada, Situacao, Ocupada) VALUES ('001', 9917, 1, '01', '3', '1', '2026-02-01', 0, 1, 0)")
        S_ZenbeTra.S_Priv.RequiPes = "11111"
        Dim f As New f77CadRequisVaga
        ' Load6 loads the form without showing it. Exibe then shows it as the menu does.
        VBLibrary.VB6Methods.Load6(f)
        f.Exibe(False, 0)
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Incluir: an open headcount-increase requisition for vacancy 9917; its number.</summary>
    Private Shared Function Requisita(ByVal f As f77CadRequisVaga) As String
        Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
        ' The number is read right after Incluir, before Salvar. The assertions of the callers
        ' confirm it is the number saved.
        Dim nro = f.txCodRequisicao.Text
        f.txeDataInclusao.Text = "10/03/2026"
        ' Option 1 saves TipoRequisicao 1. Situation index 0 saves Situacao 0.
        f.opTipoRequisicao(1).Value = True
        f.cbSituacao.ListIndex = 0
        f.opPerVaga(0).Value = True
        ' As the vacancy pick list returns it.
        f.txNroVaga.Text = "9917"
        Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
        Return nro
    End Function

    <Fact>
    Public Sub RequisicaoIncluidaEAprovadaNaTela()
        Dim cnx = Entra()
        Dim f = AbreRequisicoes(cnx)
        Try
            Dim nro = Requisita(f)
            ' Expected row: vacancy 9917, the date typed, type 1 and situation 0.
            Assert.Equal("9917|2026-03-10|1|0", Valor(cnx, "SELECT NroVaga, DATE_FORMAT(DataInclusao, '%Y-%m-%d'), TipoRequisicao, Situacao FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroRequisicao = " & nro))
            ' The open requisition is listed; picked, edited: approved on 20/03/2026.
            Dim r = Linha(f.grGrid, 19, nro)
            Assert.True(r > 0, "requisition listed")
            Grade(f.grGrid, r, "OnClick")
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBEdita)
            ' Index 1 saves Situacao 1. The approver's date becomes DataAprovacao.
            f.cbSituacao.ListIndex = 1
            f.txeDataAcaoAprovador.Text = "20/03/2026"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal("1|2026-03-20", Valor(cnx, "SELECT Situacao, DATE_FORMAT(DataAprovacao, '%Y-%m-%d') FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroRequisicao = " & nro))
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroVaga = 9917")
            cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 9917")
        End Try
    End Sub

    <Fact>
    Public Sub RequisicaoAprovadaPassadaAOutraVagaLiberaAAnterior()
        Dim cnx = Entra()
        Dim f = AbreRequisicoes(cnx)
        ' A second free vacancy, 9918, is created for the requisition to move to.
        cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 9918")
        cnx.Execute("INSERT INTO CES_QL_VAGA (CodEmpresa, NroVaga, NroFilial, CodLotacao, CodCargo, TipoPessoa, DataCriacao, Desabilitada, Situacao, Ocupada) VALUES ('001', 9918, 1, '01', '3', '1', '2026-02-01', 0, 1, 0)")
        Try
            Dim nro = Requisita(f)
            Grade(f.grGrid, Linha(f.grGrid, 19, nro), "OnClick")
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBEdita)
            f.cbSituacao.ListIndex = 1
            f.txeDataAcaoAprovador.Text = "20/03/2026"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            ' Once approved, vacancy 9917's Ocupada is 2.
            Assert.Equal("2", Valor(cnx, "SELECT Ocupada FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 9917"))
            ' The approved requisition, listed under Aprovada, moved to vacancy 9918.
            f.cbSelSituacao.ListIndex = 1
            f.cmdBusca.PerformClick()
            Grade(f.grGrid, Linha(f.grGrid, 19, nro), "OnClick")
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBEdita)
            f.txNroVaga.Text = "9918"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            ' Moving the requisition frees 9917 (Ocupada 0) and sets 9918 to 2. Rows are ordered
            ' by vacancy number.
            Assert.Equal("0 / 2", Valor(cnx, "SELECT Ocupada FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga IN (9917, 9918) ORDER BY NroVaga"))
        Finally
            f.Dispose()
            ' Requisitions of both vacancies are deleted before the vacancies.
            cnx.Execute("DELETE FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroVaga IN (9917, 9918)")
            cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga IN (9917, 9918)")
        End Try
    End Sub

    <Fact>
    Public Sub RequisicaoDeUmProcessoNaoEExcluidaAsDemaisSim()
        Dim cnx = Entra()
        Dim f = AbreRequisicoes(cnx)
        Try
            Dim usada = Requisita(f)
            ' Both requisitions are for vacancy 9917. Only the first is linked to process T17.
            Dim livre = Requisita(f)
            cnx.Execute("INSERT INTO RES_PROC_SELETIVO_REQUIS (psrCodEmpresa, psrCodProcSeletivo, psrNroRequisicao) VALUES ('001', 'T17', " & usada & ")")
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
            ' Both deletes run with Yes as the answer. Only the requisition not linked to a
            ' process is removed.
            For Each nro In {usada, livre}
                Grade(f.grGrid, Linha(f.grGrid, 19, nro), "OnClick")
                Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBExcluir)
            Next
            Assert.Contains("Processo Seletivo|Requisição vinculada a um processo seletivo", IO.File.ReadAllText(Msgs))
            ' A single row with the linked number is left. Had both stayed, Valor would return
            ' both numbers joined by " / ".
            Assert.Equal(usada, Valor(cnx, "SELECT NroRequisicao FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroVaga = 9917"))
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            f.Dispose()
            cnx.Execute("DELETE FROM RES_PROC_SELETIVO_REQUIS WHERE psrCodProcSeletivo = 'T17'")
            cnx.Execute("DELETE FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroVaga = 9917")
            cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 9917")
        End Try
    End Sub

    <Fact>
    Public Sub RequisicoesDoProcessoListadasComTipoEOrigemMesmoComUmaVagaAusente()
        Dim cnx = Entra()
        ' Deletes only the three requisitions this test writes. The vacancies are removed
        ' separately.
        Dim limpa As Action = Sub() cnx.Execute("DELETE FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroRequisicao IN (9971, 9972, 9973)")
        limpa()
        ' 9918 is deleted and not written again, so requisition 9971 names a vacancy that is
        ' absent.
        cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga IN (9917, 9918)")
        cnx.Execute("INSERT INTO CES_QL_VAGA (CodEmpresa, NroVaga, NroFilial, CodLotacao, CodCargo, TipoPessoa, DataCriacao, Desabilitada, Situacao, Ocupada) VALUES ('001', 9917, 1, '01', '3', '1', '2026-02-01', 0, 1, 0)")
        ' Process T17: 9971 names a vacancy that is gone, 9972 a headcount increase asked by a
        ' manager on the portal, 9973 the replacement of an internal move.
        cnx.Execute("INSERT INTO CES_QL_REQUISICAO_PESSOAL (CodEmpresa, NroRequisicao, NroVaga, DataInclusao, TipoRequisicao, TipoSubstituicao, OrigemRequisicao, Situacao, CodEmpProcSeletivo, CodProcSeletivo) VALUES " &
                    "('001', 9971, 9918, '2026-03-01', 1, 0, 0, 2, '001', 'T17'), ('001', 9972, 9917, '2026-03-02', 1, 0, 1, 2, '001', 'T17'), ('001', 9973, 9917, '2026-03-03', 0, 1, 0, 2, '001', 'T17')")
        S_ZenbeTra.S_Priv.RequiPes = "11111"
        ' As Admissão opens it to pick a requisition of the process.
        Dim f As New f77CadRequisVaga
        Try
            VBLibrary.VB6Methods.Load6(f)
            ' Lists the requisitions of process T17 in the form Admissão uses.
            f.ExibeReqProcesso(True, "T17")
            Application.DoEvents()
            ' In this listing the requisition number is in column 0, not in column 19 as in the
            ' Exibe listing.
            Dim r = Linha(f.grGrid, 0, "9972")
            Assert.True(r > 0, "requisition 9972 listed")
            ' Column 2 holds the type and column 7 the origin.
            Assert.Equal("Aumento Quadro|Gestor", f.grGrid.TextMatrix(r, 2) & "|" & f.grGrid.TextMatrix(r, 7))
            r = Linha(f.grGrid, 0, "9973")
            Assert.True(r > 0, "requisition 9973 listed")
            ' Column 3 holds the kind of replacement.
            Assert.Equal("Substituição|Mov. Interna", f.grGrid.TextMatrix(r, 2) & "|" & f.grGrid.TextMatrix(r, 3))
        Finally
            f.Dispose()
            limpa()
            cnx.Execute("DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 9917")
        End Try
    End Sub

    <Fact>
    Public Sub LimpaCadastroRemoveTodasAsLinhasDosCandidatosAntigosEMantemOsDemais()
        Dim cnx = Entra()
        ' The three codes as an SQL IN list, shared by the cleanup and the checks.
        Dim pessoas = "(991701, 991702, 991703)"
        Dim limpa As Action = Sub()
                                  For Each t In {"PESSOA_PESS|pesCodPessoa", "PESSOA_FISICA|pfiCodPessoa", "MATRICULA_EXTERNA|mteCodPessoa", "PESSOA_CANDIDATO|pcaCodPessoa", "CRL_CURSO|CodPessoa", "EXAME_MEDICO_PESSOA|empCodPessoa"}
                                      cnx.Execute("DELETE FROM " & t.Split("|"c)(0) & " WHERE " & t.Split("|"c)(1) & " IN " & pessoas)
                                  Next
                              End Sub
        limpa()
        ' 991701 registered long ago (cleaned), 991702 as old but kept, 991703 after the date.
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesCandidato) VALUES (991701, 'Antigo', '1', 1, 1), (991702, 'Mantido', '1', 1, 1), (991703, 'Recente', '1', 1, 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (991701), (991702), (991703)")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial) VALUES ('001', 0, '', 1, 991701, 991701, 'Antigo', 1), ('001', 0, '', 1, 991702, 991702, 'Mantido', 1), ('001', 0, '', 1, 991703, 991703, 'Recente', 1)")
        ' 991701 and 991702 were registered before the cut-off of 01/01/1991, but 991702 has
        ' pcaManterNoCadastro 1. 991703 was registered in 1992.
        cnx.Execute("INSERT INTO PESSOA_CANDIDATO (pcaCodPessoa, pcaDtRegistro, pcaManterNoCadastro) VALUES (991701, '1990-01-10', 0), (991702, '1990-01-10', 1), (991703, '1992-01-10', 0)")
        ' Only 991701 and 991703 have courses and exams, so after cleaning only 991703's rows
        ' should remain in these tables.
        cnx.Execute("INSERT INTO CRL_CURSO (CodPessoa) VALUES (991701), (991703)")
        cnx.Execute("INSERT INTO EXAME_MEDICO_PESSOA (empCodPessoa, empDataExame, empCodExameMedico) VALUES (991701, '1990-02-01', '1'), (991703, '1992-02-01', '1')")
        ' As Utilidades / Limpa Cadastro de Candidatos opens it.
        Dim f As New f76LimpaCadCandidato
        Try
            f.Show()
            Application.DoEvents()
            f.txeDataLimpeza.Text = "01/01/1991"
            ' Yes answers the confirmation shown by cmdLimpa.
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
            f.cmdLimpa.PerformClick()
            Assert.DoesNotContain("Erro", IO.File.ReadAllText(Msgs))
            ' Each entry is "table|column|expected codes": what must remain of the three people
            ' after cleaning.
            For Each t In {"PESSOA_PESS|pesCodPessoa|991702 / 991703", "MATRICULA_EXTERNA|mteCodPessoa|991702 / 991703", "PESSOA_CANDIDATO|pcaCodPessoa|991702 / 991703",
                           "CRL_CURSO|CodPessoa|991703", "EXAME_MEDICO_PESSOA|empCodPessoa|991703"}
                Dim c = t.Split("|"c)
                ' Valor returns the remaining codes sorted and joined by " / ". For example,
                ' PESSOA_PESS yields "991702 / 991703".
                Assert.Equal(c(2), Valor(cnx, "SELECT " & c(1) & " FROM " & c(0) & " WHERE " & c(1) & " IN " & pessoas & " ORDER BY 1"))
            Next
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            f.Dispose()
            ' Removes whatever is left of the three people from every table they were written to.
            limpa()
        End Try
    End Sub

End Class
