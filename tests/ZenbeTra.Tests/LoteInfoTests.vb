' Job 13 (Lotes de Informação): the eSocial batch screen creates a batch through its toolbar; job 28
' (Admissão Coletiva / Lotes de Informação): sLoteInfoAdm does it with its Inclui/Salva buttons.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

Public Class LoteInfoTests

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_loteinfo_msgs.txt"))
    End Sub

    ''' <summary>Signs in as ADMIN with company 001 and the main window; returns the connection.</summary>
    Private Shared Function Entra() As ADODB.Connection
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    <Fact>
    Public Sub LoteIncluidoPelaBarraFicaNaTabela()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T13'")
        ' As the menu Cadastros / Lotes de Informação opens it.
        S_ZenbeTra.S_OrigemLoteInfAdm = 1
        S_ZenbeTra.S_Priv.LoteInf = "11111"
        Dim f As New f77LoteInfoAdmESocial
        Try
            f.Show()
            Application.DoEvents()
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbInclui)
            Application.DoEvents()
            Assert.True(f.txCampo(0).Enabled)
            Assert.True(f.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSalva))
            f.txCampo(0).Text = "T13"
            ' The user tabs on from the code: the check of an existing code (LostFocus) finds none.
            f.txCampo(1).Focus()
            Application.DoEvents()
            f.txCampo(1).Text = "Lote de teste"
            f.txeCampo(1).Mask = "##/##/####"
            f.txeCampo(1).Text = "01/03/2026"
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
            Application.DoEvents()
            Dim rs = cnx.Execute("SELECT liaDenomLote, liaDtInicioContrato FROM LOTE_INFO_ADM WHERE liaCodLote = 'T13'")
            Assert.False(rs.EOF)
            Assert.Equal("Lote de teste", CStr(rs.Fields(0).Value))
            Assert.Equal(#3/1/2026#, CDate(rs.Fields(1).Value))
            rs.Close()
            ' The saved batch is shown again: key locked, Exclui offered.
            Assert.False(f.txCampo(0).Enabled)
            Assert.True(f.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBExclui))
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T13'")
        End Try
    End Sub

    <Fact>
    Public Sub LoteColetivoSalvoPeloBotaoExigeEmpresaFilialETipo()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T28'")
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        Dim f As New sLoteInfoAdm
        Try
            f.Show()
            Application.DoEvents()
            f.cmdoper(1).PerformClick()
            Application.DoEvents()
            f.txCampo(0).Text = "T28"
            f.txCampo(1).Focus()
            Application.DoEvents()
            f.txCampo(1).Text = "Lote coletivo"
            f.txCampo(33).Text = "1500"
            f.txCampo(34).Text = "01"
            ' Without company, branch and person type the batch is not written.
            f.cmdoper(4).PerformClick()
            Application.DoEvents()
            Assert.True(cnx.Execute("SELECT liaCodLote FROM LOTE_INFO_ADM WHERE liaCodLote = 'T28'").EOF)
            f.txCampo(2).Text = "001"
            f.txCampo(3).Text = "1"
            f.txCampo(5).Text = "1"
            f.cmdoper(4).PerformClick()
            Application.DoEvents()
            Dim rs = cnx.Execute("SELECT liaDenomLote, liaValorSalario FROM LOTE_INFO_ADM WHERE liaCodLote = 'T28'")
            Assert.False(rs.EOF)
            Assert.Equal("Lote coletivo", CStr(rs.Fields(0).Value))
            Assert.Equal(1500.0, CDbl(rs.Fields(1).Value))
            rs.Close()
            ' Shown again as a saved batch: Exclui offered, Salva/Cancela gone.
            Assert.True(f.cmdoper(2).Visible)
            Assert.False(f.cmdoper(4).Visible)
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T28'")
        End Try
    End Sub

    <Fact>
    Public Sub LoteSemTipoDePessoaMostradoNaAdmissaoColetiva()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T30'")
        ' As the eSocial batch screen saves a batch of company 001, branch 1, person type left blank.
        cnx.Execute("INSERT INTO LOTE_INFO_ADM (liaCodLote, liaDenomLote, liaCodEmpresa, liaNroFilial, liaTipoPessoa) VALUES ('T30', 'Lote sem tipo', '001', 1, '')")
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        Dim f As New sLoteInfoAdm
        Try
            f.Show()
            Application.DoEvents()
            Assert.Equal("T30", f.txCampo(0).Text)
            Assert.Equal("Lote sem tipo", f.txCampo(1).Text)
            Assert.True(f.cmdoper(2).Visible)
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM LOTE_INFO_ADM WHERE liaCodLote = 'T30'")
        End Try
    End Sub

    <Fact>
    Public Sub TipoDePessoaComumDepoisDeUmDeCadastroDoisReabreOSalario()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'")
        cnx.Execute("INSERT INTO TIPO_PESSOA (tppCodTipoPessoa, tppDenominacao, tppCodEspAgrupMatr, tppPesFisJur, tppPesFisCadastro) VALUES ('T9', 'Autônomo', '', 1, 2)")
        S_ZenbeTra.S_OrigemLoteInfAdm = 1
        S_ZenbeTra.S_Priv.LoteInf = "11111"
        Dim f As New f77LoteInfoAdmESocial
        Try
            f.Show()
            Application.DoEvents()
            f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbInclui)
            Application.DoEvents()
            ' A person type of cadastro 2 closes the salary fields; an ordinary one opens them again.
            f.txCampo(5).Text = "T9"
            Assert.False(f.frTabSalarial.Enabled)
            f.txCampo(5).Text = "1"
            Assert.True(f.frTabSalarial.Enabled)
            Assert.True(f.frHistSal.Enabled)
            Assert.True(f.txCampo(33).Enabled)
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM TIPO_PESSOA WHERE tppCodTipoPessoa = 'T9'")
        End Try
    End Sub

End Class
