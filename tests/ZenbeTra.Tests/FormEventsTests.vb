' Form events: each test clicks the form's toolbar (or control) the way
' a user does and looks at what the form then did: a screen state or a row in MariaDB.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

''' <summary>
''' Each test signs in through Entra and drives one screen with its toolbar or a control. The login
''' state in CR77LibLogin.HSIS and CR77LibView.FMDI is shared by every test.
''' </summary>
Public Class FormEventsTests

    ''' <summary>
    ''' Runs before any test in the class, so every message box is recorded to this file.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_formevents_msgs.txt"))
    End Sub

    Private Shared Function Entra() As ADODB.Connection
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        ' The main window is created only once and is then reused by later tests.
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>
    ''' DoEvents lets the handlers the click started finish before the test checks the screen.
    ''' </summary>
    Private Shared Sub Clica(ByVal pBarra As CRToolBar80.CRTBAR, ByVal pBotao As CRToolBar80.crEnumTBBotoes)
        pBarra.CR_ClicaBotao(pBotao)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub DependenteGravadoPelaBarraDaTelaDeDependentes()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM DEPENDENTE WHERE depCodPessoa = 9911")
        Dim f As New f76CadDependEdita
        Try
            f.CR_CodPessoa = 9911
            f.CR_Matricula = 9911
            f.CR_ModoEdicao = 1
            ' CR_Exibe shows the form modally; the work is done once it is on screen.
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   If Not f.Visible Then Exit Sub
                                   ' Stopped first, so that later ticks cannot type and save a
                                   ' second time.
                                   t.Stop()
                                   f.txNomeDP.Text = "Filho de Teste"
                                   f.txeDataNascDep.Text = "10/05/2015"
                                   f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSalva)
                                   ' Closing the form with Saída is what lets CR_Exibe return, so
                                   ' the row can be checked.
                                   f.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSaida)
                               End Sub
            t.Start()
            f.CR_Exibe()
            Dim rs = cnx.Execute("SELECT depNomeDepend FROM DEPENDENTE WHERE depCodPessoa = 9911")
            Assert.False(rs.EOF)
            Assert.Equal("Filho de Teste", CStr(rs.Fields(0).Value))
            rs.Close()
        Finally
            ' Saída may already have disposed the form, so Dispose is only called when it has not.
            If Not f.IsDisposed Then f.Dispose()
            cnx.Execute("DELETE FROM DEPENDENTE WHERE depCodPessoa = 9911")
        End Try
    End Sub

    <Fact>
    Public Sub ProcessoSeletivoComRequisicaoEntraEmInclusaoECancela()
        Entra()
        ' Gives full rights for the process screen, so the Inclui button can act.
        S_Priv.ProcSelet = "11111"
        Dim f As New f77ProcSelCadastroNewRequis
        Try
            f.Show()
            Application.DoEvents()
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
            Assert.Equal("Inclusão", f.frEdicao.Caption)
            Assert.True(f.txCdProcesso.Enabled)
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBCancela)
            ' After Cancela, the edit frame is back to its idle "<>" caption and disabled.
            Assert.Equal("<>", f.frEdicao.Caption)
            Assert.False(f.frEdicao.Enabled)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CadastroBasicoMostraAInclusaoPelaBarra()
        Entra()
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        Dim f As New f77CadBasico
        Try
            f.Show()
            Application.DoEvents()
            Assert.False(f.frInclusao.Visible)
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crtbInclui)
            Assert.True(f.frInclusao.Visible)
            Clica(f.CRTBAR1, CRToolBar80.crEnumTBBotoes.crTBCancela)
            Assert.False(f.frInclusao.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FaixaDeBeneficioHabilitaGravarAoMarcarHistorico()
        Entra()
        Dim f As New sEdOpcaoFaixa
        Try
            f.Show()
            Application.DoEvents()
            ' Salva sits in the edit frame, which Atribui (inclusion) enables.
            f.cmdAtribui.PerformClick()
            Assert.False(f.cmdSalva.Enabled)
            ' Changing the value raises the check box's change handler, and DoEvents lets it
            ' finish before Salva is checked.
            f.chkGeraHist.Value = 0
            Application.DoEvents()
            Assert.True(f.cmdSalva.Enabled)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
