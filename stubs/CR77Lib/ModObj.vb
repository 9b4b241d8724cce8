' Stand-in for the data look-ups of the suite's CR77Lib (oModObj, class o77CRLib): names and
' codes read from the module's tables (the program's own tables, with the columns its SQL names:
' MATRICULA_EXTERNA, PESSOA_*, LOTACAO, CES_CARGO, RGL_HORARIO, FILIAL, BANCO_AGENCIA, the
' characteristic tables cadCodDetAssunto/cadDenominacao, CES_QL_VAGA ...), branch and person-type
' lists filled into the program's combo boxes, and the session values the module keeps here.
' A look-up that fails on the database writes the error to the log and answers "not found".
Imports CR77LibLogin
Imports System.Globalization

Namespace Global.CR77Lib

    Public Class o77CRLib
        Public Shared Property CR_CodEmpresa As String = ""
        Public Shared Property CR_CustomID As String = ""
        Public Shared Property CR_Inclusao As Integer
        Public Shared Property CR_NroWSAtual As Integer
        ''' <summary>Access restriction of the company: 0 none, 1 branch, 2 branch by profile, 3 branch and
        ''' location by profile (set from oSegMgr.CR_TipoRestricao when a company is chosen).</summary>
        Public Shared Property CR_TipoRestricao As Integer
        ''' <summary>Registration number and name of the person read by the last CR_fGetNomePessoa.</summary>
        Public Shared Property CR_retMatricula As String = ""
        Public Shared Property CR_retNomePessoa As String = ""

        ' ---- helpers ----
        Friend Shared Function V(ByVal pSql As String, ParamArray p() As Object) As Object
            Try
                Return BDAux.BDValor(pSql, p)
            Catch ex As Exception
                cErr.CR_Log("oModObj", ex.Message & " | " & pSql)
                Return Nothing
            End Try
        End Function

        Friend Shared Function T(ByVal pSql As String, ParamArray p() As Object) As String
            Dim o As Object = V(pSql, p)
            Return If(o Is Nothing, "", CStr(o).Trim())
        End Function

        Friend Shared Function N(ByVal pSql As String, ParamArray p() As Object) As Double
            Dim o As Object = V(pSql, p)
            Return If(o Is Nothing, 0, Val(CStr(o)))
        End Function

        Friend Shared Function Linha(ByVal pSql As String, ParamArray p() As Object) As Object()
            Try
                Dim rs As ADODB.Recordset = BDAux.BDConsulta(pSql, p)
                Try
                    If rs.EOF Then Return Nothing
                    Dim r(rs.Fields.Count - 1) As Object
                    For i As Integer = 0 To rs.Fields.Count - 1
                        r(i) = rs.Fields(i).Value
                        If IsDBNull(r(i)) Then r(i) = Nothing
                    Next
                    Return r
                Finally
                    rs.Close()
                End Try
            Catch ex As Exception
                cErr.CR_Log("oModObj", ex.Message & " | " & pSql)
                Return Nothing
            End Try
        End Function

        Friend Shared Function Linhas(ByVal pSql As String, ParamArray p() As Object) As List(Of Object())
            Dim l As New List(Of Object())
            Try
                Dim rs As ADODB.Recordset = BDAux.BDConsulta(pSql, p)
                While Not rs.EOF
                    Dim r(rs.Fields.Count - 1) As Object
                    For i As Integer = 0 To rs.Fields.Count - 1
                        r(i) = If(IsDBNull(rs.Fields(i).Value), Nothing, rs.Fields(i).Value)
                    Next
                    l.Add(r)
                    rs.MoveNext()
                End While
                rs.Close()
            Catch ex As Exception
                cErr.CR_Log("oModObj", ex.Message & " | " & pSql)
            End Try
            Return l
        End Function

        Friend Shared Function S(ByVal o As Object) As String
            Return If(o Is Nothing OrElse IsDBNull(o), "", CStr(o).Trim())
        End Function

        ''' <summary>A table or column name given by the program (letters, digits, underscore only).</summary>
        Friend Shared Function Nome(ByVal p As String) As String
            Dim t As String = Trim(p)
            If t = "" OrElse Not t.All(Function(c) Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "*"c) Then Throw New ArgumentException("Nome inválido: " & p)
            Return t
        End Function

        Friend Shared Function ParIns(ByVal pNome As String) As String
            Return T("SELECT parInsConteudoParam FROM PARAMETRO_INSTALACAO WHERE parInsNomeParametro = ?", pNome)
        End Function

        Friend Shared Function Dt(ByVal o As Object) As String
            Dim d As Date
            If Not cLib.LeData(o, d) Then Return ""
            Return d.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
        End Function

        Friend Shared Function Emp(ByVal p As Object) As String
            Dim s As String = Trim("" & CStr(If(p, "")))
            Return If(s = "", HSIS.CodEmpresa, s)
        End Function

        ' ---- installation switches ----
        Public Shared Function CR_f76CodCargoNumerico() As Boolean
            Return ParIns("CodCargoNumerico") = "1"
        End Function

        Public Shared Function CR_f76CodHorarioNumerico() As Boolean
            Return ParIns("CodHorarioNumerico") = "1"
        End Function

        Public Shared Function CR_f76CodProcSeletivoNumerico() As Boolean
            Return ParIns("CodProcSeletivoNumerico") = "1"
        End Function

        Public Shared Function CR_f76LotacaoNroQuebras() As Integer
            Return CInt(Val(ParIns("LotacaoNroQuebras")))
        End Function

        ''' <summary>Characters of level pNivel of the location code (from "LotacaoPosicoesN").</summary>
        Public Shared Function CR_f76LotacaoNroPosicoes(ByVal pNivel As Integer) As Integer
            Return CInt(Val(ParIns("LotacaoPosicoes" & pNivel)))
        End Function

        Public Shared Function CR_fGetParamGlobal(ByVal pNroParam As Integer) As String
            Dim s As String = ""
            CR77LibGlobais.oFAD.CR_fGetParamGEF(0, "", 0, pNroParam, s)
            Return s
        End Function

        ' ---- characteristic tables and generic look-ups ----
        Public Shared Function CR_fGetDescrCarac(ByVal pTabela As String, ByVal pCodigo As Object) As String
            Return T("SELECT cadDenominacao FROM " & Nome(pTabela) & " WHERE cadCodDetAssunto = ?", S(pCodigo))
        End Function

        ''' <summary>First code and description of a characteristic table (its default); pFiltro adds a condition.</summary>
        Public Shared Sub CR_fGetDescrCaracPadrao(ByVal pTabela As String, ByVal pFiltro As String, ByRef pCodigo As Object, ByRef pDescricao As Object)
            Dim r = Linha("SELECT cadCodDetAssunto, cadDenominacao FROM " & Nome(pTabela) & If(Trim(pFiltro) <> "", " WHERE " & pFiltro, "") & " ORDER BY cadCodDetAssunto")
            If r Is Nothing Then Exit Sub
            pCodigo = S(r(0)) : pDescricao = S(r(1))
        End Sub

        ''' <summary>Reads pCampo of pTabela for the condition pWhere into pDestino (the label or field
        ''' text, or a variable). True when a row was found.</summary>
        Public Shared Function CR_f77GetGenerica(ByVal pTabela As String, ByVal pCampo As String, ByVal pCampo2 As String, ByVal pSeparador As String,
                                                 ByVal pWhere As String, ByVal pMostraMsg As Boolean, ByVal pCampoRet As String, ByRef pDestino As Object) As Boolean
            Dim sql As String = "SELECT " & Nome(pCampo) & " FROM " & Nome(pTabela) & If(Trim(pWhere) <> "", " WHERE " & pWhere, "")
            Dim r = Linha(sql)
            If r Is Nothing Then
                If pMostraMsg Then cErr.CR_Mostra("Registro não encontrado em " & pTabela & ".", 16, "Consulta")
                Return False
            End If
            pDestino = S(r(0))
            Return True
        End Function

        ''' <summary>Fills a combo or list with pCampo (and pCampoCod kept after column 200) of pTabela.</summary>
        Public Shared Function CR_f77pCarregaCboGenerica(ByVal pTabela As String, ByVal pCampo As String, ByVal pCampo2 As String, ByVal pCampoCod As String,
                                                         ByVal pWhere As String, ByVal pLimpa As Boolean, ByVal pOrdem As String, ByVal pLista As Object) As Boolean
            Dim sql As String = "SELECT " & Nome(pCampo) & If(Trim(pCampoCod) <> "", ", " & Nome(pCampoCod), "") & " FROM " & Nome(pTabela) &
                If(Trim(pWhere) <> "", " WHERE " & pWhere, "") & If(Trim(pOrdem) <> "", " ORDER BY " & Nome(pOrdem), "")
            If pLimpa Then pLista.Clear()
            For Each r In Linhas(sql)
                Dim txt As String = S(r(0))
                If r.Length > 1 Then txt = txt.PadRight(200) & S(r(1))
                pLista.AddItem(txt)
            Next
            Return True
        End Function

        ''' <summary>True when pColuna exists in pTabela ("*": when the table exists).</summary>
        Public Shared Function CR_f77ExisteColunaTabela(ByVal pTabela As String, ByVal pColuna As String) As Boolean
            Try
                If Trim(pColuna) = "*" Then
                    Return N("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = ?", pTabela) > 0
                End If
                Return N("SELECT COUNT(*) FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = ? AND COLUMN_NAME = ?", pTabela, pColuna) > 0
            Catch
                Return False
            End Try
        End Function

        ''' <summary>Edit mask of kind pTipo (3 = bank account) for pCodigo, or the "global" one.
        ''' 0 when found (pMascara and pFormato set), 1 when none.</summary>
        Public Shared Function CR_fGetMascEdicao(ByVal pTipo As Integer, ByVal pCodigo As String, ByRef pMascara As Object, ByRef pFormato As Object) As Integer
            Dim r = Linha("SELECT Mascara, Formato FROM SIS_MASCARA_EDICAO WHERE Tipo = ? AND Codigo IN (?, 'global') ORDER BY CASE WHEN Codigo = 'global' THEN 1 ELSE 0 END", pTipo, Trim(pCodigo))
            If r Is Nothing Then Return 1
            pMascara = S(r(0)) : pFormato = S(r(1))
            Return 0
        End Function

        Public Shared Function GetTextBoxValue(ByVal pCampo As Object) As String
            Return CRLib80.CRBiblioteca.GetTextBoxValue(pCampo)
        End Function

        ''' <summary>Weekday of a date in Portuguese ("" when not a date); pModo 1 gives the short form.</summary>
        Public Shared Function CR_f76GetDiaSemana(ByVal pCodEmpresa As String, ByVal pData As Object, ByVal pModo As Integer) As String
            Dim d As Date
            If Not cLib.LeData(pData, d) Then Return ""
            Dim nomes As String() = {"Domingo", "Segunda-feira", "Terça-feira", "Quarta-feira", "Quinta-feira", "Sexta-feira", "Sábado"}
            Dim s As String = nomes(CInt(d.DayOfWeek))
            If pModo = 1 Then s = s.Substring(0, 3)
            Return s
        End Function

        ' ---- company, branch, person type ----
        Public Shared Function CR_fBuscaEmpNome(ByVal pCodEmpresa As String) As String
            Return T("SELECT empRazaoSocial FROM EMPRESA WHERE empCodEmpresa = ?", Trim(pCodEmpresa))
        End Function

        Public Shared Function CR_fGetNomeFilial(ByVal pNroFilial As Object) As String
            Return T("SELECT filNomeFilial FROM FILIAL WHERE filCodEmpresa = ? AND filNroFilial = ?", HSIS.CodEmpresa, CInt(Val(S(pNroFilial))))
        End Function

        ''' <summary>Fills pCombo with the chosen company's enabled branches (number right-aligned in 4,
        ''' " - " and the name); with pModo 3 the list starts with "Todas".</summary>
        Public Shared Sub CR_sCarregaFiliais(ByVal pCombo As Object, ByVal pModo As Integer)
            pCombo.Clear()
            If pModo = 3 Then pCombo.AddItem("Todas")
            For Each r In Linhas("SELECT filNroFilial, filNomeFilial FROM FILIAL WHERE filCodEmpresa = ? AND (filHabilitado = 0 OR filHabilitado IS NULL) ORDER BY filNroFilial", HSIS.CodEmpresa)
                pCombo.AddItem(cLib.CR_fAjustaDireita(r(0), 4, "0") & " - " & S(r(1)))
                pCombo.ItemData(pCombo.NewIndex) = CInt(r(0))
            Next
            ' The callers read ItemData at ListIndex straight away: the first entry is chosen.
            If pCombo.ListCount > 0 Then pCombo.ListIndex = 0
        End Sub

        ''' <summary>As CR_sCarregaFiliais, restricted to the branches of the user's profiles when the
        ''' company restricts access by branch.</summary>
        Public Shared Sub CR_sCarregaFiliaisVincEsp(ByVal pCombo As Object, ByVal pModo As Integer)
            If HSIS.UsrNivel = 0 OrElse CR_TipoRestricao < 2 Then
                CR_sCarregaFiliais(pCombo, pModo)
                Exit Sub
            End If
            pCombo.Clear()
            If pModo = 3 Then pCombo.AddItem("Todas")
            For Each r In Linhas("SELECT DISTINCT F.filNroFilial, F.filNomeFilial FROM FILIAL F, SIS_PERFIL_FILIAL PF WHERE F.filCodEmpresa = PF.CodEmpresa" &
                                 " AND F.filNroFilial = PF.NroFilial AND F.filCodEmpresa = ? AND (F.filHabilitado = 0 OR F.filHabilitado IS NULL)" &
                                 " AND PF.CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?) ORDER BY F.filNroFilial", HSIS.CodEmpresa, UCase(HSIS.UsrNome))
                pCombo.AddItem(cLib.CR_fAjustaDireita(r(0), 4, "0") & " - " & S(r(1)))
                pCombo.ItemData(pCombo.NewIndex) = CInt(r(0))
            Next
            If pCombo.ListCount > 0 Then pCombo.ListIndex = 0
        End Sub

        ''' <summary>Fills pCombo with the person types ("code - name").</summary>
        Public Shared Sub CR_sCarregaTpPess(ByVal pCombo As Object, ByVal pModo As Integer)
            pCombo.Clear()
            For Each r In Linhas("SELECT tppCodTipoPessoa, tppDenominacao FROM TIPO_PESSOA ORDER BY tppCodTipoPessoa")
                pCombo.AddItem(S(r(0)) & " - " & S(r(1)))
            Next
        End Sub

        Public Shared Sub CR_sCarregaTpPessLstBox(ByVal pLista As Object, ByVal pModo As Integer)
            CR_sCarregaTpPess(pLista, pModo)
        End Sub

        Public Shared Function CR_fGetNomeTipoPessoa(ByVal pTipo As String) As String
            Return T("SELECT tppDenominacao FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipo))
        End Function

        Public Shared Function CR_f77GetAgrupMatr(ByVal pTipo As String) As String
            Return T("SELECT tppCodAgrupMatr FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipo))
        End Function

        Public Shared Function CR_fGetAgrupEspMatr(ByVal pTipo As String) As String
            Return T("SELECT tppCodEspAgrupMatr FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipo))
        End Function

        ''' <summary>Registration kind of a person type: 1 normal, 2 reduced.</summary>
        Public Shared Function CR_fGetCadNorRed(ByVal pTipo As String) As Integer
            Return CInt(N("SELECT tppCadNorRed FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipo)))
        End Function

        ''' <summary>Bond kind of a person type (1 employee, 2 other, ...).</summary>
        Public Shared Function CR_f77GetTipoVinculo(ByVal pTipo As String) As Integer
            Return CInt(N("SELECT tppTipoVinculo FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipo)))
        End Function

        Public Shared Function CR_fGetTipoContrESocial(ByVal pTipo As String) As String
            Return T("SELECT tppTipoContrESocial FROM TIPO_PESSOA WHERE tppCodTipoPessoa = ?", Trim(pTipo))
        End Function

        ' ---- people ----
        ''' <summary>Name of person pCodPessoa; also sets CR_retMatricula and CR_retNomePessoa.</summary>
        Public Shared Function CR_fGetNomePessoa(ByVal pCodPessoa As Object) As String
            Dim r = Linha("SELECT mteNroMatrExterno, mteNomeExtenso FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ? ORDER BY mteCandidato", CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then
                CR_retMatricula = "" : CR_retNomePessoa = T("SELECT pesNomeExtenso FROM PESSOA_PESS WHERE pesCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            Else
                CR_retMatricula = S(r(0)) : CR_retNomePessoa = S(r(1))
            End If
            Return CR_retNomePessoa
        End Function

        Public Shared Function CR_fGetMatrExterna(ByVal pCodPessoa As Object) As Integer
            Return CInt(N("SELECT mteNroMatrExterno FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", CInt(Val(S(pCodPessoa)))))
        End Function

        Public Shared Function CR_f77GetmteCandidato(ByVal pCodPessoa As Object) As Integer
            Return CInt(N("SELECT mteCandidato FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", CInt(Val(S(pCodPessoa)))))
        End Function

        Public Shared Function CR_fGetUltSitPessoa(ByVal pCodPessoa As Object) As String
            Return T("SELECT mteUltSituacao FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetEmpresaPessoa(ByVal pCodPessoa As Object) As String
            Return T("SELECT mteCodEmpresa FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetFilialPessoa(ByVal pCodPessoa As Object) As String
            Return T("SELECT mteNroFilial FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetTipoPessoa(ByVal pCodPessoa As Object) As String
            Return T("SELECT pesTipoPessoa FROM PESSOA_PESS WHERE pesCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetCodLotPessoa(ByVal pCodPessoa As Object) As String
            Return T("SELECT pfuCodLotacao FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetObsPFU(ByVal pCodPessoa As Object) As String
            Return T("SELECT pfuObservacao FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetObsCandidato(ByVal pCodPessoa As Object) As String
            Return T("SELECT pcaObservacao FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fGetDtNascim(ByVal pCodPessoa As Object) As String
            Return Dt(V("SELECT pfiDataNascim FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", CInt(Val(S(pCodPessoa)))))
        End Function

        Public Shared Function CR_fGetDtAdm(ByVal pCodPessoa As Object) As String
            Return Dt(V("SELECT pfuDtInicioContrato FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", CInt(Val(S(pCodPessoa)))))
        End Function

        Public Shared Function CR_fBuscaCPF(ByVal pCodPessoa As Object) As String
            Return T("SELECT pfiCPFNumeroDigito FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fBuscaRG(ByVal pCodPessoa As Object) As String
            Return T("SELECT pfiDINumero FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_fBuscaPIS(ByVal pCodPessoa As Object) As String
            Return T("SELECT pfiPISNumeroDigito FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_f77BuscaCPF(ByVal pCodPessoa As Object) As String
            Return CR_fBuscaCPF(pCodPessoa)
        End Function

        Public Shared Function CR_f77BuscaCNPJCEI(ByVal pCodPessoa As Object) As String
            Return T("SELECT COALESCE(NULLIF(pjuCGCCompleto, ''), pjuCEINumero) FROM PESSOA_JURIDICA WHERE pjuCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        ''' <summary>Home, mobile and work phones of a person.</summary>
        Public Shared Sub CR_fGetTelefones(ByVal pCodPessoa As Object, ByRef pTelRes As Object, ByRef pTelCel As Object, ByRef pTelCom As Object)
            Dim r = Linha("SELECT pesTelefone, pesTelCelular, pesTelComercial FROM PESSOA_PESS WHERE pesCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then Exit Sub
            pTelRes = S(r(0)) : pTelCel = S(r(1)) : pTelCom = S(r(2))
        End Sub

        ''' <summary>Supervisor code and name of a person (0 and "" when none).</summary>
        Public Shared Function CR_fGetDadosPessoa(ByVal pCodPessoa As Object, ByRef pCodSuperv As Object, ByRef pNomeSuperv As Object, ByVal p4 As Object,
                                                  ByVal p5 As Object, ByVal p6 As Object, ByVal p7 As Object, ByVal p8 As Object) As Boolean
            Dim cod As Double = N("SELECT pfuCodPessoaSuperv FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            pCodSuperv = CInt(cod)
            pNomeSuperv = If(cod > 0, CR_fGetNomePessoa(cod), "")
            Return cod > 0
        End Function

        Public Shared Sub CR_fGetCamFumTpDef(ByVal pCodPessoa As Object, ByRef pNroCamisa As Object, ByRef pFumante As Object, ByRef pTipoDefic As Object)
            Dim r = Linha("SELECT pfiManequim, pfiFumante, pfiDeficFisico FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then Exit Sub
            pNroCamisa = S(r(0)) : pFumante = CInt(Val(S(r(1)))) : pTipoDefic = S(r(2))
        End Sub

        Public Shared Sub CR_f77RacaCorBusca(ByVal pCodPessoa As Object, ByRef pRacaCor As Object)
            Dim c As String = T("SELECT pffRacaCor FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If c <> "" Then pRacaCor = c
        End Sub

        Public Shared Sub CR_f77CotaPNEBusca(ByVal pCodPessoa As Object, ByRef pCota As Object)
            Dim c As String = T("SELECT pffCotaPNE FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If c <> "" Then pCota = c
        End Sub

        Public Shared Sub CR_f77CotaPNPBusca(ByVal pCodPessoa As Object, ByRef pCota As Object)
            Dim c As String = T("SELECT pffCotaPNP FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If c <> "" Then pCota = c
        End Sub

        Public Shared Function CR_f77BuscaEstabilidadePCD(ByVal pCodPessoa As Object) As String
            Return Dt(V("SELECT pffDtEstabilidadePCD FROM PESSOA_FIS_FUNC WHERE pffCodPessoa = ?", CInt(Val(S(pCodPessoa)))))
        End Function

        Public Shared Sub CR_f77EstragInfBusca(ByVal pCodPessoa As Object, ByRef pIndFGTSPag As Object, ByRef pNIF As Object)
            Dim r = Linha("SELECT pfiESIndNIF, pfiESNrNIF FROM PESSOA_FISICA WHERE pfiCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then Exit Sub
            pIndFGTSPag = CInt(Val(S(r(0)))) : pNIF = S(r(1))
        End Sub

        Public Shared Sub CR_f77PontoWebBusca(ByVal pCodPessoa As Object, ByRef pAcessaPortal As Object, ByRef pAcessaPontoWeb As Object)
            Dim r = Linha("SELECT pesAcessaPortal, pesAcessaPontoWeb FROM PESSOA_PESS WHERE pesCodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then Exit Sub
            pAcessaPortal = CInt(Val(S(r(0)))) : pAcessaPontoWeb = CInt(Val(S(r(1))))
        End Sub

        ''' <summary>Mobility data of a person (table CST_PESSOA_MOBILITY); the out values stay as
        ''' they are when the person has none.</summary>
        Public Shared Sub CR_f77MobilityBusca(ByVal pCodPessoa As Object, ByRef pId As Object, ByRef pInicio As Object, ByRef pFinal As Object, ByRef pJob As Object,
                                              ByRef pPrograma As Object, ByRef pHome As Object, ByRef pProgr1 As Object, ByRef pProgr2 As Object, ByRef pEmailHome As Object,
                                              ByRef pGpid As Object, ByRef pSapid As Object, ByRef pEscaninho As Object)
            Dim r = Linha("SELECT MobilityId, DataInicio, DataFinal, Job, Programa, Home, DataProgr1, DataProgr2, EmailHome, Gpid, Sapid, Escaninho" &
                          " FROM CST_PESSOA_MOBILITY WHERE CodPessoa = ?", CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then Exit Sub
            pId = CInt(Val(S(r(0)))) : pInicio = Dt(r(1)) : pFinal = Dt(r(2)) : pJob = S(r(3)) : pPrograma = S(r(4)) : pHome = S(r(5))
            pProgr1 = Dt(r(6)) : pProgr2 = Dt(r(7)) : pEmailHome = S(r(8)) : pGpid = S(r(9)) : pSapid = S(r(10)) : pEscaninho = S(r(11))
        End Sub

        Public Shared Function CR_f77BuscaEmailBRASAFEN(ByVal pCodPessoa As Object, ByVal pCodEmpresa As String) As String
            Return T("SELECT pesEmail FROM PESSOA_PESS WHERE pesCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        ''' <summary>Situation of a person in a period: code, start and end of the situation.</summary>
        Public Shared Function CR_f77GetSitPessoa(ByVal pCodPessoa As Object, ByVal pDtIni As Object, ByVal pDtFim As Object,
                                                  ByRef pDtInicioSit As Object, ByRef pDtFimSit As Object, ByRef pSitFunc As Object) As String
            Dim s As String = CR_fGetUltSitPessoa(pCodPessoa)
            pSitFunc = s
            Return s
        End Function

        ''' <summary>Next person code: CONTROLE_GLOBAL.ctlUltColab plus one, stored back.</summary>
        Public Shared Function CR_fGetProxCodColab() As Integer
            Dim prox As Integer = CInt(N("SELECT ctlUltColab FROM CONTROLE_GLOBAL")) + 1
            BDAux.BDConsulta("UPDATE CONTROLE_GLOBAL SET ctlUltColab = ?", prox)
            Return prox
        End Function

        ''' <summary>Next free registration number of company/branch/grouping (highest plus one).</summary>
        Public Shared Function CR_fGetProxMatricula(ByVal pCodEmpresa As String, ByVal pNroFilial As Integer, ByVal pCodAgrup As String, ByVal pCandidato As Integer) As Integer
            Return CInt(N("SELECT MAX(mteNroMatrExterno) FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = ? AND mteNroFilial = ? AND mteCodAgrupMatr = ? AND mteCandidato = ?",
                          Trim(pCodEmpresa), pNroFilial, Trim(pCodAgrup), pCandidato)) + 1
        End Function

        Public Shared Function CR_fGetProxMatrESocial(ByVal pCodEmpresa As String) As String
            Return CStr(CInt(N("SELECT MAX(CAST(pffESMatrESocial AS INT)) FROM PESSOA_FIS_FUNC F INNER JOIN MATRICULA_EXTERNA M ON M.mteCodPessoa = F.pffCodPessoa WHERE M.mteCodEmpresa = ?", Trim(pCodEmpresa))) + 1)
        End Function

        ''' <summary>The registration number pMatric of company/key branch/grouping/candidate flag:
        ''' pModo 5 answers the number itself when it is taken, any other mode the person's code; -1
        ''' when no such registration exists.</summary>
        Public Shared Function CR_fGetMatrOuPessoa(ByVal pCodEmpresa As String, ByVal pNroFilialChave As Integer, ByVal pCodAgrup As String, ByVal pCandidato As Integer,
                                                   ByVal pMatric As Long, ByVal pModo As Integer, ByVal pTipo As Integer) As Long
            Dim r = Linha("SELECT mteCodPessoa, mteNroMatrExterno FROM MATRICULA_EXTERNA WHERE mteCodEmpresa = ? AND mteNroFilialChave = ? AND mteCodAgrupMatr = ?" &
                          " AND mteCandidato = ? AND mteNroMatrExterno = ?", Trim(pCodEmpresa), pNroFilialChave, Trim(pCodAgrup), pCandidato, CInt(pMatric))
            If r Is Nothing Then Return -1
            Return CLng(Val(S(If(pModo = 5, r(1), r(0)))))
        End Function

        ''' <summary>Vacancy reservation of a candidate's registration (MATRICULA_EXTERNA.mteReserva):
        ''' pModo 1 reserves ("X"), 2 releases. 0 when written.</summary>
        Public Shared Function CR_fSetRegOcup(ByVal pCodPessoa As Object, ByVal pModo As Integer) As Integer
            BDAux.BDConsulta("UPDATE MATRICULA_EXTERNA SET mteReserva = ? WHERE mteCodPessoa = ?", If(pModo = 1, "X", ""), CInt(Val(S(pCodPessoa))))
            Return 0
        End Function

        ''' <summary>True when a person with the CPF or the PIS is registered in one of the companies
        ''' that hold the black list (pEmpresas: their codes, comma separated, quoted or not).</summary>
        Public Shared Function CR_f77GetListaNegra(ByVal pEmpresas As String, ByVal pCPF As Object, ByVal pPIS As Object) As Boolean
            Dim cpf As String = S(pCPF), pis As String = S(pPIS)
            Dim emps As String() = If(pEmpresas, "").Split(","c).Select(Function(e) e.Trim().Trim("'"c).Trim()).Where(Function(e) e <> "").ToArray()
            If emps.Length = 0 OrElse (cpf = "" AndAlso pis = "") Then Return False
            Dim p As New List(Of Object)(emps)
            p.AddRange(New Object() {cpf, cpf, pis, pis})
            Return N("SELECT COUNT(*) FROM MATRICULA_EXTERNA M INNER JOIN PESSOA_FISICA F ON F.pfiCodPessoa = M.mteCodPessoa" &
                     " WHERE M.mteCodEmpresa IN (" & String.Join(", ", emps.Select(Function(e) "?")) & ")" &
                     " AND ((F.pfiCPFNumeroDigito = ? AND ? <> '') OR (F.pfiPISNumeroDigito = ? AND ? <> ''))", p.ToArray()) > 0
        End Function

        ' ---- structures of the company ----
        Public Shared Function CR_fGetNomeLotacao(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object) As String
            Return T("SELECT lotDenominacao FROM LOTACAO WHERE lotCodEmpresa = ? AND lotCodLotacao = ?", Emp(pCodEmpresa), S(pCodLotacao))
        End Function

        Public Shared Function CR_fGetCodCCusto(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object) As String
            Return T("SELECT mapCodCentroCusto FROM MAPA_CUSTO WHERE mapCodEmpresa = ? AND mapCodlotacao = ?", Emp(pCodEmpresa), S(pCodLotacao))
        End Function

        Public Shared Function CR_fGetNomeCCusto(ByVal pCodEmpresa As String, ByVal pCodCCusto As Object) As String
            Return T("SELECT ccuDenominacao FROM CENTRO_CUSTO WHERE ccuCodEmpresa = ? AND ccuCodCentroCusto = ?", Emp(pCodEmpresa), S(pCodCCusto))
        End Function

        Public Shared Function CR_f76GetNomeCargo(ByVal pCodEmpresa As String, ByVal pCodCargo As Object) As String
            Return T("SELECT Denominacao FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", Emp(pCodEmpresa), S(pCodCargo))
        End Function

        Public Shared Function CR_f76GetCodCBO(ByVal pCodEmpresa As String, ByVal pCodCargo As Object, ByVal pModo As Integer) As String
            Return T("SELECT CodCBO FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", Emp(pCodEmpresa), S(pCodCargo))
        End Function

        Public Shared Function CR_f76GetDescHorario(ByVal pCodEmpresa As String, ByVal pCodHorario As Object) As String
            Return T("SELECT Descricao FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", Emp(pCodEmpresa), S(pCodHorario))
        End Function

        Public Shared Function CR_f76GetCodGrupoHorario(ByVal pCodEmpresa As String, ByVal pCodHorario As Object) As String
            Return T("SELECT CodGrupo FROM RGL_HORARIO WHERE CodEmpresa = ? AND CodHorario = ?", Emp(pCodEmpresa), S(pCodHorario))
        End Function

        Public Shared Function CR_f76GetNomeGrupoHorario(ByVal pCodEmpresa As String, ByVal pCodGrupo As Object) As String
            Return T("SELECT Descricao FROM RGL_GRUPO_HORARIO WHERE CodEmpresa = ? AND CodGrupo = ?", Emp(pCodEmpresa), S(pCodGrupo))
        End Function

        Public Shared Function CR_fGetNomeSind(ByVal pCodSind As Object) As String
            Return T("SELECT sinNomeSindicato FROM SINDICATO WHERE sinCodSindicato = ?", S(pCodSind))
        End Function

        Public Shared Function CR_fGetNomeSindicato(ByVal pCodSind As Object) As String
            Return CR_fGetNomeSind(pCodSind)
        End Function

        Public Shared Function CR_fGetNomeBanco(ByVal pCodBanco As Object) As String
            Return T("SELECT bcoNomeBanco FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ?", S(pCodBanco))
        End Function

        Public Shared Function CR_fGetNomeBancoAtivo(ByVal pCodBanco As Object) As String
            Return T("SELECT bcoNomeBanco FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ? AND (bcoHabilitado = 0 OR bcoHabilitado IS NULL)", S(pCodBanco))
        End Function

        Public Shared Function CR_fGetNomeAgencia(ByVal pCodBanco As Object) As String
            Return T("SELECT bcoNomeAgencia FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ?", S(pCodBanco))
        End Function

        Public Shared Function CR_f76GetNroBanco(ByVal pCodBanco As Object) As String
            Return T("SELECT bcoCodBanco FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ?", S(pCodBanco))
        End Function

        Public Shared Function CR_f76GetNroAgencia(ByVal pCodBanco As Object) As String
            Return T("SELECT bcoNroAgenciaDigito FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ?", S(pCodBanco))
        End Function

        Public Shared Function CR_f76GetTipoBanco(ByVal pCodBanco As Object) As Integer
            Return CInt(N("SELECT bcoTipoBancoAgencia FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ?", S(pCodBanco)))
        End Function

        Public Shared Function CR_f76GetTipoBancoAtivo(ByVal pCodBanco As Object) As Integer
            Return CInt(N("SELECT bcoTipoBancoAgencia FROM BANCO_AGENCIA WHERE bcoCodBancoAgencia = ? AND (bcoHabilitado = 0 OR bcoHabilitado IS NULL)", S(pCodBanco)))
        End Function

        Public Shared Function CR_fGetNomeGRPS(ByVal pCodGRPS As Object) As String
            Return T("SELECT grpDenominacao FROM GPRS WHERE grpCodEmpresa = ? AND grpCodGRPS = ?", HSIS.CodEmpresa, S(pCodGRPS))
        End Function

        Public Shared Function CR_fGetNomeGPS(ByVal pCodEmpresa As String, ByVal pCodGPS As Object) As String
            Return T("SELECT grpDenominacao FROM GPRS WHERE grpCodEmpresa = ? AND grpCodGRPS = ?", Emp(pCodEmpresa), S(pCodGPS))
        End Function

        ''' <summary>GPS linked to a location of the branch (LOTACAO_GPS) with its name; False when none.</summary>
        Public Shared Function CR_fGetGPSPessoa(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As Object, ByRef pCodGPS As Object, ByRef pDescr As Object) As Boolean
            Dim r = Linha("SELECT L.lgpCodGRPS, G.grpDenominacao FROM LOTACAO_GPS L LEFT JOIN GPRS G ON G.grpCodEmpresa = L.lgpCodEmpresa AND G.grpCodGRPS = L.lgpCodGRPS" &
                          " WHERE L.lgpCodEmpresa = ? AND L.lgpNroFilial = ? AND L.lgpCodLotacao = ? ORDER BY L.lgpCodGRPS", Emp(pCodEmpresa), CInt(Val(S(pNroFilial))), S(pCodLotacao))
            If r Is Nothing Then Return False
            pCodGPS = CInt(Val(S(r(0)))) : pDescr = S(r(1))
            Return True
        End Function

        ''' <summary>True when GPS pCodGPS is enabled and linked to the location of the branch.</summary>
        Public Shared Function CR_fGetGPSValida(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As Object, ByVal pCodGPS As Object) As Boolean
            Return N("SELECT COUNT(*) FROM LOTACAO_GPS L INNER JOIN GPRS G ON G.grpCodEmpresa = L.lgpCodEmpresa AND G.grpCodGRPS = L.lgpCodGRPS" &
                     " WHERE L.lgpCodEmpresa = ? AND L.lgpNroFilial = ? AND L.lgpCodLotacao = ? AND CAST(L.lgpCodGRPS AS INT) = CAST(? AS INT)" &
                     " AND (G.grpHabilitado = 0 OR G.grpHabilitado IS NULL)", Emp(pCodEmpresa), CInt(Val(S(pNroFilial))), S(pCodLotacao), S(pCodGPS)) > 0
        End Function

        ''' <summary>Labour kind (mão de obra) linked to a location: first of LOTACAO_MDO with its name.</summary>
        Public Shared Function CR_fGetMDOPessoa(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object, ByRef pCodMDO As Object, ByRef pDescr As Object) As Boolean
            Dim r = Linha("SELECT L.lmoCodMaoObra, M.cadDenominacao FROM LOTACAO_MDO L LEFT JOIN MAOOBRA M ON M.cadCodDetAssunto = L.lmoCodMaoObra" &
                          " WHERE L.lmoCodEmpresa = ? AND L.lmoCodLotacao = ? ORDER BY L.lmoCodMaoObra", Emp(pCodEmpresa), S(pCodLotacao))
            If r Is Nothing Then Return False
            pCodMDO = S(r(0)) : pDescr = S(r(1))
            Return True
        End Function

        Public Shared Function CR_fGetMDOValida(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object, ByVal pCodMDO As Object) As Boolean
            Return N("SELECT COUNT(*) FROM LOTACAO_MDO WHERE lmoCodEmpresa = ? AND lmoCodLotacao = ? AND lmoCodMaoObra = ?", Emp(pCodEmpresa), S(pCodLotacao), S(pCodMDO)) > 0
        End Function

        ''' <summary>Team linked to a location: first of LOTACAO_TIME with its name.</summary>
        Public Shared Function CR_fGetTimePessoa(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object, ByRef pCodTime As Object, ByRef pDescr As Object) As Boolean
            Dim r = Linha("SELECT L.ltmCodTime, P.Denominacao FROM LOTACAO_TIME L LEFT JOIN PROJETO_TIME P ON P.CodTime = L.ltmCodTime" &
                          " WHERE L.ltmCodEmpresa = ? AND L.ltmCodLotacao = ? ORDER BY L.ltmCodTime", Emp(pCodEmpresa), S(pCodLotacao))
            If r Is Nothing Then Return False
            pCodTime = CInt(Val(S(r(0)))) : pDescr = S(r(1))
            Return True
        End Function

        Public Shared Function CR_fGetTimeValida(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object, ByVal pCodTime As Object) As Boolean
            Return N("SELECT COUNT(*) FROM LOTACAO_TIME WHERE ltmCodEmpresa = ? AND ltmCodLotacao = ? AND ltmCodTime = ?", Emp(pCodEmpresa), S(pCodLotacao), S(pCodTime)) > 0
        End Function

        Public Shared Function CR_fGetNomeProjetoTime(ByVal pCodTime As Object) As String
            Return T("SELECT Denominacao FROM PROJETO_TIME WHERE CodTime = ?", S(pCodTime))
        End Function

        Public Shared Function CR_fGetNomeFornecedor(ByVal pCodEmpresa As String, ByVal pCodPrestador As Object) As String
            Return T("SELECT prsRazaoSocial FROM PRESTADOR_BENEFICIO WHERE prsCodEmpresa = ? AND prsCodPrestador = ?", Emp(pCodEmpresa), S(pCodPrestador))
        End Function

        Public Shared Function CR_fGetNomeTipoDependente(ByVal pTipo As Object) As String
            Return T("SELECT tdpDescTpDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = ?", S(pTipo))
        End Function

        ''' <summary>eSocial dependant kind of a dependant kind, with its description.</summary>
        Public Shared Sub CR_fGetTpDepESocial(ByVal pTipo As Object, ByRef pTpESocial As Object, ByRef pDescr As Object)
            Dim r = Linha("SELECT D.tdpTpDepESocial, C.cadDenominacao FROM TIPO_DEPEND D LEFT JOIN TPDPESOC C ON C.cadCodDetAssunto = D.tdpTpDepESocial WHERE D.tdpTipoDepend = ?", S(pTipo))
            If r Is Nothing Then Exit Sub
            pTpESocial = S(r(0)) : pDescr = S(r(1))
        End Sub

        Public Shared Function CR_f77GetNomeAlojamento(ByVal pCodEmpresa As String, ByVal pCodAloj As Object) As String
            Return T("SELECT alcRazaoSocial FROM ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa = ? AND alcCodAlojamento = ?", Emp(pCodEmpresa), S(pCodAloj))
        End Function

        Public Shared Function CR_f77GetCodAlojamento(ByVal pCodEmpresa As String, ByVal pCodPessoa As Object) As String
            Return T("SELECT pcaCodAlojamento FROM PESSOA_CANDIDATO WHERE pcaCodPessoa = ?", CInt(Val(S(pCodPessoa))))
        End Function

        Public Shared Function CR_f77GetNomeBranch(ByVal pCodEmpresa As String, ByVal pCodBranch As Object) As String
            Return T("SELECT brhDescricao FROM CAD_BRANCH WHERE brhCodBranch = ?", S(pCodBranch))
        End Function

        ''' <summary>Person code of the first secretary (a job with IdSecretaria 1) of the location; 0 when none.</summary>
        Public Shared Function CR_f77BuscaSecretaria(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As Object) As Integer
            Return CInt(N("SELECT M.mteCodPessoa FROM MATRICULA_EXTERNA M, PESSOA_FUNC F, PESSOA_FIS_FUNC P, CES_CARGO C WHERE M.mteCodPessoa = F.pfuCodPessoa" &
                          " AND M.mteCodPessoa = P.pffCodPessoa AND P.pffCodCargo = C.CodCargo AND C.IdSecretaria = 1 AND F.pfuCodLotacao = ?" &
                          " AND M.mteCodEmpresa = ? AND M.mteNroFilial = ? AND M.mteUltSituacao <> '3' ORDER BY M.mteNroMatrExterno",
                          S(pCodLotacao), Emp(pCodEmpresa), CInt(Val(S(pNroFilial)))))
        End Function

        Public Shared Function CR_f76GetNomeGrupoFator(ByVal pCodGrupo As Object) As String
            Return T("SELECT DenominacaoGrupo FROM CAD_GRUPO_FATOR WHERE CodGrupoFator = ?", S(pCodGrupo))
        End Function

        Public Shared Function CR_f76GetDescrFator(ByVal pCodGrupo As Object, ByVal pCodFator As Object, ByVal pCodGrau As Object) As String
            Return T("SELECT DenominacaoFator FROM CAD_FATOR WHERE CodGrupoFator = ? AND CodFator = ?", S(pCodGrupo), S(pCodFator))
        End Function

        Public Shared Function CR_f76GetDescrGrau(ByVal pCodGrupo As Object, ByVal pCodFator As Object, ByVal pCodGrau As Object) As String
            Return T("SELECT Descricao FROM CAD_FATOR_GRAU WHERE CodGrupoFator = ? AND CodFator = ? AND CodGrau = ?", S(pCodGrupo), S(pCodFator), S(pCodGrau))
        End Function

        ''' <summary>Kind, size, decimals, caption and pick list of an identification attribute (the number of
        ''' the list its values are picked from, 0 for none).</summary>
        Public Shared Function CR_f76GetAtributo(ByVal pCodAtributo As Integer, ByRef pTipo As Object, ByRef pTamanho As Object, ByRef pDecimais As Object,
                                                 ByRef pLegenda As Object, ByRef pPickList As Object) As Boolean
            Dim r = Linha("SELECT atrTipoAtributo, atrTamanho, atrDecimais, atrDenominacao, atrPickList FROM TRN_ATRIBUTO WHERE atrCodAtributo = ?", pCodAtributo)
            If r Is Nothing Then Return False
            pTipo = CInt(Val(S(r(0)))) : pTamanho = CInt(Val(S(r(1)))) : pDecimais = CInt(Val(S(r(2)))) : pLegenda = S(r(3)) : pPickList = CInt(Val(S(r(4))))
            Return True
        End Function

        Public Shared Function CR_f76GetNomeExtRel(ByVal pCodIdent As Object, ByVal pCodRelat As Object) As String
            Return T("SELECT rldNomeArquivo FROM RELDOC_DETAL WHERE rldCodIdent = ? AND rldCodDetal = ?", S(pCodIdent), S(pCodRelat))
        End Function

        Public Shared Function CR_fGetTituloRel(ByVal pCodIdent As Object, ByVal pCodRelat As Object) As String
            Return T("SELECT rldDenominacao FROM RELDOC_DETAL WHERE rldCodIdent = ? AND rldCodDetal = ?", S(pCodIdent), S(pCodRelat))
        End Function

        ''' <summary>Legal codes (FGTS, RAIS/CAGED admission kinds) of an admission kind pCodigo of table kind pTipo.</summary>
        Public Shared Sub CR_fGetCodLegalAdm(ByVal pTipo As Integer, ByVal pCodigo As Object, ByRef pCod1 As Object, ByRef pCod2 As Object, ByRef pCodLegal As Object)
            Dim r = Linha("SELECT CodLegal1, CodLegal2, CodLegal FROM SIS_COD_LEGAL_ADM WHERE Tipo = ? AND Codigo = ?", pTipo, S(pCodigo))
            If r Is Nothing Then Exit Sub
            pCod1 = S(r(0)) : pCod2 = S(r(1)) : pCodLegal = S(r(2))
        End Sub

        Public Shared Sub CR_fGetCodLegalTransf(ByVal pCodMov As Object, ByRef pCodLegal As Object, ByRef pIndEmp As Object, ByRef pIndFil As Object, ByRef pCnv As Object)
            Dim r = Linha("SELECT tpmCodLegal, tpmIndEmpresa, tpmIndFilial, tpmConvenio FROM TIPO_MOVIMENTACAO WHERE tpmCodTipMovim = ?", S(pCodMov))
            If r Is Nothing Then Exit Sub
            pCodLegal = S(r(0)) : pIndEmp = S(r(1)) : pIndFil = S(r(2)) : pCnv = S(r(3))
        End Sub

        ''' <summary>Salary table in force for the group/union: code and date of the latest one started.</summary>
        Public Shared Function CR_fGetTabSalVigente(ByVal pModo As Integer, ByRef pCodGrupo As Object, ByRef pCodTabela As Object, ByRef pDataVigencia As Object,
                                                    ByVal pParGbl4 As Object, ByVal pCodSind As Object) As Boolean
            Dim r = Linha("SELECT CodGrupo, CodTabela, DataVigencia FROM RGL_TABELA_SALARIAL WHERE (CodSindicato = ? OR ? = '') AND DataVigencia <= CURDATE() ORDER BY DataVigencia DESC",
                          S(pCodSind), If(Val(S(pParGbl4)) = 1, S(pCodSind), ""))
            If r Is Nothing Then Return False
            pCodGrupo = S(r(0)) : pCodTabela = S(r(1)) : pDataVigencia = Dt(r(2))
            Return True
        End Function

        Public Shared Function CR_f76GetValorNivel(ByVal pCodGrupo As Object, ByVal pCodTabela As Object, ByVal pDataVigencia As Object, ByVal pCodClasse As Object,
                                                   ByVal pNivel As Object, ByRef pValor As Object, ByVal pParGbl4 As Object, ByVal pCodSind As Object) As Boolean
            Dim o As Object = V("SELECT Valor FROM RGL_TABELA_SALARIAL_NIVEL WHERE CodGrupo = ? AND CodTabela = ? AND CodClasse = ? AND Nivel = ?", S(pCodGrupo), S(pCodTabela), S(pCodClasse), S(pNivel))
            If o Is Nothing Then Return False
            pValor = Convert.ToDouble(o)
            Return True
        End Function

        ''' <summary>True when the general benefits of the company are linked to the job.</summary>
        Public Shared Function CR_f76GetBenefGeralVincCargo(ByVal pEmpBenef As String, ByVal pEmpCargo As String, ByVal pCodCargo As Object, ByVal pCodPessoa As Object) As Boolean
            Return N("SELECT COUNT(*) FROM CES_CARGO WHERE CodEmpresa = ? AND CodCargo = ?", Emp(pEmpCargo), S(pCodCargo)) > 0
        End Function

        ' ---- selection processes ----
        Public Shared Function CR_f77GetNomeProcSeletivo(ByVal pCodEmpresa As String, ByVal pCodProc As Object) As String
            Return T("SELECT pslDenominacao FROM RES_PROC_SELETIVO WHERE pslCodEmpresa = ? AND pslCodProcSeletivo = ?", Emp(pCodEmpresa), S(pCodProc))
        End Function

        Public Shared Function CR_f77GetSituacaoProcSeletivo(ByVal pCodEmpresa As String, ByVal pCodProc As Object) As Integer
            Return CInt(N("SELECT pslStatus FROM RES_PROC_SELETIVO WHERE pslCodEmpresa = ? AND pslCodProcSeletivo = ?", Emp(pCodEmpresa), S(pCodProc)))
        End Function

        Public Shared Function CR_f77CandProcSeletivo(ByVal pCodProc As Object) As Integer
            Return CInt(N("SELECT COUNT(*) FROM RES_PROC_CANDIDATO WHERE cnpCodProcesso = ?", S(pCodProc)))
        End Function

        ''' <summary>Candidates of a process already pre-admitted (status 2).</summary>
        Public Shared Function CR_f77CandPreAdmProcSeletivo(ByVal pCodProc As Object) As Integer
            Return CInt(N("SELECT COUNT(*) FROM RES_PROC_CANDIDATO WHERE cnpCodProcesso = ? AND cnpStatus = 2", S(pCodProc)))
        End Function

        ''' <summary>True when the person takes part in no other open process of the same location and job.</summary>
        Public Shared Function CR_f76PartOutrProcSeletivo(ByVal pCodProc As Object, ByVal pDtBase As Object, ByVal pCodPessoa As Object, ByVal pCodLotacao As Object, ByVal pCodCargo As Object) As Boolean
            Return N("SELECT COUNT(*) FROM RES_PROC_CANDIDATO C INNER JOIN RES_PROC_SELETIVO P ON P.pslCodProcSeletivo = C.cnpCodProcesso" &
                     " WHERE C.cnpCodPessoa = ? AND C.cnpCodProcesso <> ? AND P.pslCodLotacao = ? AND P.pslCodCargo = ? AND (P.pslDataEncerramento IS NULL OR P.pslDataEncerramento >= CURDATE())",
                     CInt(Val(S(pCodPessoa))), S(pCodProc), S(pCodLotacao), S(pCodCargo)) = 0
        End Function

        ''' <summary>Processes ending within pDias days. pModo 1 answers vbOK when there are some; pModo 2 lists them in a box.</summary>
        Public Shared Function CR_fVerifTerminoProcSel(ByVal pCodEmpresa As String, ByVal pDias As Integer, ByVal pModo As Integer) As Integer
            Dim l = Linhas("SELECT pslCodProcSeletivo, pslDenominacao, pslDataEncerramento FROM RES_PROC_SELETIVO WHERE pslCodEmpresa = ?" &
                           " AND pslDataEncerramento BETWEEN CURDATE() AND DATE_ADD(CURDATE(), INTERVAL ? DAY) ORDER BY pslDataEncerramento", Trim(pCodEmpresa), pDias)
            If l.Count = 0 Then Return MsgBoxResult.Cancel
            If pModo = 2 Then
                cErr.CR_Mostra(String.Join(vbCrLf, l.Select(Function(r) S(r(0)) & " - " & S(r(1)) & " (" & Dt(r(2)) & ")")), 64, "Processos Seletivos")
            End If
            Return MsgBoxResult.Ok
        End Function

        ''' <summary>Requisitions of a person: number found, first requisition, its vacancy and process.</summary>
        Public Shared Function CR_f77BuscaRequisicao(ByVal pCodEmpresa As String, ByVal pCodPessoa As Object, ByRef pNroRequisicoes As Object, ByRef pNroRequisicao As Object,
                                                     ByRef pNroVaga As Object, ByRef pNroProcessos As Object, ByRef pCodProcesso As Object) As Boolean
            Dim l = Linhas("SELECT R.NroRequisicao, R.NroVaga, R.CodProcSeletivo FROM CES_QL_REQUISICAO_PESSOAL R INNER JOIN RES_PROC_CANDIDATO C ON C.cnpCodProcesso = R.CodProcSeletivo" &
                           " WHERE R.CodEmpresa = ? AND C.cnpCodPessoa = ? ORDER BY R.NroRequisicao", Emp(pCodEmpresa), CInt(Val(S(pCodPessoa))))
            pNroRequisicoes = l.Count
            pNroProcessos = l.Select(Function(r) S(r(2))).Distinct().Count()
            If l.Count = 0 Then Return False
            pNroRequisicao = CInt(Val(S(l(0)(0)))) : pNroVaga = CInt(Val(S(l(0)(1)))) : pCodProcesso = S(l(0)(2))
            Return True
        End Function

        ' ---- staffing table (quadro de vagas) ----
        ' CES_QL_VAGA.Ocupada: 0 free, 1 occupied, 2 reserved by an approved requisition.
        ' CES_QL_REQUISICAO_PESSOAL.Situacao: 0 open, 1 approved, 2 in selection, 3 filled, 4 not approved,
        ' 5 cancelled; its CodRequisitado/DataAdmissao hold the person admitted to the requisition's vacancy.
        Public Shared Function CR_f77VagaQuadroVagasRequisAprov(ByVal pCodEmpresa As String) As Boolean
            Return N("SELECT COUNT(*) FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = ? AND Situacao = 1", Emp(pCodEmpresa)) > 0
        End Function

        ''' <summary>True when an open process of the company has requisitions not yet filled.</summary>
        Public Shared Function CR_f77VagaQuadroVagasBuscaVagasAbertas(ByVal pCodEmpresa As String) As Boolean
            Return N("SELECT COUNT(*) FROM RES_PROC_SELETIVO P INNER JOIN CES_QL_REQUISICAO_PESSOAL R ON R.CodProcSeletivo = P.pslCodProcSeletivo AND R.CodEmpresa = P.pslCodEmpresa" &
                     " WHERE P.pslCodEmpresa = ? AND (P.pslDataEncerramento IS NULL OR P.pslDataEncerramento >= CURDATE()) AND R.Situacao IN (0, 1, 2)", Emp(pCodEmpresa)) > 0
        End Function

        ''' <summary>First enabled vacancy of branch/location/job/person type that is free or reserved (its
        ''' number); pCargoOcupado 1 when the job has vacancies there but all are occupied.</summary>
        Public Shared Function CR_f77VagaQuadroVagasVerifVaga(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As Object, ByVal pTipoPessoa As Object,
                                                              ByVal pCodCargo As Object, ByRef pNroVaga As Object, Optional ByRef pCargoOcupado As Object = Nothing) As Boolean
            Dim filtro As String = " FROM CES_QL_VAGA WHERE CodEmpresa = ? AND NroFilial = ? AND CodLotacao = ? AND TipoPessoa = ? AND CodCargo = ? AND (Desabilitada = 0 OR Desabilitada IS NULL)"
            Dim chaves As Object() = {Emp(pCodEmpresa), CInt(Val(S(pNroFilial))), S(pCodLotacao), S(pTipoPessoa), S(pCodCargo)}
            Dim vaga As Object = V("SELECT MIN(NroVaga)" & filtro & " AND (Ocupada IN (0, 2) OR Ocupada IS NULL)", chaves)
            If vaga Is Nothing Then
                pCargoOcupado = If(N("SELECT COUNT(*)" & filtro, chaves) > 0, 1, 0)
                Return False
            End If
            pNroVaga = CInt(vaga)
            pCargoOcupado = 0
            Return True
        End Function

        Public Shared Function CR_f77VagaQuadroVagasVerifVagaEspecifica(ByVal pCodEmpresa As String, ByVal pNroFilial As Object, ByVal pCodLotacao As Object, ByVal pTipoPessoa As Object,
                                                                        ByVal pCodCargo As Object, ByVal pNroVaga As Object) As Boolean
            Return N("SELECT COUNT(*) FROM CES_QL_VAGA WHERE CodEmpresa = ? AND NroFilial = ? AND CodLotacao = ? AND TipoPessoa = ? AND CodCargo = ? AND NroVaga = ?" &
                     " AND (Desabilitada = 0 OR Desabilitada IS NULL) AND (Ocupada IN (0, 2) OR Ocupada IS NULL)",
                     Emp(pCodEmpresa), CInt(Val(S(pNroFilial))), S(pCodLotacao), S(pTipoPessoa), S(pCodCargo), CInt(Val(S(pNroVaga)))) > 0
        End Function

        Public Shared Function CR_f77VagaQuadroVagasMarcaOcupada(ByVal pCodEmpresa As String, ByVal pNroVaga As Object) As Boolean
            BDAux.BDConsulta("UPDATE CES_QL_VAGA SET Ocupada = 1 WHERE CodEmpresa = ? AND NroVaga = ?", Emp(pCodEmpresa), CInt(Val(S(pNroVaga))))
            Return True
        End Function

        Public Shared Function CR_f77VagaQuadroVagasMarcaDesocupada(ByVal pCodEmpresa As String, ByVal pNroVaga As Object) As Boolean
            BDAux.BDConsulta("UPDATE CES_QL_VAGA SET Ocupada = 0 WHERE CodEmpresa = ? AND NroVaga = ?", Emp(pCodEmpresa), CInt(Val(S(pNroVaga))))
            Return True
        End Function

        ''' <summary>Occupies the vacancy and records the person and admission date on its requisition.</summary>
        Public Shared Function CR_f77VagaQuadroVagasSetaOcupante(ByVal pCodEmpresa As String, ByVal pNroVaga As Object, ByVal pCodPessoa As Object, ByVal pDataAdm As Object, ByVal pNroRequisicao As Object) As Boolean
            CR_f77VagaQuadroVagasMarcaOcupada(pCodEmpresa, pNroVaga)
            If Val(S(pNroRequisicao)) > 0 Then
                Dim d As Date
                BDAux.BDConsulta("UPDATE CES_QL_REQUISICAO_PESSOAL SET CodRequisitado = ?, DataAdmissao = ? WHERE CodEmpresa = ? AND NroRequisicao = ?",
                                 CInt(Val(S(pCodPessoa))), If(cLib.LeData(pDataAdm, d), CType(d, Object), Nothing), Emp(pCodEmpresa), CInt(Val(S(pNroRequisicao))))
            End If
            Return True
        End Function

        ''' <summary>Vacancy and requisition a person was admitted to: 1 when found, 0 when none.</summary>
        Public Shared Function CR_f77VagaQuadroVagasBuscaVagaOcupante(ByVal pCodEmpresa As String, ByVal pCodPessoa As Object, ByRef pNroVaga As Object, ByRef pNroRequisicao As Object) As Integer
            Dim r = Linha("SELECT NroVaga, NroRequisicao FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = ? AND CodRequisitado = ? ORDER BY NroRequisicao DESC",
                          Emp(pCodEmpresa), CInt(Val(S(pCodPessoa))))
            If r Is Nothing Then Return 0
            pNroVaga = CInt(Val(S(r(0)))) : pNroRequisicao = CInt(Val(S(r(1))))
            Return 1
        End Function

        ' ---- session rules ----
        ''' <summary>True when now falls outside the hours SIS_USUARIO allows the user (HoraInicio-HoraFim).</summary>
        Public Shared Function CR_f77VerificaRestrHorario(ByVal pUsuario As String, ByVal pProcAtivo As Integer) As Boolean
            Dim r = Linha("SELECT HoraInicio, HoraFim FROM SIS_USUARIO WHERE Codigo = ?", UCase(pUsuario))
            If r Is Nothing OrElse S(r(0)) = "" OrElse S(r(1)) = "" Then Return False
            Dim agora As String = Now.ToString("HH:mm")
            Return String.Compare(agora, S(r(0))) < 0 OrElse String.Compare(agora, S(r(1))) > 0
        End Function

        ''' <summary>True when service pServico ran for program pPrograma (SIS_CONTROLE_SERVICO).</summary>
        Public Shared Function CR_f77ExecutouServico(ByVal pPrograma As String, ByVal pServico As Integer) As Boolean
            Return N("SELECT COUNT(*) FROM SIS_CONTROLE_SERVICO WHERE Programa = ? AND NroServico = ?", pPrograma, pServico) > 0
        End Function
    End Class

End Namespace
