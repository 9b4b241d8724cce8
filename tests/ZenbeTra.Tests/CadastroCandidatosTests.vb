' Cadastros > Candidatos (issue 15): registering candidates in f77CadBasico, their candidate data
' and their admission, each through the screens as the program opens them.
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001 with branch 1, person type 1).
' Message boxes go to the file named by ZENBETRA_MSG_LOG and get their default answer.
Imports ZenbeTra

Public Class CadastroCandidatosTests

    Private Shared ReadOnly Msgs As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_cadcand_msgs.txt")

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Msgs)
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", "Yes")
    End Sub

    ''' <summary>Signs in and sets up the session as MDIZenbeTra's load does for the recruitment module.</summary>
    Private Shared Function Entra() As ADODB.Connection
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        CR77LibLogin.HSIS.IndCandidato = True
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        S_ZenbeTra.P_colUsrPrivInd = "11111"
        S_ZenbeTra.oCadPes = New CRCadPes80.CRCadastroDePessoal With {.CR_iDBClasse = CR77LibLogin.HSIS.BDClasse, .CR_iDBConectStr = CR77LibLogin.HSIS.BDCnxString}
        Assert.True(S_ZenbeTra.oCadPes.CR_Conecta())
        IO.File.WriteAllText(Msgs, "")
        Return CR77LibLogin.HSIS.BDConexao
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
                           "PESSOA_FIS_FUNC WHERE pffCodPessoa", "PESSOA_CANDIDATO WHERE pcaCodPessoa", "PESSOA_CANDIDATO_HIST_SEL WHERE pcpCodPessoa"}
                cnx.Execute("DELETE FROM " & t & " = " & c)
            Next
        Next
    End Sub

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
            Assert.True(f.cmdDadosCandidato.Enabled)
            Assert.DoesNotContain("Conexão", IO.File.ReadAllText(Msgs))
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_MSG_ANSWER", Nothing)
            f.Dispose()
            Limpa(cnx)
        End Try
    End Sub

End Class
