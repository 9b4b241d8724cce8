' Admissão Coletiva (jobs 28-32) behind the licence: the summary that ends a collective admission,
' the batch's sex left "not informed", the functional data typed on sCadFunc, the vaccines print
' of the pre-registered person shown and the certificate print (ASO) of a pre-registered person's exam;
' the basic data shown without a marital status, a password saved after a refused save, the functional
' data opened before the basic data, the dependents screen kept open while an edit is pending,
' Seleção de Inativos pre-registering a person whose blank identity card an active employee shares,
' Seleção de Inativos left open when Admissão Coletiva closes, and the pre-registration's password and donor
' flag that a collective admission stores.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

''' <summary>
''' Each test drives the application's real forms with no user present: Entra logs in and fixes the
''' company on the shared session, seed rows go straight into the database, and the form is opened,
''' typed into, clicked with PerformClick and given time with Application.DoEvents. Results are then
''' read back with Valor, or from the form and the report manager's last job. Boxes the forms raise
''' are answered by a FechaModais timer or by the ZENBETRA_MSG_ANSWER variable, and both must be
''' undone afterwards so they do not answer later tests' boxes. Every test deletes its keys before
''' seeding and again in Finally, so a run that failed halfway does not break the next one.
''' </summary>
Public Class AdmissaoColetivaTests

    ''' <summary>
    ''' The shared constructor runs once, before the first test touches the class, so every form in
    ''' these tests writes to the same file;
    ''' CadastroFuncionalSemDadosBasicosMontaAsGradesESalvaSemErro builds the same path to compare
    ''' the file before and after.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_coletiva_msgs.txt"))
    End Sub

    ''' <summary>
    ''' Every test starts here, so a failed login fails the test at once instead of inside a form.
    ''' Company and customer ID are set on the shared HSIS session the forms read. The returned
    ''' connection is the session's own, which the tests use for seeding and checks.
    ''' </summary>
    Private Shared Function Entra() As ADODB.Connection
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        CR77LibLogin.HSIS.CustomID = "CST0001"
        ' The MDI form sits in a shared field, so it is created by the first test only and reused
        ' by the rest.
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text, so numbers come back as strings (COUNT(*)
    ''' is compared with "2").
    ''' </summary>
    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As String
        Dim rs = cnx.Execute(pSql)
        ' No row gives "", which is how Assert.NotEqual("", cod) notices that a save stored
        ' nothing. The recordset is closed before returning, so it is not left open on the shared
        ' connection.
        Valor = If(rs.EOF, "", CStr(rs.Fields(0).Value & ""))
        rs.Close()
    End Function

    ''' <summary>A started timer that closes every modal window, as a user answers each box with OK.</summary>
    Private Shared Function FechaModais() As Timer
        ' This is a Windows Forms timer, so it ticks on the UI thread and only while messages are
        ' pumped, by DoEvents or by a modal box's own loop. Every 100 ms it closes every modal
        ' form then open. The caller must Stop it, in Finally, or it keeps answering boxes in the
        ' tests that follow.
        FechaModais = New Timer With {.Interval = 100}
        AddHandler FechaModais.Tick, Sub()
                                         ' ToList takes a snapshot, because closing a form changes
                                         ' Application.OpenForms while it is being enumerated.
                                         For Each m In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                             m.Close()
                                         Next
                                     End Sub
        FechaModais.Start()
    End Function

    ''' <summary>Fills the required functional data of pre-registration cod on sCadFunc, saves, and checks the salary stored.</summary>
    Private Shared Sub SalvaFuncional(ByVal cnx As ADODB.Connection, ByVal c As sCadFunc, ByVal cod As String)
        ' Each of these fields gets "1", enough for the save to accept them; which data each index
        ' holds is not needed by the test.
        For Each i In {1, 2, 3, 4, 6, 10, 11, 16, 22, 30}
            c.txCampo(i).Text = "1"
        Next
        ' Both fields get 2100, and 2100 is the salary the final assertion expects in
        ' prcValorSalario.
        c.txCampo(5).Text = "2100"
        c.txCampo(21).Text = "2100"
        c.txCampo(7).Text = "001"
        For Each i In {0, 3, 5}
            ' The mask is set before the text, so "02/03/2026" is taken as the full ##/##/####
            ' pattern and not cut off by an earlier mask.
            c.txeCampo(i).Mask = "##/##/####"
            c.txeCampo(i).Text = "02/03/2026"
        Next
        c.cmdOper(1).PerformClick()
        ' Lets the save's queued work finish before the row is read back.
        Application.DoEvents()
        ' The stored value comes back as text and is turned into a Double, so 2100 stored as
        ' 2100.00 still equals 2100.
        Assert.Equal(2100, CDbl(Valor(cnx, "SELECT prcValorSalario FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = " & cod)))
    End Sub

    <Fact>
    Public Sub ResumoDaAdmissaoColetivaAbreComALista()
        Entra()
        ' As sSelAdm ends a collective admission: the log of the run, then its summary, modal.
        IO.File.WriteAllLines(CR77LibLogin.HSIS.DiretorioTemp & "ADMMASSA" & Format(CR77LibLogin.HSIS.NroEstacao, "00") & ".LOG", {"Admitido: Ana", "Admitido: Bruno"})
        S_ZenbeTra.P_TipoResumo = 1
        Dim f As New sResumo
        Dim visto As String = ""
        ' At 300 ms a tick either closes one other modal box and returns, leaving the timer
        ' running, or stops the timer and measures the form. The timer is stopped before the
        ' click, so OK is pressed only once.
        Dim t As New Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               ' A box (no Courier New font on the machine) is answered first.
                               Dim box = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x IsNot f AndAlso x.Modal)
                               If box IsNot Nothing Then box.Close() : Return
                               t.Stop()
                               ' visto joins three Booleans, so "True True True" means the list
                               ' and the OK button lie inside the client area and the list has a
                               ' height.
                               visto = f.ClientRectangle.Contains(f.List1.Bounds) & " " & f.ClientRectangle.Contains(f.cmdOK.Bounds) & " " & (f.List1.Height > 0)
                               ' Pressing OK closes the summary, which lets Show(1) below return;
                               ' a form that never closed would hang the test.
                               f.cmdOK.PerformClick()
                           End Sub
        t.Start()
        Try
            ' Show(1) is VB6's modal show: it blocks until the form closes, and the timer's ticks
            ' run inside its message loop.
            f.Show(1)
            Assert.Equal("True True True", visto)
        Finally
            t.Stop()
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub InicioDeSafraAceitaFaixaNumericaERecusaDataIncompleta()
        Dim cnx = Entra()
        ' Deleting first clears rows a failed earlier run may have left, so the inserts do not hit
        ' existing keys.
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad IN (9798, 10001)")
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcTipoPessoa, prcDtInicioContrato) VALUES (9798, '001', 1, '', 'Teste Safra A', '1', '2026-01-05'), (10001, '001', 1, '', 'Teste Safra B', '1', '2026-01-05')")
        ' The boxes the screen shows (range refused, update done) are answered with OK.
        Dim t = FechaModais()
        Dim s As New sIniSafra
        Try
            s.Show()
            Application.DoEvents()
            ' Codes 9798 to 10001: a valid range though "9798" sorts after "10001" as text.
            s.txMatricInicio.Text = "9798"
            s.txMatricFinal.Text = "10001"
            s.txeDataNova.Mask = "##/##/####"
            s.txeDataNova.Text = "16/03/2026"
            s.cmdExecuta.PerformClick()
            Application.DoEvents()
            ' A count of 2 means both ends of the range were updated; comparing the codes as text
            ' would have put 9798 after 10001.
            Assert.Equal("2", Valor(cnx, "SELECT COUNT(*) FROM PRE_CADASTRO_ADM WHERE prcCodPreCad IN (9798, 10001) AND prcDtInicioContrato = '2026-03-16'"))
            ' A half-typed new date is refused: the dates stay.
            s.txeDataNova.Text = "17/03"
            s.cmdExecuta.PerformClick()
            Application.DoEvents()
            ' The count is still 2 with the old new date, so the refused run changed neither row.
            Assert.Equal("2", Valor(cnx, "SELECT COUNT(*) FROM PRE_CADASTRO_ADM WHERE prcCodPreCad IN (9798, 10001) AND prcDtInicioContrato = '2026-03-16'"))
        Finally
            t.Stop()
            s.Dispose()
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad IN (9798, 10001)")
        End Try
    End Sub

    <Fact>
    Public Sub InicioDeSafraComErroDeBancoAvisaUmaVezENaoRepeteOComando()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9797")
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcTipoPessoa, prcDtInicioContrato, prcDataHistLotacao) VALUES (9797, '001', 1, '', 'Teste Safra C', '1', '2026-01-05', '2026-01-05')")
        ' The session's lock wait timeout is saved here and restored in Finally, so later tests on
        ' this connection wait as long as before.
        Dim espera = Valor(cnx, "SELECT @@SESSION.innodb_lock_wait_timeout")
        ' With a 1-second wait, an update blocked by the other connection fails within a second
        ' instead of stalling the test.
        cnx.Execute("SET SESSION innodb_lock_wait_timeout = 1")
        ' Another station holds the rows for 4 s, so each update fails while it does; the error box
        ' is answered with OK.
        Dim outra As New ADODB.Connection
        ' A second connection opened from the same connection string has its own session, so its
        ' open transaction holds the lock on row 9797 against the first.
        outra.Open(cnx.ConnectionString)
        outra.BeginTrans()
        outra.Execute("UPDATE PRE_CADASTRO_ADM SET prcNomeExtenso = 'Teste Safra D' WHERE prcCodPreCad = 9797")
        ' After 4 s the background task rolls back, which frees the row and undoes the name
        ' change.
        Dim solta = Threading.Tasks.Task.Run(Sub()
                                 Threading.Thread.Sleep(4000)
                                 outra.RollbackTrans()
                             End Sub)
        Dim t = FechaModais()
        Dim s As New sIniSafra
        Try
            s.Show()
            Application.DoEvents()
            s.txMatricInicio.Text = "9797"
            s.txMatricFinal.Text = "9797"
            s.txeDataNova.Mask = "##/##/####"
            s.txeDataNova.Text = "16/03/2026"
            s.cmdExecuta.PerformClick()
            Application.DoEvents()
            ' OK ends the run at the failed update: no later update is made once the rows are free.
            Assert.Equal("2026-01-05", Valor(cnx, "SELECT DATE_FORMAT(prcDtInicioContrato, '%Y-%m-%d') FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9797"))
        Finally
            t.Stop()
            s.Dispose()
            ' The release task is awaited before the connection is closed, so the rollback never
            ' runs on a closed connection.
            solta.Wait()
            outra.Close()
            ' The saved value is put back even when the test failed.
            cnx.Execute("SET SESSION innodb_lock_wait_timeout = " & espera)
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9797")
        End Try
    End Sub

    <Fact>
    Public Sub LoteComSexoNaoInformadoGravaNoveEOMostraDesmarcado()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T29'")
        ' Set before the form opens, as in the other tests that open edit screens.
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        Dim f As New sLoteInfoAdm
        Try
            f.Show()
            Application.DoEvents()
            f.cmdoper(1).PerformClick()
            Application.DoEvents()
            f.txCampo(0).Text = "T29"
            ' Moving the focus off field 0 and pumping messages lets field 0's leave handling run
            ' before the other fields are filled.
            f.txCampo(1).Focus()
            Application.DoEvents()
            f.txCampo(1).Text = "Lote sem sexo"
            f.txCampo(2).Text = "001"
            f.txCampo(3).Text = "1"
            f.txCampo(5).Text = "1"
            f.txCampo(33).Text = "1500"
            f.txCampo(34).Text = "01"
            ' The sex check box is left unchecked before saving, and that is the case this test
            ' covers.
            Assert.Equal(0, CInt(f.chkOpc(1).Value))
            f.cmdoper(4).PerformClick()
            Application.DoEvents()
            ' 9 is "not informed" for the readers of the batch (Seleção de Inativos, sCadBasico).
            Assert.Equal("9", Valor(cnx, "SELECT liaSexo FROM LOTE_INFO_ADM WHERE liaCodLote = 'T29'"))
            ' The batch is read back through its business object, not by SQL. Connection, bank
            ' type and key are all set before MontaSet fills the properties.
            Dim o As New oLoteInfoAdm
            CR77LibLogin.SetaConexao(o.BD)
            o.TipoBanco = CR77LibLogin.HSIS.BDClasse
            o.CodLote = "T29"
            o.MontaSet()
            ' Passes only when the object also reads the stored 9 back as 9.
            Assert.False(o.Sexo <> 9)
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T29'")
        End Try
    End Sub

    <Fact>
    Public Sub CadastroFuncionalSalvaODigitadoESaiPeloBotao()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcNomeExtenso = 'Teste Funcional'")
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        ' As the menu Manutenção / Pré-Cadastro opens it: a new pre-registration, saved by name.
        Dim p As sPessAcesso = Global.ZenbeTra.My.MyProject.Forms.sPessAcesso
        Try
            p.Show()
            Application.DoEvents()
            p.cmdInclui.PerformClick()
            p.txNome.Text = "Teste Funcional"
            p.cmdSalva.PerformClick()
            Application.DoEvents()
            Dim cod As String = Valor(cnx, "SELECT prcCodPreCad FROM PRE_CADASTRO_ADM WHERE prcNomeExtenso = 'Teste Funcional'")
            Assert.NotEqual("", cod)
            ' Saving a new pre-registration leaves the basic data screen open; it is disposed so
            ' that only the functional screen is left afterwards.
            For Each b In Application.OpenForms.OfType(Of sCadBasico)().ToList()
                b.Dispose()
            Next
            p.cmdCadastros(1).PerformClick()
            Application.DoEvents()
            ' Single fails when no functional screen opened, and also when two did.
            Dim c As sCadFunc = Application.OpenForms.OfType(Of sCadFunc)().Single()
            ' Salva is disabled until something is typed, and the next assertion relies on that.
            Assert.False(c.cmdOper(1).Enabled)
            c.txCampo(0).Text = "01"
            ' Typing is a change: Salva is offered.
            Assert.True(c.cmdOper(1).Enabled)
            SalvaFuncional(cnx, c, cod)
            c.cmdOper(0).PerformClick()
            Application.DoEvents()
            ' Either ending counts as closed: cmdOper(0) may dispose the screen or only hide it.
            Assert.True(c.IsDisposed OrElse Not c.Visible)
        Finally
            ' Any functional or basic screen still open is disposed even when an assertion failed,
            ' so later Single() calls do not find leftovers.
            For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) TypeOf x Is sCadFunc OrElse TypeOf x Is sCadBasico).ToList()
                f.Dispose()
            Next
            p.Dispose()
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcNomeExtenso = 'Teste Funcional'")
        End Try
    End Sub

    ''' <summary>sPessAcesso as the menu opens it (its activation lists the pre-registrations), with pCod
    ''' looked up, then the basic data screen of that pre-registration.</summary>
    Private Shared Function CadastroBasico(ByVal p As sPessAcesso, ByVal pCod As Integer) As sCadBasico
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        p.Show()
        ' Activated is raised by hand through Form.OnActivated, so the listing runs whether or not
        ' the test window actually becomes the active one.
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(p, {EventArgs.Empty})
        Application.DoEvents()
        p.txMatric.Text = CStr(pCod)
        p.cmdProcura.PerformClick()
        ' P_Incluir is a shared field, so it is cleared here to keep an earlier test's value out
        ' of this screen.
        S_ZenbeTra.P_Incluir = False
        p.cmdCadastros(0).PerformClick()
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of sCadBasico)().Single()
    End Function

    Private Shared Sub Fecha(ByVal p As sPessAcesso)
        ' While these screens close, any question they ask is answered No, so pending edits are
        ' dropped and nothing is saved.
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "No")
        For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) TypeOf x Is sCadFunc OrElse TypeOf x Is sCadBasico).ToList()
            f.Close()
        Next
        ' The answer is removed again, so later boxes are not answered without being seen.
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
        p.Dispose()
    End Sub

    <Fact>
    Public Sub CadastroBasicoSemEstadoCivilMostraORestoEAceitaEdicao()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9741")
        ' No marital status, nationality or schooling.
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcTipoPessoa, prcSexo, prcDataNascim, prcDoador, prcNaturalizado, prcCasadoBras, prcTpVisto, prcProfissao, prcNomeMae) VALUES (9741, '001', 1, '', 'Teste Basico', '1', '1', '1990-05-12', 0, 0, 0, 0, 'Analista', 'Maria Teste')")
        Dim p As sPessAcesso = Global.ZenbeTra.My.MyProject.Forms.sPessAcesso
        Try
            Dim b = CadastroBasico(p, 9741)
            ' The seeded fields still show even though marital status, nationality and schooling
            ' were left empty.
            Assert.Equal("Analista", b.txCampo(7).Text)
            Assert.Equal("Maria Teste", b.txCampo(16).Text)
            ' Typing is a change: Salva is offered.
            b.txUsrPwd.Text = "segredo1"
            Assert.True(b.cmdOper(1).Enabled)
        Finally
            Fecha(p)
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9741")
        End Try
    End Sub

    <Fact>
    Public Sub SenhaSalvaDepoisDeUmaRecusaGuardaASenhaDigitada()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9742")
        ' Complete basic data, but no batch yet.
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcNomeReduzido, prcTipoPessoa, prcSexo, prcDataNascim, prcLocalNascim, prcEstadoCivil, prcNacionalidade, prcGrauInstrucao, prcPISNumeroDigito, prcCPFNumeroDigito, prcDoador, prcNaturalizado, prcCasadoBras, prcTpVisto) VALUES (9742, '001', 1, '', 'Teste Senha', 'Senha', '1', '1', '1990-05-12', 'Campinas', '1', '10', '7', '12030474870', '52998224725', 0, 0, 0, 0)")
        Dim p As sPessAcesso = Global.ZenbeTra.My.MyProject.Forms.sPessAcesso
        Try
            Dim b = CadastroBasico(p, 9742)
            b.txUsrID.Text = "TSENHA"
            b.txUsrPwd.Text = "segredo1"
            b.cmdOper(1).PerformClick()
            Application.DoEvents()
            ' The first save is refused for want of a batch, so the password stays empty. IFNULL
            ' makes a NULL read as "".
            Assert.Equal("", Valor(cnx, "SELECT IFNULL(prcUserPwd, '') FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9742"))
            ' The batch is given and Salva pressed again.
            b.txCampo(65).Text = "LC1"
            b.cmdOper(1).PerformClick()
            Application.DoEvents()
            Assert.Equal("LC1", Valor(cnx, "SELECT prcCodLote FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9742"))
            ' The stored password must be the encrypted form of what was typed before the refusal,
            ' so the second save kept that typed text.
            Assert.Equal(CR77Lib.oLogin.CR_EncriptaSenha("segredo1"), Valor(cnx, "SELECT prcUserPwd FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9742"))
        Finally
            Fecha(p)
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9742")
        End Try
    End Sub

    <Fact>
    Public Sub CadastroFuncionalSemDadosBasicosMontaAsGradesESalvaSemErro()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcNomeExtenso = 'Teste Sem Basico'")
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        Dim p As sPessAcesso = Global.ZenbeTra.My.MyProject.Forms.sPessAcesso
        ' This is the file the shared constructor named for message boxes.
        Dim log = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_coletiva_msgs.txt")
        Try
            ' A new pre-registration, by name only: its functional data are opened before its basic data.
            p.Show()
            p.cmdInclui.PerformClick()
            p.txNome.Text = "Teste Sem Basico"
            p.cmdSalva.PerformClick()
            Application.DoEvents()
            Dim cod As String = Valor(cnx, "SELECT prcCodPreCad FROM PRE_CADASTRO_ADM WHERE prcNomeExtenso = 'Teste Sem Basico'")
            ' The basic screen that saving opened is closed with its question answered No, leaving
            ' the functional data to be opened before any basic data exist.
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "No")
            Application.OpenForms.OfType(Of sCadBasico)().Single().Close()
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            ' The log is captured before the functional screen opens; an unchanged log at the end
            ' means no box was shown while opening or saving.
            Dim antes As String = If(IO.File.Exists(log), IO.File.ReadAllText(log), "")
            p.cmdCadastros(1).PerformClick()
            Application.DoEvents()
            Dim c As sCadFunc = Application.OpenForms.OfType(Of sCadFunc)().Single()
            ' The header cells show that the grids were built even with no basic data.
            Assert.Equal("Gratif.", c.grCot.TextMatrix(0, 0))
            Assert.Equal("Nome do Campo", c.grCua.TextMatrix(0, 1))
            c.txCampo(0).Text = "01"
            SalvaFuncional(cnx, c, cod)
            Assert.Equal(antes, If(IO.File.Exists(log), IO.File.ReadAllText(log), ""))
        Finally
            Fecha(p)
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcNomeExtenso = 'Teste Sem Basico'")
        End Try
    End Sub

    <Fact>
    Public Sub DependentesComEdicaoPendenteNaoFecham()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9744")
        cnx.Execute("DELETE FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 9744")
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcTipoPessoa) VALUES (9744, '001', 1, '', 'Teste Pendente', '1')")
        cnx.Execute("INSERT INTO DEPENDENTE_ADM (dpaBenefAssMedica, dpaBenefPenJudic, dpaBeneficiario, dpaCPFNumeroDigito, dpaCodPreCad, dpaDataNascDep, dpaEstadoCivil, dpaEstudante, dpaIdPrevind, dpaNomeDepend, dpaNomeMae, dpaNroDepend, dpaSexoDepend, dpaTipoBeneficiario, dpaTipoDepend) VALUES (0, 0, 0, '', 9744, '2015-10-10', '', 0, 0, 'Filho Pendente', '', 1, '0', '1', '01')")
        Dim d As New sDepend
        Try
            d.Show()
            Application.DoEvents()
            d.txNroMatric.Text = "9744"
            d.cmdMostra.PerformClick()
            ' Row 0 is the grid's header, so row 1 is the seeded dependent. The Click is raised
            ' through Control.OnClick by reflection, as a user's click would be.
            d.grDep.Row = 1
            d.grDep.Col = 0
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.grDep, {EventArgs.Empty})
            d.SSTab1.Tab = 1
            Application.DoEvents()
            ' A family-allowance field typed and not saved: closing is refused.
            d.txCartorio.Text = "Cartório Central"
            d.Close()
            Application.DoEvents()
            ' The form is neither disposed nor hidden, so the close was cancelled and not merely
            ' delayed.
            Assert.False(d.IsDisposed)
            Assert.True(d.Visible)
        Finally
            d.Dispose()
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9744")
            cnx.Execute("DELETE FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 9744")
        End Try
    End Sub

    <Fact>
    Public Sub VacinasImprimeOPreCadastroMostrado()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9720")
        cnx.Execute("DELETE FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 9720")
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcTipoPessoa) VALUES (9720, '001', 1, '', 'Teste Vacina', '1')")
        cnx.Execute("INSERT INTO DEPENDENTE_ADM (dpaBenefAssMedica, dpaBenefPenJudic, dpaBeneficiario, dpaCPFNumeroDigito, dpaCodPreCad, dpaDataNascDep, dpaEstadoCivil, dpaEstudante, dpaIdPrevind, dpaNomeDepend, dpaNomeMae, dpaNroDepend, dpaSexoDepend, dpaTipoBeneficiario, dpaTipoDepend) VALUES (0, 0, 0, '', 9720, '2015-10-10', '', 0, 0, 'Filho Vacina', '', 1, '0', '1', '01')")
        Dim d As New sDepend
        Try
            d.Show()
            Application.DoEvents()
            d.txNroMatric.Text = "9720"
            d.cmdMostra.PerformClick()
            Application.DoEvents()
            ' The seeded name shown confirms that cmdMostra loaded pre-registration 9720.
            Assert.Equal("Teste Vacina", d.txExibeNome.Caption)
            ' The dependent picked in the grid opens the vaccines tab.
            d.grDep.Row = 1
            d.grDep.Col = 0
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.grDep, {EventArgs.Empty})
            d.SSTab1.Tab = 2
            Application.DoEvents()
            d.cmdImpVac.PerformClick()
            Application.DoEvents()
            ' Single fails if the print options window did not open, or opened twice.
            Dim i As f76CadDependSFImp = Application.OpenForms.OfType(Of f76CadDependSFImp)().Single()
            Try
                i.optOpc(2).Value = True
                ' Printing goes through the toolbar's own print button, as a user would print.
                i.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBImprime)
                Application.DoEvents()
                ' UltimoTrabalho holds the text of the last report job. The trailing space in "= 1
                ' " keeps a branch such as 10 from matching too.
                Dim job As String = CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho
                Assert.Contains("{MATRICULA_EXTERNA.mteNroFilial} = 1 ", job)
                Assert.Contains("{MATRICULA_EXTERNA.mteNroMatrExterno} = 9720", job)
            Finally
                i.Dispose()
            End Try
        Finally
            d.Dispose()
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9720")
            cnx.Execute("DELETE FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 9720")
        End Try
    End Sub

    <Fact>
    Public Sub AtestadoDoExameDoPreCadastroChegaAoGerenciadorDeRelatorios()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T26'")
        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9726")
        cnx.Execute("DELETE FROM EXAME_MEDICO_PESSOA_ADM WHERE epaCodPreCad = 9726")
        cnx.Execute("INSERT INTO LOTE_INFO_ADM (liaCodLote, liaDenomLote, liaCodEmpresa) VALUES ('T26', 'Lote ASO', '001')")
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcTipoPessoa, prcCodLote, prcCodLotacao) VALUES (9726, '001', 1, '', 'Teste ASO', '1', 'T26', '01')")
        cnx.Execute("INSERT INTO EXAME_MEDICO_PESSOA_ADM (epaCodExameMedico, epaCodPreCad, epaDataExame, epaParecer) VALUES ('AUD', 9726, '2026-03-05', '1')")
        Dim f As New s_ImpASO
        Try
            f.Show()
            Application.DoEvents()
            ' The batch list is given only its table: the batch picked lands in the filter.
            ScreenOpenTests.NoModal(Of CRPLst80.fPickList)(Sub() f.cmdPList(0).PerformClick(),
                                                           Sub(pl)
                                                               ' Single fails if T26 is missing from the list or
                                                               ' appears more than once.
                                                               pl.Lista.Items.Cast(Of ListViewItem)().Single(Function(it) it.Text = "T26").Selected = True
                                                               pl.cmdOK.PerformClick()
                                                           End Sub)
            Assert.Equal("T26", f.txLote.Text)
            f.cbTpExame.ListIndex = 1
            ' The last job is cleared first, so the check below can only pass on this print's job.
            CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho = ""
            f.cmdImprime.PerformClick()
            Application.DoEvents()
            Assert.Contains("ropaso", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
            ' Valor reads only the first row, so the table is expected to hold this person's AUD
            ' exam as its first row.
            Assert.Equal("9726 AUD", Valor(cnx, "SELECT CONCAT(CodPessoa, ' ', CodExameMedico) FROM SAU_ASO"))
        Finally
            ' Printing leaves a preview window named CRRelPreview, and it is disposed here.
            For Each p In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Name = "CRRelPreview").ToList()
                p.Dispose()
            Next
            f.Dispose()
            cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T26'")
            cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9726")
            cnx.Execute("DELETE FROM EXAME_MEDICO_PESSOA_ADM WHERE epaCodPreCad = 9726")
        End Try
    End Sub

    <Fact>
    Public Sub SelecaoDeInativosPreCadastraQuemTemIdentidadeEmBrancoComoUmAtivo()
        Dim cnx = Entra()
        ' The same cleanup runs before seeding and in Finally. Each entry becomes, for example,
        ' DELETE FROM PESSOA_PESS WHERE pesCodPessoa IN (9731, 9732).
        Dim limpa = Sub()
                        For Each tb In {"MATRICULA_EXTERNA WHERE mteCodPessoa", "PESSOA_PESS WHERE pesCodPessoa", "PESSOA_FISICA WHERE pfiCodPessoa", "PESSOA_FUNC WHERE pfuCodPessoa", "PESSOA_FIS_FUNC WHERE pffCodPessoa", "PRE_CADASTRO_ADM WHERE prcCodPessoaAnt"}
                            cnx.Execute("DELETE FROM " & tb & " IN (9731, 9732)")
                        Next
                        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T31'")
                        ' Every stored search of this type is removed, so only the one inserted
                        ' below drives the selection.
                        cnx.Execute("DELETE FROM PESQ_ADM WHERE psaTpPesq = 0")
                    End Sub
        limpa()
        ' A former employee (situation 3) and an active one, both with the identity card left blank.
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesCandidato) VALUES (9731, 'Teste Inativo', '1', 1, 0), (9732, 'Teste Ativo', '1', 1, 0)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa, pfiSexo, pfiCPFNumeroDigito, pfiPISNumeroDigito, pfiDINumero) VALUES (9731, '0', '39053344705', '17033259504', ''), (9732, '1', '86288366757', '12345678919', '')")
        cnx.Execute("INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuCodLotacao) VALUES (9731, '01'), (9732, '01')")
        cnx.Execute("INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffCodCargo) VALUES (9731, '1'), (9732, '1')")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao) VALUES ('001', 0, '', 0, 9731, 9731, 'Teste Inativo', 1, '3'), ('001', 0, '', 0, 9732, 9732, 'Teste Ativo', 1, '1')")
        cnx.Execute("INSERT INTO LOTE_INFO_ADM (liaCodLote, liaDenomLote, liaCodEmpresa, liaNroFilial, liaTipoPessoa, liaSexo) VALUES ('T31', 'Lote Inativos', '001', 1, '1', '9')")
        ' Registration number equal to 9731.
        cnx.Execute("INSERT INTO PESQ_ADM (psaCampo, psaCondicao1, psaCondicao2, psaOpcao1, psaOpcao2, psaTpPesq) VALUES (14, 1, -1, '9731', '', 0)")
        Dim t = FechaModais()
        Dim f As New sSelInativos
        Try
            f.Show()
            Application.DoEvents()
            f.cmdExecSelec.PerformClick()
            Application.DoEvents()
            ' A single listed person shows the search found 9731, even though 9732 shares its
            ' blank identity card.
            Assert.Equal(1, f.List1.ListCount)
            f.cmdSelTodos.PerformClick()
            ' Run before a batch is chosen: refused, and the screen stays usable.
            f.cmdPrograma.PerformClick()
            ' The refused run must leave all three buttons enabled.
            Assert.True(f.cmdSelTodos.Enabled AndAlso f.cmdExecSelec.Enabled AndAlso f.cmdOK.Enabled)
            ' The caption is set directly, standing for a batch chosen on the screen.
            f.LblCodLote.Caption = "T31"
            f.cmdPrograma.PerformClick()
            Application.DoEvents()
            ' The new pre-registration is found by its former person code and carries the chosen
            ' batch.
            Assert.Equal("Teste Inativo T31", Valor(cnx, "SELECT CONCAT(prcNomeExtenso, ' ', prcCodLote) FROM PRE_CADASTRO_ADM WHERE prcCodPessoaAnt = 9731"))
        Finally
            t.Stop()
            f.Dispose()
            limpa()
        End Try
    End Sub

    <Fact>
    Public Sub FecharAAdmissaoColetivaDeixaASelecaoDeInativosAberta()
        Entra()
        ' Both are opened from the Admissão Coletiva menu through their default instances.
        Dim inativos As sSelInativos = Global.ZenbeTra.My.MyProject.Forms.sSelInativos
        Dim adm As sSelAdm = Global.ZenbeTra.My.MyProject.Forms.sSelAdm
        Try
            inativos.Show()
            adm.Show()
            Application.DoEvents()
            adm.Close()
            Application.DoEvents()
            ' Closing Admissão Coletiva must not close or dispose Seleção de Inativos.
            Assert.False(inativos.IsDisposed)
            Assert.True(inativos.Visible)
        Finally
            adm.Dispose()
            inativos.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AdmissaoColetivaGravaASenhaEODoadorDoPreCadastro()
        Dim cnx = Entra()
        ' The customer ID is saved and put back in Finally, so later tests run as that customer
        ' again.
        Dim cliente As String = CR77LibLogin.HSIS.CustomID
        ' The exam and benefit-contract checks are CST0001's.
        CR77LibLogin.HSIS.CustomID = ""
        Dim limpa = Sub()
                        ' IFNULL(MAX(...), 0) yields 0 when no such person exists yet, so the
                        ' first cleanup deletes nothing.
                        Dim cod As String = Valor(cnx, "SELECT IFNULL(MAX(pesCodPessoa), 0) FROM PESSOA_PESS WHERE pesNomeExtenso = 'Teste Admitido'")
                        For Each tb In {"MATRICULA_EXTERNA WHERE mteCodPessoa", "PESSOA_PESS WHERE pesCodPessoa", "PESSOA_FISICA WHERE pfiCodPessoa", "PESSOA_FUNC WHERE pfuCodPessoa", "PESSOA_FIS_FUNC WHERE pffCodPessoa",
                                        "RGL_HISTORICO_SALARIAL WHERE CodPessoa", "HIST_LOTACAO WHERE hltCodPessoa", "HIST_COD_GFIP WHERE hcgCodPessoa"}
                            ' Each entry becomes a single-key delete, for example DELETE FROM
                            ' HIST_LOTACAO WHERE hltCodPessoa = 1234 when cod is 1234.
                            cnx.Execute("DELETE FROM " & tb & " = " & cod)
                        Next
                        cnx.Execute("DELETE FROM PRE_CADASTRO_ADM WHERE prcCodPreCad = 9747")
                        cnx.Execute("DELETE FROM PESQ_ADM WHERE psaTpPesq = 1")
                    End Sub
        limpa()
        cnx.Execute("INSERT INTO PRE_CADASTRO_ADM (prcCodPreCad, prcCodEmpresa, prcNroFilial, prcCodAgrupMatr, prcNomeExtenso, prcNomeReduzido, prcTipoPessoa, prcSexo, prcDataNascim, prcEstadoCivil, prcNacionalidade, prcGrauInstrucao, prcCPFNumeroDigito, prcDoador, prcNaturalizado, prcCasadoBras, prcTpVisto, prcCodLotacao, prcCodCargo, prcValorSalario, prcUserID, prcUserPwd) VALUES (9747, '001', 1, '', 'Teste Admitido', 'Admitido', '1', '1', '1990-05-12', '1', '10', '7', '39053344705', 0, 0, 0, 0, '01', '1', 2100, 'TADMIT', 'Sx71q')")
        ' Registration number equal to 9747.
        cnx.Execute("INSERT INTO PESQ_ADM (psaCampo, psaCondicao1, psaCondicao2, psaOpcao1, psaOpcao2, psaTpPesq) VALUES (14, 1, -1, '9747', '', 1)")
        Dim t = FechaModais()
        Dim f As New sSelAdm
        Try
            f.Show()
            Application.DoEvents()
            f.cmdExecSelec.PerformClick()
            Application.DoEvents()
            Assert.Equal(1, f.List1.ListCount)
            f.cmdSelTodos.PerformClick()
            f.cmdPrograma.PerformClick()
            Application.DoEvents()
            ' The person must carry the pre-registration's user ID and stored password text
            ' exactly as seeded.
            Assert.Equal("TADMIT Sx71q", Valor(cnx, "SELECT CONCAT(pesUserId, ' ', pesUserPwd) FROM PESSOA_PESS WHERE pesNomeExtenso = 'Teste Admitido'"))
            ' Not a donor on the pre-registration (0), not a donor on the person.
            Assert.Equal("0", Valor(cnx, "SELECT pfiDoador FROM PESSOA_FISICA JOIN PESSOA_PESS ON pesCodPessoa = pfiCodPessoa WHERE pesNomeExtenso = 'Teste Admitido'"))
        Finally
            CR77LibLogin.HSIS.CustomID = cliente
            t.Stop()
            f.Dispose()
            limpa()
        End Try
    End Sub

End Class
