' The program's own data classes (src/o77RequisVaga, o77QuadroVagas, o76Dependente,
' oCstBnfDoc, o77EstrutChefias, o76EstrutExtCadastro, o77RelDocUsuarioDetalhe, o76TabSalRef ...), on the
' session connection HSIS.BDConexao. Needs db/load.sh run first (company 001). Messages of the classes
' go to the file named by ZENBETRA_MSG_LOG instead of a message box.
Imports ZenbeTra

Public Class OwnClassesTests

    ''' <summary>
    ''' The log path sits under the temp folder, so each run reuses the same file rather than
    ''' creating new ones.
    ''' </summary>
    Private Shared ReadOnly Mensagens As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_ownclasses_msgs.txt")

    ''' <summary>
    ''' Runs once, before the first test of the class touches any data class, so every message those
    ''' classes raise from then on is written to the log file instead of blocking on a message box.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Mensagens)
    End Sub

    ''' <summary>
    ''' Every helper calls this before each statement, so a session that was never opened or has
    ''' been closed is reopened through AbreConexao, and an open one is reused.
    ''' </summary>
    Private Shared Function Sessao() As ADODB.Connection
        If CR77LibLogin.HSIS.BDConexao Is Nothing OrElse CR77LibLogin.HSIS.BDConexao.State <> ADODB.ObjectStateEnum.adStateOpen Then
            CR77LibLogin.HSIS.AbreConexao()
        End If
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>
    ''' Statements run in the order given, each on its own. A failing statement throws and stops the
    ''' rest, but the earlier ones stay applied.
    ''' </summary>
    Private Shared Sub Executa(ByVal ParamArray pSql() As String)
        For Each s In pSql
            Sessao().Execute(s)
        Next
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when the query yields no row, which
    ''' lets the tests use Assert.Null to check that a row is absent.
    ''' </summary>
    Private Shared Function Valor(ByVal pSql As String) As Object
        Dim rs = Sessao().Execute(pSql)
        If rs.EOF Then Return Nothing
        Return rs.Fields(0).Value
    End Function

    <Fact>
    Public Sub RequisicaoAprovadaReservaAVagaEAExclusaoALibera()
        ' The deletes come first so a run that failed halfway leaves nothing behind. The vacancy
        ' starts free (Ocupada 0) and points to the job C901 inserted just before it.
        Executa("DELETE FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND (NroRequisicao = 9901 OR CodProcSeletivo = 'P901')",
                "DELETE FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 901",
                "DELETE FROM CES_CARGO WHERE CodEmpresa = '001' AND CodCargo = 'C901'",
                "INSERT INTO CES_CARGO (CodEmpresa, CodCargo, Denominacao, Habilitado) VALUES ('001', 'C901', 'Analista de Testes', 0)",
                "INSERT INTO CES_QL_VAGA (CodEmpresa, NroVaga, NroFilial, CodEmpCargo, CodCargo, CodEmpLotacao, CodLotacao, Ocupada, Desabilitada, Situacao) VALUES ('001', 901, 1, '001', 'C901', '001', 'L901', 0, 0, 1)")
        Dim oCad As New o77CadRequisVaga
        oCad.BDConexao = Sessao()
        oCad.BDClasse = 2
        Dim oReq As New o77RequisVaga
        oReq.CodEmpresa = "001"
        oReq.NroRequisicao = 9901
        oReq.NroVaga = 901
        oReq.TipoRequisicao = crTipoRequisicao.crAumentoQuadro
        oReq.Situacao = ENUM_REQSIT_APROVADA
        oReq.CodEmpProcSeletivo = "001"
        oReq.CodProcSeletivo = "P901"
        ' Including an approved requisition is expected to reserve its vacancy: Ocupada goes from
        ' 0 to 2.
        oCad.Inclui(oReq)
        Assert.Equal(2, CInt(Valor("SELECT Ocupada FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 901")))
        ' Loads the requisitions linked to selection process P901 of company 001. Items are
        ' numbered from 1, and exactly the one just included is expected.
        oCad.CarregaRequiVinc("001", "P901")
        Assert.Equal(1, CInt(oCad.Contador))
        Assert.Equal(901, CInt(oCad.Item(1).NroVaga))
        Assert.Equal(crTipoRequisicao.crAumentoQuadro, CType(oCad.Item(1).TipoRequisicao, crTipoRequisicao))

        Dim oVaga As New o77QuadroVagas
        oVaga.BDConexao = Sessao()
        oVaga.CodEmpresa = "001"
        oVaga.NroVaga = 901
        ' With TotalSet False, MontaSet reads the single vacancy given by company and number.
        ' Retorno 0 means it was found, and the job name comes from CES_CARGO.
        oVaga.TotalSet = False
        oVaga.MontaSet()
        Assert.Equal(0, CInt(oVaga.Retorno))
        Assert.Equal("Analista de Testes", oVaga.DenomCargo)

        ' Excluding the requisition is expected to free the vacancy again (Ocupada back to 0) and
        ' to remove its row.
        oCad.Exclui(oReq)
        Assert.Equal(0, CInt(Valor("SELECT Ocupada FROM CES_QL_VAGA WHERE CodEmpresa = '001' AND NroVaga = 901")))
        Assert.Null(Valor("SELECT NroRequisicao FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = '001' AND NroRequisicao = 9901"))
    End Sub

    ''' <summary>
    ''' Builds a dependant of person 99801. Number 0 is used for operations over the whole person:
    ''' next number, reading every dependant, and removing all of them.
    ''' </summary>
    Private Shared Function Dependente(ByVal pNro As Short) As o76Dependente
        Dim o As New o76Dependente
        o.BD = Sessao()
        o.TipoBanco = 2
        o.CodPessoa = 99801
        o.NroDepend = pNro
        Return o
    End Function

    <Fact>
    Public Sub DependenteNumeraIncluiSemRepetirEListaComONomeDoTipo()
        Executa("DELETE FROM DEPENDENTE WHERE depCodPessoa = 99801",
                "DELETE FROM TIPO_DEPEND WHERE tdpTipoDepend = 'T9'",
                "INSERT INTO TIPO_DEPEND (tdpTipoDepend, tdpDescTpDepend) VALUES ('T9', 'Enteado(a)')")
        ' With no dependant stored, the next number is 1.
        Assert.Equal(1, CInt(Dependente(0).ProximoRegistro()))

        Dim o = Dependente(1)
        o.NomeDepend = "Ana"
        o.TipoDepend = "T9"
        o.DataNascDep = "05/03/2015"
        o.Salva(1)
        Assert.Equal(0, CInt(o.Retorno))
        ' Saving the same number a second time is expected to give Retorno 15, not 0.
        o.Salva(1)
        Assert.Equal(15, CInt(o.Retorno))
        Dim outro = Dependente(2)
        ' A dependant with no name, type or birth date is expected to give Retorno 45. The next
        ' number staying at 2 shows that it was not written.
        outro.Salva(2)
        Assert.Equal(45, CInt(outro.Retorno))
        Assert.Equal(2, CInt(Dependente(0).ProximoRegistro()))

        Dim lido = Dependente(0)
        lido.TotalSet = True
        ' TotalSet True makes MontaSet read the person's dependants from the first one. The birth
        ' date comes back as the same dd/MM/yyyy text it was saved with, and TipoDepExt carries
        ' the description held in TIPO_DEPEND.
        lido.MontaSet()
        Assert.Equal(0, CInt(lido.Retorno))
        Assert.Equal("Ana", lido.NomeDepend)
        Assert.Equal("05/03/2015", lido.DataNascDep)
        Assert.Equal("Enteado(a)", lido.TipoDepExt)

        ' removing dependant 1 keeps dependant 2; number 0 removes every dependant of the person
        outro.NomeDepend = "Bia"
        ' Now that it has a name, dependant 2 is stored. Exclui on the object that read dependant
        ' 1 is then expected to remove only that one, so the next read finds Bia.
        outro.Salva(1)
        lido.Exclui()
        lido.MontaSet()
        Assert.Equal("Bia", lido.NomeDepend)
        Dim todos = Dependente(0)
        ' A fresh object with number 0 removes every dependant. Reading again then gives Retorno
        ' 1, meaning no row.
        todos.Exclui()
        todos.TotalSet = True
        todos.MontaSet()
        Assert.Equal(1, CInt(todos.Retorno))
    End Sub

    ''' <summary>
    ''' Builds the document object for person and dependant under benefit 001, the benefit of the
    ''' contract inserted by the test.
    ''' </summary>
    Private Shared Function Carteira(ByVal pCodPessoa As Integer, ByVal pNroDep As Short) As oCstBnfDoc
        Dim o As New oCstBnfDoc
        o.BD = Sessao()
        o.TipoBanco = 2
        o.CodPessoa = pCodPessoa
        o.NroDependente = pNroDep
        o.CodBeneficio = "001"
        Return o
    End Function

    <Fact>
    Public Sub CarteiraDaFamiliaMantemASequenciaENovaFamiliaTomaAProxima()
        ' Persons 99811 and 99812 get contract type T9, which has contract 4321 for benefit 001.
        ' Person 99813 gets XX, which has no contract.
        Executa("DELETE FROM CST_BNF_DOCUMENTO WHERE bdoCodPessoa IN (99811, 99812, 99813)",
                "DELETE FROM CST_BNF_CONTRATOS WHERE CNTCODEMPRESA = '001' AND CNTTIPOCONTRATO = 'T9'",
                "DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa IN (99811, 99812, 99813)",
                "DELETE FROM PESSOA_FUNC WHERE pfuCodPessoa IN (99811, 99812, 99813)",
                "INSERT INTO CST_BNF_CONTRATOS (CNTCODEMPRESA, CNTTIPOCONTRATO, cntCodBeneficio, cntNroContrato, cntCodUnidade) VALUES ('001', 'T9', '001', '4321', '12')")
        For Each p In {99811, 99812, 99813}
            Executa("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNroFilial) VALUES ('001', 0, '', 0, " & p & ", " & p & ", 1)",
                    "INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuTipoContrato) VALUES (" & p & ", '" & If(p = 99813, "XX", "T9") & "')")
        Next
        ' The holder 99811 already has a card ending in sequence 000041 and suffix 00.
        Executa("INSERT INTO CST_BNF_DOCUMENTO (bdoCodPessoa, bdoNroDependente, bdoCodBeneficio, bdoIdentificacao, bdoSeqIdentificacao, bdoNroContrato) VALUES (99811, 0, '001', '012432100004100', '000041', '4321')")

        ' a dependant of the family keeps the holder's sequence; another family takes the next one
        Assert.Equal("012432100004102", Carteira(99811, 2).fGeraCodigo("001"))
        Dim nova = Carteira(99812, 0)
        nova.Identificacao = nova.fGeraCodigo("001")
        Assert.Equal("012432100004200", nova.Identificacao)
        ' The check returns 0 for a code not yet stored and -1 for the holder's existing code.
        Assert.Equal(0, CInt(nova.fCriticaIdentificacao()))
        ' a person without a contract for the benefit gets no code, and a code already in use is refused
        Assert.Equal("", Carteira(99813, 0).fGeraCodigo("001"))
        nova.Identificacao = "012432100004100"
        Assert.Equal(-1, CInt(nova.fCriticaIdentificacao()))
        ' The contract number is found through the person's contract type T9.
        Assert.Equal("4321", Carteira(99811, 0).fBuscaNroContrato())
    End Sub

    <Fact>
    Public Sub EstruturaDeChefiasSegueOUltimoSupervisorAteOTopo()
        ' Person 99821 had supervisor 99823 in 2020 and 99822 in 2024, while 99822 reports to
        ' 99823, so the history forms a chain 99821 → 99822 → 99823.
        Executa("DELETE FROM HIST_CHEFIAS WHERE CodPessoa IN (99821, 99822, 99823)",
                "DELETE FROM ESTRUT_CHEFIAS WHERE CodPessoa IN (99821, 99822, 99823)",
                "INSERT INTO HIST_CHEFIAS (CodPessoa, CodPessoaSuperv, DataAlteracao) VALUES (99821, 99823, '2020-01-01')",
                "INSERT INTO HIST_CHEFIAS (CodPessoa, CodPessoaSuperv, DataAlteracao) VALUES (99821, 99822, '2024-01-01')",
                "INSERT INTO HIST_CHEFIAS (CodPessoa, CodPessoaSuperv, DataAlteracao) VALUES (99822, 99823, '2024-01-01')")
        Dim o As New o77EstrutChefias
        o.BDConexao = Sessao()
        ' BuscaSupervisor takes the latest supervisor (99822). VerifSupervisorGeral follows the
        ' chain to its top (99823). A person with no history gives 0.
        Assert.Equal(99822, o.BuscaSupervisor(99821))
        Assert.Equal(99823, o.VerifSupervisorGeral(99821))
        Assert.Equal(0, o.BuscaSupervisor(99823))

        o.CodPessoa = 99822
        ' Removes any structure row left for 99822 before Salva writes it. With NivelChefia 2 the
        ' row is expected to come out with Gestor 1, and SetaGestor can then clear that flag.
        o.ExcluiPessoa()
        o.NivelChefia = 2
        o.Salva()
        Assert.Equal(1, CInt(Valor("SELECT Gestor FROM ESTRUT_CHEFIAS WHERE CodPessoa = 99822")))
        o.SetaGestor(99822, 0)
        Assert.Equal(0, CInt(Valor("SELECT Gestor FROM ESTRUT_CHEFIAS WHERE CodPessoa = 99822")))
    End Sub

    <Fact>
    Public Sub CampoDeExtensaoGuardaSoAColunaDoSeuTipo()
        ' Field 981 has type 3 and is tied to person type T8. Field 982 has type 2 with 2 decimals
        ' and is tied to no person type.
        Executa("DELETE FROM CAMPO_USUARIO WHERE cusCodPessoa = 99831",
                "DELETE FROM CAMPO_USUARIO_TIPOPESSOA WHERE cmpUsuNroSeql IN (981, 982)",
                "DELETE FROM ESTRUT_CAMPO_USUARIO WHERE ecuUsuNroSeql IN (981, 982)",
                "INSERT INTO ESTRUT_CAMPO_USUARIO (ecuUsuNroSeql, ecuUsuNomeCampo, ecuUsuTamanhoCampo, ecuUsuTipoCampo, ecuUsuDecimais) VALUES (981, 'Admissao anterior', 10, 3, 0)",
                "INSERT INTO ESTRUT_CAMPO_USUARIO (ecuUsuNroSeql, ecuUsuNomeCampo, ecuUsuTamanhoCampo, ecuUsuTipoCampo, ecuUsuDecimais) VALUES (982, 'Bonus', 10, 2, 2)",
                "INSERT INTO CAMPO_USUARIO_TIPOPESSOA (cmpUsuNroSeql, cmpUsuTipoPessoa) VALUES (981, 'T8')")
        Dim o As New o76EstrutExtCadastro
        o.BD = Sessao()
        o.TipoBanco = 2
        o.TotalSet = True
        ' Only fields tied to T8 are listed: one row (981), then Retorno 1 at the end.
        o.BuscaEstrTpPessoa("T8", False)
        Assert.Equal(0, CInt(o.Retorno))
        Assert.Equal(981, CInt(o.UsuNroSeql))
        o.LeProximo()
        Assert.Equal(1, CInt(o.Retorno))

        ' String, date and integer are all filled in, yet the row for field 981 is expected to
        ' hold only the date, the column of its type. Loading 982's structure before the second
        ' save makes that row hold only the double.
        o.VcuString = "nao vai"
        o.VcuData = "31/01/2020"
        o.VcuValorInt = 7
        o.SalvaValorCmpUsr(99831, 981)
        o.BuscaEstrut(982)
        o.VcuValorDbl = 12.5
        o.SalvaValorCmpUsr(99831, 982)
        Assert.Equal(0, CInt(o.Retorno))
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM CAMPO_USUARIO WHERE cusCodPessoa = 99831 AND cusUsuNroSeql = 981 AND cusData IS NOT NULL AND cusString IS NULL AND cusValorInt IS NULL AND cusValorDbl IS NULL")))
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM CAMPO_USUARIO WHERE cusCodPessoa = 99831 AND cusUsuNroSeql = 982 AND cusValorDbl IS NOT NULL AND cusString IS NULL AND cusValorInt IS NULL AND cusData IS NULL")))

        ' Reading fills the property of the field's column and returns True. After ExcluiCmpUsr it
        ' returns False.
        Assert.True(o.BuscaValorCmpUsr(99831, 981))
        Assert.Equal("31/01/2020", o.VcuData)
        Assert.True(o.BuscaValorCmpUsr(99831, 982))
        Assert.Equal(12.5, o.VcuValorDbl)
        o.ExcluiCmpUsr(99831, 982)
        Assert.False(o.BuscaValorCmpUsr(99831, 982))
    End Sub

    <Fact>
    Public Sub DocumentosDoUsuarioSeguemDonoModuloNivelEPerfil()
        ' The four documents differ in module, access level, owner and profile, and every query
        ' here uses module 4 and level 3.
        Executa("DELETE FROM RELDOC_DETAL WHERE rldCodIdent = 'T98'",
                "INSERT INTO RELDOC_DETAL (rldCodIdent, rldCodDetal, rldDenominacao, rldNroModulo, rldNivelAcesso, rldIdDono, rldCodPerfil) VALUES ('T98', '1', 'De todos', 0, NULL, '', '')",
                "INSERT INTO RELDOC_DETAL (rldCodIdent, rldCodDetal, rldDenominacao, rldNroModulo, rldNivelAcesso, rldIdDono, rldCodPerfil) VALUES ('T98', '2', 'Do dono', 9, 0, 'MARIA', '')",
                "INSERT INTO RELDOC_DETAL (rldCodIdent, rldCodDetal, rldDenominacao, rldNroModulo, rldNivelAcesso, rldIdDono, rldCodPerfil) VALUES ('T98', '3', 'Perfil RH', 4, 5, '', 'RH')",
                "INSERT INTO RELDOC_DETAL (rldCodIdent, rldCodDetal, rldDenominacao, rldNroModulo, rldNivelAcesso, rldIdDono, rldCodPerfil) VALUES ('T98', '4', 'Nivel alto', 4, 1, '', '')")
        ' Concatenates the CodDetal of every row returned, in the order returned. Profiles are
        ' passed as a quoted, comma-separated list.
        Dim vistos = Function(pTpAcesso As Short, pDono As String, pPerfis As String) As String
                         Dim o As New o77RelDocUsuarioDetalhe
                         o.BD = Sessao()
                         o.CodIdent = "T98"
                         o.TpAcesso = pTpAcesso
                         o.NroModulo = 4
                         o.NivelAcesso = 3
                         o.IdDono = pDono
                         o.MontaSet(pPerfis)
                         Dim s = ""
                         Do While o.Retorno = 0
                             s &= o.CodDetal
                             o.LeProximo()
                         Loop
                         Return s
                     End Function
        ' Access type 0 lists all four. With type 1, JOSE/FIN sees only document 1, and MARIA with
        ' FIN and RH also sees 2 (her own) and 3 (profile RH). Document 4 is never listed with
        ' type 1.
        Assert.Equal("1234", vistos(0, "", ""))
        Assert.Equal("1", vistos(1, "JOSE", "'FIN'"))
        Assert.Equal("123", vistos(1, "MARIA", "'FIN','RH'"))
        Dim oConta As New o77RelDocUsuarioDetalhe
        oConta.BD = Sessao()
        ' NroRegistros counts every row of the identifier, whatever the access filters.
        Assert.Equal(4, CInt(oConta.NroRegistros("T98")))
    End Sub

    <Fact>
    Public Sub FaixasDaTabelaDeReferenciaVemNaOrdemDoNivel()
        Executa("DELETE FROM RGL_TABELA_SALARIAL_NIVEL WHERE CodGrupo = 'G98'",
                "DELETE FROM RGL_TABELA_SALARIAL WHERE CodGrupo = 'G98'",
                "INSERT INTO RGL_TABELA_SALARIAL (CodGrupo, CodTabela, DataVigencia, Denominacao) VALUES ('G98', 'R1', '2024-01-01', 'Referencia')")
        ' Level n is worth 1000 + n*100, so level 1 is 1100 and level 10 is 2000. Levels are
        ' stored as text '1' to '10'.
        For n = 1 To 10
            Executa("INSERT INTO RGL_TABELA_SALARIAL_NIVEL (CodGrupo, CodTabela, CodClasse, Nivel, Valor) VALUES ('G98', 'R1', 'A', '" & n & "', " & (1000 + n * 100) & ")")
        Next
        Dim o As New o76TabSalRef
        o.BD = Sessao()
        o.TipoBanco = 2
        o.CodGrupo = "G98"
        o.CodTabela = "R1"
        o.MontaSet(crEnumTBRModoMontaSet.e0tbrSemDatas)
        Assert.Equal(0, CInt(o.Retorno))
        Dim vFaixa() As Double = Nothing
        ' The bands fill the array from index 1, so UBound equals the count returned. vFaixa(10)
        ' being 2000 means level '10' comes last, not after '1' as a plain text order would place
        ' it. An unknown class returns 0.
        Assert.Equal(10, CInt(o.CarregaNiveis(vFaixa, "A")))
        Assert.Equal(10, UBound(vFaixa))
        Assert.Equal(1100.0, vFaixa(1))
        Assert.Equal(2000.0, vFaixa(10))
        Assert.Equal(0, CInt(o.CarregaNiveis(vFaixa, "Z")))
    End Sub

    <Fact>
    Public Sub ModeloDeEmailSoVemQuandoHabilitado()
        ' Only a disabled model of type 97 exists at first, so CarregaHabilitado returns Nothing.
        ' Once an enabled one is added, that one is returned, and its two text parts join into one
        ' text.
        Executa("DELETE FROM CADASTRO_EMAIL WHERE CodTipoEmail IN ('T981', 'T982')",
                "INSERT INTO CADASTRO_EMAIL (CodTipoEmail, TipoEmail, Habilitado, Automatico, TextoEmail1, TextoEmail2) VALUES ('T981', 97, 0, 0, 'x', '')")
        Dim oCad As New o77CadCadastroEmail(Sessao())
        Assert.Null(oCad.CarregaHabilitado(97))
        Executa("INSERT INTO CADASTRO_EMAIL (CodTipoEmail, TipoEmail, Habilitado, Automatico, TextoEmail1, TextoEmail2) VALUES ('T982', 97, 1, 1, 'Prezado', ' candidato')")
        Dim oEml = oCad.CarregaHabilitado(97)
        Assert.Equal("T982", oEml.CodTipoEmail)
        Assert.Equal(CShort(1), oEml.Automatico)
        Assert.Equal("Prezado candidato", oEml.TextoEmail1 & oEml.TextoEmail2)
    End Sub

    <Fact>
    Public Sub SelecaoDeRescisaoFiltraMesFilialEPessoa()
        ' Person 99842 belongs to branch 2. Person 99843 is in month 202511, so the filter on
        ' 202612 always leaves it out.
        Executa("DELETE FROM SELECAO_RESCISAO WHERE rscCodPessoa IN (99841, 99842, 99843)",
                "DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa IN (99841, 99842, 99843)")
        For Each p In {99841, 99842, 99843}
            Executa("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNroFilial, mteNomeExtenso) VALUES ('001', 0, '', 0, " & p & ", " & p & ", " & If(p = 99842, 2, 1) & ", 'P" & p & "')",
                    "INSERT INTO SELECAO_RESCISAO (rscCodPessoa, rscCompetRescisao, rscIdSelecao) VALUES (" & p & ", " & If(p = 99843, 202511, 202612) & ", 'S1')")
        Next
        Dim lista = Function(pFilial As Short, pPessoa As Integer) As String
                        Dim o As New oSelecRescisao
                        o.BD = Sessao()
                        o.CompetRescisao = "202612"
                        o.IdSelecao = "S1"
                        o.NroFilial = pFilial
                        o.CodPessoa = pPessoa
                        o.TotalSet = True
                        o.MontaSet("001")
                        Dim s = ""
                        Do While o.Retorno = 0
                            s &= o.NomeExtenso & ";"
                            o.LeProximo()
                        Loop
                        Return s
                    End Function
        ' Branch 0 and person 0 apply no filter, which lists 99841 and 99842. Branch 1 keeps only
        ' 99841, and person 99842 keeps only that person.
        Assert.Equal("P99841;P99842;", lista(0, 0))
        Assert.Equal("P99841;", lista(1, 0))
        Assert.Equal("P99842;", lista(0, 99842))
    End Sub

End Class
