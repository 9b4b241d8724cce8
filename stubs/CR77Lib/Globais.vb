' Stand-in for the module-level part of the suite's CR77Lib: the shared objects (oErr, oLib,
' oModObj, oFAD, oSQL, oAudit, oCalend, oProgresso, oRegistry, oSegMgr, oLogin), the flags and
' arguments screens pass each other (I_*, P_Emp*, P_Ins*), the privilege check, the access
' restriction SQL and the start of a module run by its MDI window (sign-in, company list, company
' start, help, customisations, closing).
' Sign-in: CR_f77Inicializa opens the connection of ZenbeTra.ini and signs the user in, from
' "/user:NAME /pwd:PASSWORD" in the start arguments (or in the environment variable
' ZENBETRA_ARGS when the arguments carry none) or else from the login dialog.
Imports CR77LibLogin

Namespace Global.CR77Lib

    Public Module CR77LibGlobais
        Public oErr As New cErr
        Public oLib As New cLib
        Public oModObj As New o77CRLib
        Public oFAD As New CRLibFAD80.CRFncAccessoDados
        Public oSQL As New CRSql80.CRSql
        Public oAudit As New CRAudit80.CRAuditoria
        Public oCalend As New cCalend
        Public oProgresso As New cProgresso
        Public oRegistry As New CRRegMgr80.CRGerenciadorRegistro
        Public oSegMgr As New cSegMgr
        Public oLogin As New CRLgnMgr80.CRGerenciadorLogin

        ''' <summary>Connection data the report renderer logs on with.</summary>
        Public CR_oRegConexao As New cRegConexao

        ' Kind of log for oErr.CR_TrataErros: also written to the log file.
        Public Const CR_LOGERROS As Integer = 1

        ' Privilege positions under the names some screens use (see CRSegMgr80.crEnumPrivilegios).
        Public Const PRIV_INCLUSAO As Integer = 2
        Public Const PRIV_EXCLUSAO As Integer = 3
        Public Const PRIV_IMPRESSAO As Integer = 4
        Public Const ENUM_US_INCLUI_ALTERA As Integer = 2
        Public Const ENUM_US_DELETA As Integer = 3
        Public Const CRSEG_ADC As Integer = 2
        Public Const CRSEG_EXC As Integer = 3
        Public Const crPrivGrava As Integer = 2
        Public Const crPrivExclui As Integer = 3
        Public Const P_alterar As Integer = 2
        Public Const P_excluir As Integer = 3

        ''' <summary>Restriction kind with no restriction (oModObj.CR_TipoRestricao).</summary>
        Public Const crTRSem_Restricao As Integer = crEnumTipoRestricao.crTRSem_Restricao

        ' Buttons of the screens' toolbar (numbers of CRToolBar80.crEnumTBBotoes: 5 cancel). After a
        ' good save the screen ends its edit as Cancelar does: the saved record read back, the bar as opened.
        Public Const olTB6_Cancelar As Integer = 5
        Public Const olTB7_Salvar_Ok As Integer = 5

        ' Flags and arguments shared by the screens.
        Public I_AdmRecr As Boolean
        Public I_AprovAdmissao As Short
        Public I_EmprSelec As String = ""
        Public I_FilSelec As Short
        Public I_PrivAdmCand As String = ""
        Public I_PrivCad As String = ""
        Public I_PrivFoto As String = ""
        Public I_ProcGeracaoAtivo As Integer
        Public I_UtilObrigReqPessoal As Short
        Public I_VincMovimQuadroVagas As Short
        Public I_fAprovAdm As Boolean
        Public I_fCadCandOK As Boolean
        Public I_fContinua As Boolean
        Public I_fContinuaCadAnt As Boolean
        Public I_fContinuaCadAntCdPes As Integer
        Public I_fContinuaCadAntDF As Boolean
        Public I_fContinuaCadAntDP As Boolean
        Public I_sArgRet As String = ""
        ' PIS and identity document handed between screens.
        Public I_sCodPIS As String = ""
        Public I_sCodRG As String = ""
        Public I_CurriculoAberto As Boolean
        Public I_fCadFuncOK As Boolean
        Public I_IdExisteDtFalecDepend As Boolean
        ''' <summary>eSocial registration number kind: 1 automatic (parameter 5 of the system parameters).</summary>
        Public I_TpMatrESocial As Short
        Public I_dArgRet As Object
        ''' <summary>Address found by the last CR_f77BuscaLogradouro.</summary>
        Public I_LogrCep As New TD_LogradouroCep
        ' Idle and time lock of the MDI window (minutes; 1 = user has restricted hours).
        Public I_ModBloqInatRestAcesso As Boolean
        Public I_TempoAnterior As Integer
        Public I_RestricaoHorario As Short
        Public I_TempoMaxInatividade As Integer

        ' Company whose rows of each shared table the screens read (set to the chosen company).
        Public P_EmpBenef As String = ""
        Public P_EmpCCusto As String = ""
        Public P_EmpCargo As String = ""
        Public P_EmpCurso As String = ""
        Public P_EmpEquip As String = ""
        Public P_EmpExMed As String = ""
        Public P_EmpHorar As String = ""
        Public P_EmpLotac As String = ""
        Public P_EmpPlnContbl As String = ""
        Public P_EmpPrest As String = ""
        Public P_EmpRubrica As String = ""
        Public P_EmpTabSalar As String = ""
        Public P_EmpTpFolha As String = ""
        ' Installation parameters (PARAMETRO_INSTALACAO).
        Public P_InsControleMatricula As Short
        Public P_InsMatriculaPorAgrupamento As Short
        Public P_InsNumMatr As Short

        ' Forwarders for the screens that call these without oErr./oLib./oModObj. (they import the
        ' namespace CR77Lib only).
        Public Function CR_TrataErros(ByVal pNro As Integer, ByVal pDescricao As String, Optional ByVal pTipoLog As Integer = 0, Optional ByVal pTitulo As String = "") As Short
            Return cErr.CR_TrataErros(pNro, pDescricao, pTipoLog, pTitulo)
        End Function
        Public Function CR_fCheckTexto(ByVal pTexto As Object) As String
            Return cLib.CR_fCheckTexto(pTexto)
        End Function
        Public Function CR_FormatData(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1) As String
            Return cLib.CR_FormatData(pValor, pClasseBD)
        End Function
        Public Function CR_FormatDataEdit(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1, Optional ByVal pHora As String = "") As String
            Return cLib.CR_FormatDataEdit(pValor, pClasseBD, pHora)
        End Function
        Public Function CR_DesformatVlr(ByVal pValor As Object) As String
            Return cLib.CR_DesformatVlr(pValor)
        End Function
        Public Function CR_fFormataValor(ByVal pValor As Object) As Double
            Return cLib.CR_fFormataValor(pValor)
        End Function
        Public Function CR_f77ExisteColunaTabela(ByVal pTabela As String, ByVal pColuna As String) As Boolean
            Return o77CRLib.CR_f77ExisteColunaTabela(pTabela, pColuna)
        End Function
        Public Function CR_ExibeErros(ByVal pNro As Integer, Optional ByVal pDescricao As String = "", Optional ByVal pEstilo As Integer = 16, Optional ByVal pTitulo As String = "", Optional ByVal pTipoLog As Integer = 0) As Short
            Return cErr.CR_ExibeErros(pNro, pDescricao, pEstilo, pTitulo, pTipoLog)
        End Function
        Public Function CR_fFormatDataEdit(ByVal pValor As Object, Optional ByVal pClasseBD As Integer = 1, Optional ByVal pHora As String = "") As String
            Return cLib.CR_FormatDataEdit(pValor, pClasseBD, pHora)
        End Function
        Public Function CR_fGetDescrCarac(ByVal pTabela As String, ByVal pCodigo As Object) As String
            Return o77CRLib.CR_fGetDescrCarac(pTabela, pCodigo)
        End Function
        Public Function CR_fGetMascEdicao(ByVal pTipo As Integer, ByVal pCodigo As String, ByRef pMascara As Object, ByRef pFormato As Object) As Integer
            Return o77CRLib.CR_fGetMascEdicao(pTipo, pCodigo, pMascara, pFormato)
        End Function
        Public Function CR_f76GetTipoBanco(ByVal pCodBanco As Object) As Integer
            Return o77CRLib.CR_f76GetTipoBanco(pCodBanco)
        End Function
        Public Function CR_fGetNomeLotacao(ByVal pCodEmpresa As String, ByVal pCodLotacao As Object) As String
            Return o77CRLib.CR_fGetNomeLotacao(pCodEmpresa, pCodLotacao)
        End Function
        Public Function CR_fGetNomeBanco(ByVal pCodBanco As Object) As String
            Return o77CRLib.CR_fGetNomeBanco(pCodBanco)
        End Function
        Public Function CR_fGetNomeAgencia(ByVal pCodBanco As Object) As String
            Return o77CRLib.CR_fGetNomeAgencia(pCodBanco)
        End Function
        Public Function CR_f76GetNomeCargo(ByVal pCodEmpresa As String, ByVal pCodCargo As Object) As String
            Return o77CRLib.CR_f76GetNomeCargo(pCodEmpresa, pCodCargo)
        End Function
        Public Function CR_f76GetDescHorario(ByVal pCodEmpresa As String, ByVal pCodHorario As Object) As String
            Return o77CRLib.CR_f76GetDescHorario(pCodEmpresa, pCodHorario)
        End Function
        Public Function CR_f76GetCodGrupoHorario(ByVal pCodEmpresa As String, ByVal pCodHorario As Object) As String
            Return o77CRLib.CR_f76GetCodGrupoHorario(pCodEmpresa, pCodHorario)
        End Function
        Public Function CR_f76GetNomeGrupoHorario(ByVal pCodEmpresa As String, ByVal pCodGrupo As Object) As String
            Return o77CRLib.CR_f76GetNomeGrupoHorario(pCodEmpresa, pCodGrupo)
        End Function
        Public Function CR_f77GetNomeAlojamento(ByVal pCodEmpresa As String, ByVal pCodAloj As Object) As String
            Return o77CRLib.CR_f77GetNomeAlojamento(pCodEmpresa, pCodAloj)
        End Function
        Public Function CR_f77GetCodAlojamento(ByVal pCodEmpresa As String, ByVal pCodPessoa As Object) As String
            Return o77CRLib.CR_f77GetCodAlojamento(pCodEmpresa, pCodPessoa)
        End Function
        Public Function f77ExisteColunaTabela(ByVal pTabela As String, ByVal pColuna As String) As Boolean
            Return o77CRLib.CR_f77ExisteColunaTabela(pTabela, pColuna)
        End Function

        ''' <summary>True when position pPrivilegio of the privilege text is "1", and always for a
        ''' level 0 user (whose privilege copies S_fVerificaAcesso leaves empty). When denied and
        ''' pSilencioso is 0, message "sem privilégio" is shown.</summary>
        Public Function CR_f76ChecaUsrPriv(ByVal pPrivUsr As String, ByVal pPrivilegio As Integer, Optional ByVal pSilencioso As Integer = 0) As Boolean
            If HSIS.UsrNivel = 0 Then Return True
            Dim s As String = If(pPrivUsr, "")
            If pPrivilegio >= 1 AndAlso pPrivilegio <= s.Length AndAlso s(pPrivilegio - 1) = "1"c Then Return True
            If pSilencioso = 0 Then cErr.CR_Mostra("Usuário sem privilégio para esta operação.", 16, "Privilégio")
            Return False
        End Function

        ''' <summary>Privilege text of the user for resource pRecurso of module pModulo: the individual
        ''' one of the user's profiles, else the level privilege (everything for level 0).</summary>
        Public Function CR_f76BuscaPrivilegios(ByVal pModulo As Integer, ByVal pRecurso As String, ByVal pModo As Integer) As String
            If HSIS.UsrNivel = 0 Then Return "11111"
            Dim r As New CRSegMgr80.RecursoSistema With {.NroModulo = pModulo, .CodUsuario = HSIS.UsrNome, .CustomID = HSIS.CustomID}
            r.BuscaRecurso(CRSegMgr80.crEnumModoBusca.crOrdMatrBusca)
            While r.Retorno = CRSegMgr80.crEnumRetornoBusca.crBuscaOk
                If String.Equals(r.ItemID, pRecurso, StringComparison.OrdinalIgnoreCase) Then Return r.PrivilegioIndividual
                r.BuscaProximo(CRSegMgr80.crEnumModoBusca.crOrdMatrBusca)
            End While
            Return HSIS.UsrPrivilegioNivel
        End Function

        ''' <summary>True when the user may reach location pCodLotacao of branch pNroFilial under the
        ''' company's restriction kind (level 0 and kinds below 2 reach every location).</summary>
        Public Function CR_GetAcessoLotacao(ByVal pCodEmpresa As String, ByVal pNroFilial As Integer, ByVal pCodLotacao As String, ByVal pTipo As Integer) As Boolean
            If HSIS.UsrNivel = 0 OrElse pTipo < 2 Then Return True
            Dim perfis As String = " AND CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?)"
            If o77CRLib.N("SELECT COUNT(*) FROM SIS_PERFIL_FILIAL WHERE CodEmpresa = ? AND NroFilial = ?" & perfis, pCodEmpresa, pNroFilial, UCase(HSIS.UsrNome)) = 0 Then Return False
            If pTipo < 3 Then Return True
            Return o77CRLib.N("SELECT COUNT(*) FROM SIS_PERFIL_LOTACAO WHERE CodEmpresa = ? AND CodLotacao = ?" & perfis, pCodEmpresa, Trim(pCodLotacao), UCase(HSIS.UsrNome)) > 0
        End Function

        ''' <summary>Address of a postal code (SIS_CEP); fills pRet and the street text. False when unknown.</summary>
        Public Function CR_f77BuscaLogradouro(ByRef pLogradouro As String, ByVal pCep As String, ByRef pRet As TD_LogradouroCep) As Boolean
            Dim cep As String = New String(If(pCep, "").Where(Function(c) Char.IsDigit(c)).ToArray())
            Dim r = o77CRLib.Linha("SELECT TpLogr, NoLogr, Bairro, Cidade, UnidFed, CodMun FROM SIS_CEP WHERE Cep = ?", cep)
            If r Is Nothing Then Return False
            pRet = New TD_LogradouroCep With {.TpLogr = o77CRLib.S(r(0)), .NoLogr = o77CRLib.S(r(1)), .Bairro = o77CRLib.S(r(2)),
                                              .Cidade = o77CRLib.S(r(3)), .UnidFed = o77CRLib.S(r(4)), .CodMun = o77CRLib.S(r(5))}
            pLogradouro = pRet.NoLogr
            Return True
        End Function

        Public Function IsDBNullToDouble(ByVal pValor As Object) As Double
            If pValor Is Nothing OrElse IsDBNull(pValor) Then Return 0
            Return Val(CStr(pValor).Replace(",", "."))
        End Function

        ''' <summary>Sets the form's help topic from the form code kept in its Tag.</summary>
        Public Sub setaHelpContextID(ByVal pForm As Object)
            Try
                Dim tag As String = CStr(If(pForm.Tag, ""))
                If Val(tag) > 0 Then CallByName(pForm, "HelpContextID", CallType.Let, CInt(Val(tag)))
            Catch
                ' a form without a help topic keeps none
            End Try
        End Sub

        ''' <summary>Path of an external report file: Relatorios\&lt;CustomID&gt;\name when pCustom and
        ''' that file exists, else Relatorios\name (".rpt" added when the name has no extension).</summary>
        Public Function CR_f76MontaNomeExterno(ByVal pNome As String, Optional ByVal pCustom As Boolean = False, Optional ByVal pModo As Integer = 0) As String
            Dim nome As String = If(System.IO.Path.HasExtension(pNome), pNome, pNome & ".rpt")
            Dim dir As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Relatorios")
            If pCustom AndAlso HSIS.CustomID <> "" Then
                Dim c As String = System.IO.Path.Combine(dir, HSIS.CustomID, nome)
                If System.IO.File.Exists(c) Then Return c
            End If
            Return System.IO.Path.Combine(dir, nome)
        End Function

        Public Function CR_f77PessoasCadastradas() As Integer
            Return CInt(o77CRLib.N("SELECT COUNT(*) FROM MATRICULA_EXTERNA WHERE mteCandidato = 0"))
        End Function

        Public Sub CR_s77ExibeMsg(ByVal pErr As ErrObject, ByVal pTitulo As String)
            cErr.CR_TrataErros(pErr.Number, pErr.Description, 0, pTitulo)
        End Sub

        Public Sub CR_sExibeMsg(ByVal pNro As Integer, ByVal pTitulo As String)
            cErr.CR_TrataErros(pNro, ErrorToString(pNro), 0, pTitulo)
        End Sub

        Public Sub CR_sResetProgresso()
            CR77LibView.CR_sZeraProgresso()
        End Sub

        ' ---- access restriction by branch / location of the user's profiles ----
        Private Function ListaRestricao(ByVal pCodEmpresa As String, ByVal pTabela As String, ByVal pCampo As String, ByVal pTexto As Boolean) As String
            Dim itens = o77CRLib.Linhas("SELECT DISTINCT " & pCampo & " FROM " & pTabela & " WHERE CodEmpresa = ? AND CodPerfil IN" &
                                        " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?) ORDER BY 1", pCodEmpresa, UCase(HSIS.UsrNome))
            If itens.Count = 0 Then Return If(pTexto, "''", "-1")
            Return String.Join(",", itens.Select(Function(r) If(pTexto, "'" & o77CRLib.S(r(0)).Replace("'", "''") & "'", o77CRLib.S(r(0)))))
        End Function

        ''' <summary>" AND ..." limiting pCampoFilial (restriction 2 and up) and pCampoLotacao (3) to the
        ''' user's profiles in SIS_PERFIL_FILIAL / SIS_PERFIL_LOTACAO; "" for level 0 or no restriction.</summary>
        Public Function CR_GetSqlAplRestricao(ByVal pCodEmpresa As String, ByVal pCampoFilial As String, ByVal pCampoLotacao As String, ByVal pTipo As Integer) As String
            If HSIS.UsrNivel = 0 OrElse pTipo < 2 Then Return ""
            Dim s As String = " AND " & pCampoFilial & " IN (" & ListaRestricao(pCodEmpresa, "SIS_PERFIL_FILIAL", "NroFilial", False) & ")"
            If pTipo >= 3 Then s &= " AND " & pCampoLotacao & " IN (" & ListaRestricao(pCodEmpresa, "SIS_PERFIL_LOTACAO", "CodLotacao", True) & ")"
            Return s
        End Function

        ''' <summary>The same restriction as a report selection formula (" AND {field} IN [...]").</summary>
        Public Function CR_GetSqlRelRestricao(ByVal pCodEmpresa As String, ByVal pCampoFilial As String, ByVal pCampoLotacao As String, ByVal pTipo As Integer) As String
            If HSIS.UsrNivel = 0 OrElse pTipo < 2 Then Return ""
            Dim s As String = " AND " & pCampoFilial & " IN [" & ListaRestricao(pCodEmpresa, "SIS_PERFIL_FILIAL", "NroFilial", False) & "]"
            If pTipo >= 3 Then s &= " AND " & pCampoLotacao & " IN [" & ListaRestricao(pCodEmpresa, "SIS_PERFIL_LOTACAO", "CodLotacao", True) & "]"
            Return s
        End Function
    End Module

    ''' <summary>Kinds of identification attribute (TRN_ATRIBUTO.atrTipoAtributo, oModObj.CR_f76GetAtributo).</summary>
    Public Enum CRENUMTIPOATRIBUTO
        crEnumTipoTexto = 0
        crEnumTipoValor = 1
        crEnumTipoData = 2
    End Enum

    ''' <summary>Kinds of edit mask (oModObj.CR_fGetMascEdicao) under their names.</summary>
    Public Enum eClasse
        cLot = 9
        cCodMunicipioIBGE = 20
    End Enum

    ''' <summary>Message box style and log kind of oErr under their names.</summary>
    Public Enum eTipoMsg
        mbCritica = 16
    End Enum

    Public Enum eSmallIcon
        bmModulo = 0
    End Enum

    ''' <summary>Access restriction kinds of a company (oModObj.CR_TipoRestricao).</summary>
    Public Enum crEnumTipoRestricao
        crTRSem_Restricao = 0
        crTRFilial = 1
        crTRFilialPerfil = 2
        crTRLotacaoPerfil = 3
    End Enum

    ''' <summary>An address of the postal code table.</summary>
    Public Class TD_LogradouroCep
        Public TpLogr As String = ""
        Public NoLogr As String = ""
        Public Bairro As String = ""
        Public Cidade As String = ""
        Public UnidFed As String = ""
        Public CodMun As String = ""
    End Class

    ''' <summary>How a data class's MontaSet filters: normal, or also by the field named in Campo.</summary>
    Public Enum crEnumModoBusca
        cr0ModoNormal = 0
        cr1ModoExclusivo = 1
    End Enum

    ''' <summary>Connection data of the session for the report renderer.</summary>
    Public Class cRegConexao
        Public ReadOnly Property FonteDados As String
            Get
                Return HSIS.LeConfig("Conexao", "Server")
            End Get
        End Property
        Public ReadOnly Property UserID As String
            Get
                Return HSIS.LeConfig("Conexao", "User")
            End Get
        End Property
        Public ReadOnly Property UserPWD As String
            Get
                Return HSIS.LeConfig("Conexao", "Password")
            End Get
        End Property
    End Class

    ''' <summary>Access restriction kind of a company (SIS_RESTRICAO_EMPRESA; 0 when none).</summary>
    Public Class cSegMgr
        Public Shared Function CR_TipoRestricao(ByVal pCodEmpresa As String) As Integer
            Return CInt(o77CRLib.N("SELECT TipoRestricao FROM SIS_RESTRICAO_EMPRESA WHERE CodEmpresa = ?", Trim(pCodEmpresa)))
        End Function
    End Class

    ''' <summary>Closes the progress window opened by CR77LibView.CR_fSetProgresso.</summary>
    Public Class cProgresso
        Public Shared Sub CR_Termina()
            CR77LibView.CR_sFechaProgresso()
        End Sub
    End Class

    ''' <summary>The calendar: a month calendar dialog returning the date picked (dd/mm/yyyy), or
    ''' pData unchanged when cancelled. Mono's MonthCalendar sizes its day cells from its font and
    ''' draws no day where the text does not fit them: at the default 8.25 pt no day shows, at 8 pt all.</summary>
    Public Class cCalend
        Public Shared Function CR_GetData(ByVal pData As String) As String
            Using f As New Form With {.Text = "Calendário", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                      .MaximizeBox = False, .MinimizeBox = False, .ClientSize = New Size(250, 215)}
                Dim cal As New MonthCalendar With {.Left = 10, .Top = 10, .MaxSelectionCount = 1, .Font = New Font(f.Font.FontFamily, 8.0F)}
                Dim d As Date
                If cLib.LeData(pData, d) Then cal.SetDate(d)
                Dim ok As New Button With {.Text = "OK", .Left = 80, .Top = 180, .Width = 75, .DialogResult = DialogResult.OK}
                Dim cancela As New Button With {.Text = "Cancelar", .Left = 165, .Top = 180, .Width = 75, .DialogResult = DialogResult.Cancel}
                f.Controls.AddRange(New Control() {cal, ok, cancela})
                f.AcceptButton = ok : f.CancelButton = cancela
                If f.ShowDialog() <> DialogResult.OK Then Return pData
                Return cal.SelectionStart.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
            End Using
        End Function
    End Class

End Namespace
