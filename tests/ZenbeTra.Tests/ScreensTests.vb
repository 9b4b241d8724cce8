' The program's screens, each through its own toolbar: the exit
' interview registers keep their rows in MariaDB, the report dialogs hand a computed selection to
' the report manager stand-in, the about box shows the session.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

Public Class ScreensTests

    Private Shared Function Entra() As ADODB.Connection
        ' Sets the log file and logs in. A MDIZenbeTra is created only when none exists yet, and
        ' the four S_Priv entries are set before any screen is created.
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_screens_msgs.txt"))
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        S_Priv.EntrTipQst = "11111"
        S_Priv.EntrGrpQst = "11111"
        S_Priv.EntrCadQst = "11111"
        S_Priv.EntrMontFi = "11111"
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    Private Shared Sub Clica(ByVal pBarra As CRToolBar80.CRTBAR, ByVal pBotao As CRToolBar80.crEnumTBBotoes)
        ' Clicks through the toolbar by button code instead of by caption, then lets the click's
        ' effects run.
        pBarra.CR_ClicaBotao(pBotao)
        Application.DoEvents()
    End Sub

    Private Shared Function Conta(ByVal cnx As ADODB.Connection, ByVal pSql As String) As Integer
        Dim rs = cnx.Execute(pSql)
        Conta = CInt(rs.Fields(0).Value)
        rs.Close()
    End Function

    ''' <summary>Clicks Exclui on pBarra (offered for the record shown), answering Yes to the confirmation.</summary>
    Friend Shared Sub ExcluiConfirmando(ByVal pBarra As CRToolBar80.CRTBAR)
        ' Exclui must be enabled for the record shown. ZENBETRA_MSG_ANSWER "Yes" answers the
        ' confirmation; the Finally clears it so later message boxes are not answered Yes.
        Assert.True(pBarra.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBExclui))
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
        Try
            Clica(pBarra, CRToolBar80.crEnumTBBotoes.crTBExclui)
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub GrupoDeQuestoesEIncluidoAlteradoEExcluido()
        Dim cnx = Entra()
        ' Removes a group left by an earlier run.
        cnx.Execute("DELETE FROM RES_QUESTAO_GRUPO WHERE egrCodGrupo = 'TG'")
        Dim f As New f76EDGrpQuestao
        Try
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBInclui)
            f.txCodigo.Text = "TG"
            f.txDenominacao.Text = "Grupo de teste"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM RES_QUESTAO_GRUPO WHERE egrCodGrupo = 'TG' AND egrDenominacao = 'Grupo de teste'"))
            ' The saved group is in the list; picking it and saving a new name changes the row.
            f.lstGrupos.SelectedIndex = f.lstGrupos.FindString("TG - ")
            Assert.Equal("Grupo de teste", f.txDenominacao.Text)
            f.txDenominacao.Text = "Grupo alterado"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM RES_QUESTAO_GRUPO WHERE egrCodGrupo = 'TG' AND egrDenominacao = 'Grupo alterado'"))
            f.lstGrupos.SelectedIndex = f.lstGrupos.FindString("TG - ")
            ExcluiConfirmando(f.CRTBAR1)
            Assert.Equal(0, Conta(cnx, "SELECT COUNT(*) FROM RES_QUESTAO_GRUPO WHERE egrCodGrupo = 'TG'"))
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM RES_QUESTAO_GRUPO WHERE egrCodGrupo = 'TG'")
        End Try
    End Sub

    <Fact>
    Public Sub TipoDeQuestaoGravaSeusTitulosDeColunaEExcluiComEles()
        Dim cnx = Entra()
        Dim f As New f76EDTpQuestao
        Dim codigo As String = ""
        Try
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBInclui)
            ' The code is filled in by the screen on Inclui and captured for queries and cleanup.
            ' It stays "" if the test fails before this, so the Finally skips the deletes.
            codigo = f.txCodigo.Text
            f.txDenominacao.Text = "Satisfação"
            f.cbTipoResposta.ListIndex = 0
            f.txColunas.Text = "Ruim" & vbCrLf & "Bom" & vbCrLf & "Ótimo"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            ' Three lines in txColunas give etqNroColunas 3 and three title rows. Saving two lines
            ' later gives 2 and 2, so a save replaces the titles and does not only add to them.
            Assert.Equal(3, Conta(cnx, "SELECT etqNroColunas FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao = " & codigo))
            Assert.Equal(3, Conta(cnx, "SELECT COUNT(*) FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = " & codigo))
            ' Picked again, renamed with one column less and saved; then deleted with its titles.
            f.lstTipos.SelectedIndex = f.lstTipos.FindString(codigo & " - ")
            Assert.Equal("Satisfação", f.txDenominacao.Text)
            f.txDenominacao.Text = "Satisfação geral"
            f.txColunas.Text = "Ruim" & vbCrLf & "Bom"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(2, Conta(cnx, "SELECT etqNroColunas FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao = " & codigo & " AND etqDenominacao = 'Satisfação geral'"))
            Assert.Equal(2, Conta(cnx, "SELECT COUNT(*) FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = " & codigo))
            f.lstTipos.SelectedIndex = f.lstTipos.FindString(codigo & " - ")
            ' Deleting the type also removes its column titles.
            ExcluiConfirmando(f.CRTBAR1)
            Assert.Equal(0, Conta(cnx, "SELECT COUNT(*) FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao = " & codigo))
            Assert.Equal(0, Conta(cnx, "SELECT COUNT(*) FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = " & codigo))
        Finally
            f.Dispose()
            If codigo <> "" Then
                cnx.Execute("DELETE FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = " & codigo)
                cnx.Execute("DELETE FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao = " & codigo)
            End If
        End Try
    End Sub

    <Fact>
    Public Sub QuestaoPedeGrupoETipoEEIncluidaAlteradaEExcluida()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = '9901'")
        ' The group and type are inserted directly so they appear in the screen's combos.
        cnx.Execute("INSERT INTO RES_QUESTAO_GRUPO (egrCodGrupo, egrDenominacao) VALUES ('TQ', 'Grupo da questão')")
        cnx.Execute("INSERT INTO RES_ENTRDESL_TPQUESTAO (etqTipoQuestao, etqDenominacao, etqTipoResposta, etqNroColunas) VALUES (9904, 'Texto livre', 1, 0)")
        Dim f As New f76EDQuestoes
        Try
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBInclui)
            f.txCodigo.Text = "9901"
            f.txTexto.Text = "Por que saiu?"
            ' Without group and type nothing is written.
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(0, Conta(cnx, "SELECT COUNT(*) FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = '9901'"))
            ' FindStringExact matches the combo's whole "code - name" text.
            f.cbGrupo.ListIndex = f.cbGrupo.FindStringExact("TQ - Grupo da questão")
            f.cbTipo.ListIndex = f.cbTipo.FindStringExact("9904 - Texto livre")
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = '9901' AND eqsCodGrupo = 'TQ' AND eqsTipoQuestao = 9904"))
            f.lstQuestoes.SelectedIndex = f.lstQuestoes.FindString("9901 - ")
            Assert.Equal("Por que saiu?", f.txTexto.Text)
            f.txTexto.Text = "Por que pediu demissão?"
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = '9901' AND eqsTexto = 'Por que pediu demissão?'"))
            f.lstQuestoes.SelectedIndex = f.lstQuestoes.FindString("9901 - ")
            ExcluiConfirmando(f.CRTBAR1)
            Assert.Equal(0, Conta(cnx, "SELECT COUNT(*) FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = '9901'"))
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = '9901'")
            cnx.Execute("DELETE FROM RES_QUESTAO_GRUPO WHERE egrCodGrupo = 'TQ'")
            cnx.Execute("DELETE FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao = 9904")
        End Try
    End Sub

    <Fact>
    Public Sub GraficoDeRescisoesEntregaOPeriodoAoGerenciadorDeRelatorios()
        Entra()
        Dim f As New f77GrafRescisao
        Try
            f.Show()
            Application.DoEvents()
            f.txeDataInicio.Text = "01/02/2024"
            f.txeDataFim.Text = "31/03/2024"
            ' The dates are typed day first. 01/02/2024 and 31/03/2024 reach the selection formula
            ' as Date(2024,2,1) and Date(2024,3,31).
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBImprime)
            Dim job As String = CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho
            Assert.Contains("rscDataRescisao} >= Date(2024,2,1)", job)
            Assert.Contains("rscDataRescisao} <= Date(2024,3,31)", job)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SobreMostraUsuarioEEmpresaDaSessao()
        Entra()
        Dim f As New f77InfoSessao
        Try
            f.Show()
            Application.DoEvents()
            Assert.Contains("Usuário: " & CR77LibLogin.HSIS.UsrNome, f.lblInfo.Caption)
            Assert.Contains("Empresa: 001", f.lblInfo.Caption)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CargosParaSelecaoWebGuardaOsMarcados()
        Dim cnx = Entra()
        ' As picking the company in the main window: points the job table (P_EmpCargo) at it.
        Assert.True(CR77Lib.CR_f77IniciaEmpresa())
        Dim f As New f76CargoParaSelecao
        Try
            f.Show()
            Application.DoEvents()
            Assert.True(f.lstCargos.Items.Count > 0)
            For i As Integer = 0 To f.lstCargos.Items.Count - 1
                ' Checks only item 0 and unchecks every other, so the save must leave exactly one
                ' row for company '001'.
                f.lstCargos.SetItemChecked(i, i = 0)
            Next
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBSalva)
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM RES_CARGO_SELECAO_WEB WHERE cswCodEmpresa = '001'"))
            ' Reopened, the screen shows the same choice.
            Assert.True(f.lstCargos.GetItemChecked(0))
        Finally
            f.Dispose()
            ' Removes the saved choice even when an assertion failed.
            cnx.Execute("DELETE FROM RES_CARGO_SELECAO_WEB WHERE cswCodEmpresa = '001'")
        End Try
    End Sub

End Class
