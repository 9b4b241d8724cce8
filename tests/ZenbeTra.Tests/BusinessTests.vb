' The suite's business stand-ins (stubs/CRCadPes80, stubs/CROpcMgr80) through the program's own
' screens: the admission of a candidate in f76CadAdmissao, which writes the person's registration
' and functional rows through the registry S_ZenbeTra.oCadPes, and the options dialog of menu
' Opções (MDIZenbeTra.mnuOpcoes), whose values S_sCarregaOpcoes reads back.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001 with branch 1). Message boxes
' are recorded to the file named by ZENBETRA_MSG_LOG instead of shown.
Imports ZenbeTra

''' <summary>
''' Each test begins with Entra, so all tests share the static registry S_ZenbeTra.oCadPes, the MDI
''' form in CR77LibView.FMDI and the global flags in CR77Lib; a test that changes a flag puts it
''' back in its Finally block.
''' </summary>
Public Class BusinessTests

    ''' <summary>
    ''' The log path is fixed and shared by every test in the class, so messages from all of them
    ''' build up in one file.
    ''' </summary>
    Private Shared ReadOnly Mensagens As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_business_msgs.txt")

    Shared Sub New()
        ' The shared constructor runs before the class is first used, so the variable is set
        ' before any screen can report a message.
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Mensagens)
    End Sub

    ''' <summary>Signs in, picks company 001 and opens the registry as MDIForm_Load does.</summary>
    Private Shared Function Entra() As ADODB.Connection
        ' The session fields read below (BDClasse, BDCnxString, BDConexao) are only filled in
        ' after this sign-in succeeds.
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        ' The MDI form is created once and reused by later tests; Opcoes casts this same instance
        ' to MDIZenbeTra.
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        ' A new registry replaces any earlier one on each call and opens its own connection from
        ' the session's class and connection string.
        S_ZenbeTra.oCadPes = New CRCadPes80.CRCadastroDePessoal
        With S_ZenbeTra.oCadPes
            .CR_iDBClasse = CR77LibLogin.HSIS.BDClasse
            .CR_iDBConectStr = CR77LibLogin.HSIS.BDCnxString
            Assert.True(.CR_Conecta())
        End With
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>
    ''' mnuOpcoes shows the dialog and PerformClick does not return while it is open, so the action
    ''' has to run from a timer started beforehand, whose ticks fire while the dialog is showing.
    ''' </summary>
    Private Shared Sub AoAbrir(ByVal pNome As String, ByVal pAcao As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = pNome AndAlso f.Visible Then
                                       ' The timer is stopped and disposed before the action runs,
                                       ' so the action runs only once even if it pumps messages
                                       ' itself.
                                       t.Stop() : t.Dispose()
                                       pAcao(f)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query returns no rows, and
    ''' closes the recordset either way.
    ''' </summary>
    Private Shared Function Valor(ByVal cnx As ADODB.Connection, ByVal pSql As String) As Object
        Dim rs = cnx.Execute(pSql)
        Try
            If rs.EOF Then Return Nothing
            Return rs.Fields(0).Value
        Finally
            rs.Close()
        End Try
    End Function

    Private Shared Sub ApagaCandidato(ByVal cnx As ADODB.Connection)
        ' Rows that point to person 9901 are deleted before the PESSOA_PESS row, and type T9 is
        ' deleted last.
        For Each s In {"MATRICULA_EXTERNA WHERE mteCodPessoa = 9901", "PESSOA_FIS_FUNC WHERE pffCodPessoa = 9901", "PESSOA_FUNC WHERE pfuCodPessoa = 9901",
                       "PESSOA_FISICA WHERE pfiCodPessoa = 9901", "PESSOA_PESS WHERE pesCodPessoa = 9901", "TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'"}
            cnx.Execute("DELETE FROM " & s)
        Next
    End Sub

    ''' <summary>Candidate 9901 (inscrição 9901) of company 001 and a person type T9 of natural persons.</summary>
    Private Shared Sub CriaCandidato(ByVal cnx As ADODB.Connection)
        ' Rows left behind by an earlier run that failed are cleared first, so the inserts below
        ' do not collide with them.
        ApagaCandidato(cnx)
        cnx.Execute("INSERT INTO TIPO_PESSOA (tppCodTipoPessoa, tppDenominacao) VALUES ('T9', 'Empregado de Teste')")
        ' The person starts as a candidate (pesCandidato 1) with no type; the admission is
        ' expected to set type T9 and change the flag.
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (9901, 'Candidata de Teste', '', 1, 9901, 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (9901)")
        ' The candidate's external number equals the inscription 9901; after admission the same
        ' row carries the typed number instead.
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao)" &
                    " VALUES ('001', 0, '', 1, 9901, 9901, 'Candidata de Teste', 1, '1')")
    End Sub

    ''' <summary>Opens the admission of candidate 9901, picks branch 1 and type T9, types the number and saves.</summary>
    Private Shared Sub Admite(ByVal pMatricula As String)
        Dim f As New f76CadAdmissao
        Try
            f.CR_CodPessoa = 9901
            f.CR_Inscricao = 9901
            f.CR_NomePessoa = "Candidata de Teste"
            f.CR_PessoaFisica = True
            f.CR_CadastroNormal = True
            ' DoEvents lets the shown form finish loading its branch and type combos before
            ' entries are picked from them.
            Assert.True(f.CR_Exibe())
            Application.DoEvents()
            ' FindString matches the first entry that begins with the code and a dash, so "1 - "
            ' picks branch 1 and not, for example, branch 10.
            f.CRFILIAL1.cbFilial.SelectedIndex = f.CRFILIAL1.cbFilial.FindString("1 - ")
            f.CRTPES1.cbTipo.SelectedIndex = f.CRTPES1.cbTipo.FindString("T9 - ")
            f.txMatricula.Text = pMatricula
            ' Single throws unless the toolbar control holds exactly one ToolStrip, so a change to
            ' the toolbar layout fails here.
            f.CRTBAR1.Controls.OfType(Of ToolStrip)().Single().Items("btnSALVA").PerformClick()
        Finally
            If Not f.IsDisposed Then f.Dispose()
            ' Set by the admission for the functional data screen that the caller opens next.
            CR77Lib.I_AdmRecr = False
        End Try
    End Sub

    <Fact>
    Public Sub AdmissaoDoCandidatoGravaMatriculaNaEmpresaEDadosFuncionais()
        Dim cnx = Entra()
        CriaCandidato(cnx)
        ' Both the global flag and the registry's copy are set to 0, so the admission needs no
        ' approval and the candidate flag becomes 0.
        CR77Lib.I_AprovAdmissao = 0
        S_ZenbeTra.oCadPes.CR_iAprovAdmissao = 0
        Try
            Admite("99901")

            ' The candidate registration became the company one, with the typed number and branch.
            Dim rs = cnx.Execute("SELECT mteCandidato, mteNroMatrExterno, mteNroFilial, mteCodEmpresa FROM MATRICULA_EXTERNA WHERE mteCodPessoa = 9901")
            ' The MoveNext and EOF check that follow show the admission updated the one
            ' registration row and did not add a second.
            Assert.False(rs.EOF)
            Assert.Equal(0, CInt(rs.Fields(0).Value))
            Assert.Equal(99901, CInt(rs.Fields(1).Value))
            Assert.Equal(1, CInt(rs.Fields(2).Value))
            Assert.Equal("001", CStr(rs.Fields(3).Value))
            rs.MoveNext()
            Assert.True(rs.EOF)
            Assert.Equal("T9", CStr(Valor(cnx, "SELECT pesTipoPessoa FROM PESSOA_PESS WHERE pesCodPessoa = 9901")))
            Assert.Equal(0, CInt(Valor(cnx, "SELECT pesCandidato FROM PESSOA_PESS WHERE pesCodPessoa = 9901")))
            Assert.NotNull(Valor(cnx, "SELECT pfuCodPessoa FROM PESSOA_FUNC WHERE pfuCodPessoa = 9901"))
            Assert.NotNull(Valor(cnx, "SELECT pffCodPessoa FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = 9901"))
            ' CR_BuscaPessoa read the new registration back into the registry.
            Assert.Equal(99901, S_ZenbeTra.oCadPes.CR_EEMNroMatricula)

            ' Functional data written through the registry come back from the database.
            With S_ZenbeTra.oCadPes
                ' The functional data are read first so that the fields not set below keep their
                ' stored values when the edit is written.
                .CR_EEMCodPessoa = 9901
                .CR_BuscaDadosFuncionais()
                Assert.Equal(0, CInt(.CR_oRetorno))
                .CR_PFUCodLotacao = "01"
                .CR_PFUObservacao = "Admitida no teste"
                .CR_PFFESTpRegimeTrab = 1
                .CR_EditaDadosFuncionais()
            End With
            Assert.Equal("01", CStr(Valor(cnx, "SELECT pfuCodLotacao FROM PESSOA_FUNC WHERE pfuCodPessoa = 9901")))
            ' A second registry with its own connection reads the values back, so the test checks
            ' what was stored and not what the first object still holds in memory.
            Dim lido As New CRCadPes80.CRCadastroDePessoal With {.CR_iDBConectStr = CR77LibLogin.HSIS.BDCnxString, .CR_EEMCodPessoa = 9901, .CR_EEMCodEmpresa = "001"}
            Assert.True(lido.CR_Conecta())
            lido.CR_BuscaDadosFuncionais()
            Assert.Equal("Admitida no teste", lido.CR_PFUObservacao)
            Assert.Equal(1, CInt(lido.CR_PFFESTpRegimeTrab))
            ' The name of lotação "01" is not set by the test, so it has to come from the seeded
            ' data.
            Assert.Equal("Administração", lido.CR_PFUDenomLotacao)
        Finally
            ApagaCandidato(cnx)
        End Try
    End Sub

    <Fact>
    Public Sub ComAprovacaoDeAdmissaoOAdmitidoFicaPendente()
        Dim cnx = Entra()
        CriaCandidato(cnx)
        ' With approval on, the expected result is 2 in both the registration and the person row,
        ' not 0.
        CR77Lib.I_AprovAdmissao = 1
        S_ZenbeTra.oCadPes.CR_iAprovAdmissao = 1
        Try
            Admite("99902")

            ' f76CadAdmissao sets CR_EEMCandidatoEspecif 2: admitted, waiting for approval.
            Assert.Equal(2, CInt(Valor(cnx, "SELECT mteCandidato FROM MATRICULA_EXTERNA WHERE mteCodPessoa = 9901")))
            Assert.Equal(2, CInt(Valor(cnx, "SELECT pesCandidato FROM PESSOA_PESS WHERE pesCodPessoa = 9901")))
        Finally
            ' The flags are put back to 0 because later tests use the same globals.
            CR77Lib.I_AprovAdmissao = 0
            S_ZenbeTra.oCadPes.CR_iAprovAdmissao = 0
            ApagaCandidato(cnx)
        End Try
    End Sub

    ''' <summary>Gives the options manager its session as MDIForm_Load does.</summary>
    Private Shared Function Opcoes() As MDIZenbeTra
        With S_ZenbeTra.oOpcMgr
            ' The options manager gets the session connection through SetaConexao before
            ' CR_Inicializa, which must succeed before the menu can open the dialog.
            CR77LibLogin.SetaConexao(.CR_Conexao)
            .CR_NroModulo = CR77LibLogin.HSIS.NroModulo
            .CR_ClasseBD = CR77LibLogin.HSIS.BDClasse
            .CR_UserID = UCase(CR77LibLogin.HSIS.UsrNome)
            Assert.True(.CR_Inicializa())
        End With
        Return DirectCast(CR77LibView.FMDI, MDIZenbeTra)
    End Function

    <Fact>
    Public Sub OpcaoAlteradaNoDialogoEhLidaPorSCarregaOpcoes()
        Dim cnx = Entra()
        ' Option 13 is reset to 30 so the test starts from a known value no matter what an earlier
        ' run left behind.
        cnx.Execute("UPDATE SIS_OPCAO_MODULO SET Valor = '30' WHERE NroModulo = 4 AND NroOpcao = 13")
        Dim mdi = Opcoes()
        Try
            Dim listadas As Integer = 0
            ' The handler is set up before the click; it edits column 2 of the row whose column 0
            ' is 13, then confirms with OK.
            AoAbrir("fOpcoes", Sub(d)
                                   Dim dlg = DirectCast(d, CROpcMgr80.fOpcoes)
                                   listadas = dlg.grdOpcoes.Rows.Count
                                   For Each r As DataGridViewRow In dlg.grdOpcoes.Rows
                                       If CInt(r.Cells(0).Value) = 13 Then r.Cells(2).Value = "45"
                                   Next
                                   dlg.cmdOK.PerformClick()
                               End Sub)
            mdi.mnuOpcoes.PerformClick()

            ' listadas stays 0 if the handler never ran, so this also proves the dialog opened and
            ' listed more than one option.
            Assert.True(listadas > 1)
            Assert.Equal("45", CStr(Valor(cnx, "SELECT Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = 4 AND NroOpcao = 13")))
            ' The in-memory option shows 45, so the menu path reloaded the options after the
            ' dialog was confirmed.
            Assert.Equal(45, CInt(S_ZenbeTra.A_Opcoes.DiasTerminoProcSel))
        Finally
            ' The value is put back to 30 even if an assertion fails, because the cancel test
            ' expects 30.
            cnx.Execute("UPDATE SIS_OPCAO_MODULO SET Valor = '30' WHERE NroModulo = 4 AND NroOpcao = 13")
        End Try
    End Sub

    <Fact>
    Public Sub CancelarODialogoNaoGravaAOpcao()
        Dim cnx = Entra()
        cnx.Execute("UPDATE SIS_OPCAO_MODULO SET Valor = '30' WHERE NroModulo = 4 AND NroOpcao = 13")
        Dim mdi = Opcoes()
        AoAbrir("fOpcoes", Sub(d)
                               Dim dlg = DirectCast(d, CROpcMgr80.fOpcoes)
                               For Each r As DataGridViewRow In dlg.grdOpcoes.Rows
                                   If CInt(r.Cells(0).Value) = 13 Then r.Cells(2).Value = "99"
                               Next
                               ' Cancel is pressed after changing the row to 99, so both the
                               ' database and the loaded options must still show 30.
                               dlg.cmdCancela.PerformClick()
                           End Sub)
        mdi.mnuOpcoes.PerformClick()

        Assert.Equal("30", CStr(Valor(cnx, "SELECT Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = 4 AND NroOpcao = 13")))
        Assert.Equal(30, CInt(S_ZenbeTra.A_Opcoes.DiasTerminoProcSel))
    End Sub

End Class
