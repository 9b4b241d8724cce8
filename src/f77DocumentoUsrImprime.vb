Option Strict Off
Option Explicit On

Imports ADODB
Imports VBLibrary
Imports VB = Microsoft.VisualBasic

Partial Friend Class f77DocumentoUsrImprime
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Lets the user pick a report category, lists the reports in it that the user may run, and
	''' prints or exports the chosen ones for the people matched by the filters set on the
	''' fEmissDocum form. Picking a category through the PL1 picklist stores its code in
	''' semdCodIdent and loads the report names into lstRelDocUsu. The reports' detail codes are
	''' kept in vtRelDocUsu, one slot above each list index. On print, sApuraFiltroSelecao turns
	''' fEmissDocum's options into a selection formula in SF and flags which tables it uses.
	''' sImprime hands SF to every selected report, while sImprimeDireto also calls sMontaSqlExterno
	''' to turn SF into SQL and runs each selected report once per matching person.
	''' </summary>
	Private semdCodIdent As String = ""
	Private semdCodRelat As String = ""
	''' <summary>
	''' Detail codes of the listed reports; slot 0 is unused, so list item K maps to vtRelDocUsu(K +
	''' 1).
	''' </summary>
	Private vtRelDocUsu() As String
	''' <summary>
	''' Selection formula in report syntax ({TABLE.field}, [..] lists, Date(y,m,d)), rebuilt by
	''' sApuraFiltroSelecao before every print.
	''' </summary>
	Private SF As String = ""

    ''' <summary>
    ''' Flags set to 1 by sApuraFiltroSelecao when the filter touches the matching table;
    ''' sMontaSqlExterno reads them to choose the FROM tables and join conditions.
    ''' </summary>
    Private idMatriculaExterna As Short
    Private idPessoaFisica As Short
    Private idPessoaFunc As Short
    Private idPessoaFisFunc As Short
    Private idPessoaCandidato As Short
    Private idTransferencia As Short
    ''' <summary>
    ''' Set when sApuraFiltroSelecao hits an error, so both print routines stop before using a
    ''' half-built SF.
    ''' </summary>
    Private bFiltroErro As Boolean

	''' <summary>
	''' SQL built by sMontaSqlExterno from SF, and ordered and run by sImprimeDireto to get the
	''' people to print for.
	''' </summary>
	Private SqlPrinc As String = ""

    ''' <summary>
    ''' Replaced by a fresh instance in Form_Load before any report is run.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Private oUsr As New CRSegMgr80.Usuario
    ''' <summary>
    ''' Reads the report details the current user may see; Form_Load gives it the connection and
    ''' database type.
    ''' </summary>
    Private oRelDet As New o77RelDocUsuarioDetalhe

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opOrdemColab = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdemColab_001, opOrdemColab_000})
        opOrdemGeral = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOrdemGeral_002, opOrdemGeral_001, opOrdemGeral_000})
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_000})
        MyBase.ObjectIsInitializing = False
    End Sub

	''' <summary>
	''' Fills the list with every detail report of the category in semdCodIdent, with no access
	''' check. A count query runs first so the code array can be sized before the rows are read.
	''' </summary>
	Private Sub sCarregaRelDocUsu(ByRef pRelDocUsu As VBLibrary.VB6ListBox)
		Dim SQL As String = ""
		
		On Error GoTo Trata_Erro

		pRelDocUsu.Clear()

		SQL = "SELECT count(*) AS C FROM RELDOC_DETAL "
		SQL = SQL & " WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"
		'****
		Dim vReg As ADODB.Recordset
		Dim vQtdReg, I, J As Short

        vReg = CR77LibLogin.HSIS.BDConexao.Execute(SQL)
		' Prefixing "0" turns a Null count into "0", and a count of 5 becomes "05", which converts
		' to 5.
		vQtdReg = 0 & vReg.Fields("c").Value
		' With a count of 3, this gives slots 0..3, and rows go into slots 1..3.
		ReDim vtRelDocUsu(vQtdReg)

		SQL = "SELECT * FROM RELDOC_DETAL WHERE rldCodIdent='" & Replace(semdCodIdent, "'", "''") & "'"
		SQL = SQL & "ORDER BY rldCodDetal ASC"
        vReg = CR77LibLogin.HSIS.BDConexao.Execute(SQL)

		J = 0
        Do While Not vReg.EOF
			pRelDocUsu.AddItem(CStr(vReg.Fields("rldDenominacao").Value))
			J = J + 1
            ' J is incremented before the store, so the first row lands in slot 1 while its name
            ' sits at list index 0.
            vtRelDocUsu(J) = vReg.Fields("rldCodDetal").Value
            vReg.MoveNext()
            ' Yields to the message loop on each row so the form stays responsive on long lists.
            VBLibrary.VB6Methods.DoEvents6()
		Loop 

		'****
Trata_FimCRaRU: 
        ' Reached both on normal exit and through Resume from the handler, so the recordset is
        ' closed either way.
        If Not vReg Is Nothing Then vReg.Close()
        vReg = Nothing
		SQL = ""
		Exit Sub
		
Trata_Erro: 
		I = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carga Rel./Doc. Usuário")
		' A result of 4 retries the failing statement, 5 skips it, and any other result leaves
		' through the cleanup label.
		Select Case I
			Case 4
                Resume 
			Case 5
				Resume Next
		End Select
		Resume Trata_FimCRaRU
	End Sub

    ''' <summary>
    ''' Fills the list with the category's reports that the logged-in user may access, and stores
    ''' their codes in vtRelDocUsu from slot 1. This is the loader used when a category is picked.
    ''' </summary>
    Private Sub sCarregaRelEspecial(ByRef pRelDocUsu As VBLibrary.VB6ListBox)
        Dim I, J As Short
        Dim sListaPerfil As String = ""

        On Error GoTo Trata_Erro

        pRelDocUsu.Clear()

        ' Collects the user's profile codes as a quoted, comma-separated list, for example
        ' 'P1','P2', for MontaSet to filter by.
        With oUsr
            .Codigo = CR77LibLogin.HSIS.UsrNome
            .BuscaPerfil(True)
            Do While .Retorno = 0
                If Trim(sListaPerfil) <> "" Then
                    sListaPerfil = sListaPerfil & ","
                End If
                sListaPerfil = sListaPerfil & "'" & .CodPerfil & "'"
                .BuscaProximoPerfil()
                VBLibrary.VB6Methods.DoEvents6()
            Loop
        End With

        With oRelDet
            ' With no detail records the list stays empty (it was cleared above) and vtRelDocUsu
            ' keeps its old size.
            J = .NroRegistros(semdCodIdent)
            If J < 1 Then
                Exit Sub
            End If

            ' J + 1 leaves room for slots 1..J, matching list index + 1.
            ReDim vtRelDocUsu(J + 1)

            .CodIdent = semdCodIdent

            ' Level 0 reads the whole set; any other level limits the set by module, access level
            ' and owner.
            If CR77LibLogin.HSIS.UsrNivel = 0 Then
                .TpAcesso = 0
                .TotalSet = True
            Else
                .TpAcesso = 1
                .NroModulo = CR77LibLogin.HSIS.NroModulo
                .NivelAcesso = CR77LibLogin.HSIS.UsrNivel
                .IdDono = CR77LibLogin.HSIS.UsrNome
            End If

            .MontaSet(sListaPerfil)

            I = 0

            Do While .Retorno = 0
                pRelDocUsu.AddItem(.Denominacao)
                vtRelDocUsu(I + 1) = .CodDetal
                I = I + 1
                .LeProximo()
                VBLibrary.VB6Methods.DoEvents6()
            Loop
        End With

        '****
Trata_FimCRaRE:
        Exit Sub

Trata_Erro:
        ' Errors are shown and the list keeps whatever rows were added before the failure.
        I = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Carga Rel. Especiais", 0)
        Resume Trata_FimCRaRE
    End Sub

    ''' <summary>
    ''' Turns the selection formula in SF into an SQL statement in SqlPrinc. Braces are dropped,
    ''' brackets become parentheses, and dates and ranges are rewritten. A SELECT with the
    ''' MATRICULA_EXTERNA columns is then built over every table flagged by sApuraFiltroSelecao. The
    ''' SELECT part is only written when idMatriculaExterna is 1, which sImprimeDireto checks before
    ''' calling.
    ''' </summary>
    Private Sub sMontaSqlExterno()
        Dim I As Integer
        Dim SExterno As String = ""

        On Error GoTo Trata_Erro

        SExterno = ""
        ' Example: "{MATRICULA_EXTERNA.mteCodPessoa} in [1,2]" comes out as
        ' "MATRICULA_EXTERNA.mteCodPessoa in (1,2)".
        Do
            I = I + 1
            If Mid(SF, I, 1) <> "{" And Mid(SF, I, 1) <> "}" Then
                If Mid(SF, I, 1) = "[" Then
                    SExterno = SExterno & "("
                ElseIf Mid(SF, I, 1) = "]" Then
                    SExterno = SExterno & ")"
                Else
                    SExterno = SExterno & (Mid(SF, I, 1))
                End If
            End If
        Loop While I <> VBLibrary.VB6Methods.Len6(SF)
        ' The formula's dates, Date(y,m,d), and its ranges, In ... To ..., become SQL literals and
        ' BETWEEN ... AND ..., since SqlPrinc is run against the database as it stands.
        SExterno = System.Text.RegularExpressions.Regex.Replace(SExterno, "Date\((\d+),(\d+),(\d+)\)", AddressOf fDataSql)
        SExterno = System.Text.RegularExpressions.Regex.Replace(SExterno, " In ('[^']*') To ", " BETWEEN $1 AND ")

        SqlPrinc = ""
        If idMatriculaExterna = 1 Then
            If Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "Select distinct mteCodEmpresa, mteNroFilial, mteNroMatrExterno, "
            SqlPrinc = SqlPrinc & "mteNomeExtenso, mteUltSituacao, mteCodPessoa"
            ' Sorting by lotação needs pfuCodlotacao in the select list, and so also pulls in
            ' PESSOA_FUNC below.
            If Me.opOrdemGeral(2).Value = True Then
                SqlPrinc = SqlPrinc & ",pfuCodlotacao"
            End If
            SqlPrinc = SqlPrinc & " FROM MATRICULA_EXTERNA"
        End If
        If idPessoaFisica = 1 Then
            If Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "PESSOA_FISICA"
        End If
        If idPessoaFunc = 1 Or opOrdemGeral(2).Value = True Then
            If Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "PESSOA_FUNC"
        End If
        If idPessoaFisFunc = 1 Then
            If Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "PESSOA_FIS_FUNC"
        End If
        If idPessoaCandidato = 1 Then
            If Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "PESSOA_CANDIDATO"
        End If
        If idTransferencia = 1 Then
            If Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "HIST_LOTACAO"
        End If
        ' Each join condition ends in "And", so the converted filter appended last closes the
        ' WHERE clause.
        SqlPrinc = SqlPrinc & " WHERE "

        If idPessoaFisica = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pfiCodPessoa And "
        End If
        ' Kept in step with the FROM test above; otherwise PESSOA_FUNC would be listed without a
        ' join and multiply the rows.
        If idPessoaFunc = 1 Or opOrdemGeral(2).Value = True Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pfuCodPessoa And "
        End If
        If idPessoaFisFunc = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pffCodPessoa And "
        End If
        If idPessoaCandidato = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pcaCodPessoa And "
        End If
        If idTransferencia = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = hltCodPessoa And "
        End If
        SqlPrinc = SqlPrinc & SExterno


        '****
Trata_Fim:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "MontaSqlExterno")
        Resume Trata_Fim
    End Sub

    ''' <summary>
    ''' Regex callback that turns a Date(y,m,d) match into a date literal formatted for the
    ''' connected database type.
    ''' </summary>
    Private Function fDataSql(ByVal oMatch As System.Text.RegularExpressions.Match) As String
        Return CR77Lib.oLib.CR_FormatData(DateSerial(CInt(oMatch.Groups(1).Value), CInt(oMatch.Groups(2).Value), CInt(oMatch.Groups(3).Value)), CR77LibLogin.HSIS.BDClasse)
    End Function

    ''' <summary>
    ''' Gives a filter value as an invariant-culture number when it parses with only a sign and a
    ''' decimal point, else as a quoted string with doubled quotes. Examples: " 12 " gives 12, "1,5"
    ''' gives '1,5', and O'Neil gives 'O''Neil'.
    ''' </summary>
    Private Function fValorNumericoFiltro(ByVal sTexto As String) As String
        Dim dValor As Decimal
        If Decimal.TryParse(Trim(sTexto), System.Globalization.NumberStyles.AllowLeadingSign Or System.Globalization.NumberStyles.AllowDecimalPoint, System.Globalization.CultureInfo.InvariantCulture, dValor) Then
            Return dValor.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "'" & Replace(sTexto, "'", "''") & "'"
    End Function

    ''' <summary>
    ''' Builds SF from the options on fEmissDocum and sets the table flags for each table it uses.
    ''' Every clause is added as " and ...", and a leading "and" is stripped at the end when no
    ''' MATRICULA_EXTERNA part came first.
    ''' </summary>
    Private Sub sApuraFiltroSelecao()
        Dim I, TipoCandidato As Short
        Dim CandidatoMat As Boolean
        Dim fDataInicio As Object = Nothing, fDataFim As Object = Nothing, fDataTrans As Object = Nothing
		Dim PrimeiroAcOR As Boolean
		
		On Error GoTo Trata_Erro
		
        ' Flags start at 0 on each call, so only the tables used by this run's filters are joined.
        bFiltroErro = False
        idMatriculaExterna = 0
        idPessoaFisica = 0
        idPessoaFunc = 0
        idPessoaFisFunc = 0
        idPessoaCandidato = 0
        idTransferencia = 0

		'Verifica se o filtro é para emissão de documentos para candidatos ou clientes,mas alguns filtros são válidos para ambos (empresa e filial). Por isso essa seleção começa com '*********'
        If My.Forms.fEmissDocum.opCand(0).Value = True Then
            TipoCandidato = 1
        Else
            TipoCandidato = 0
        End If

		'Verifica se o tipo de registro de seleção é por abrangência ou por lista de colaboradores.
        'Também ja desabilita os filtros que não estão disponíveis para seleção por lista
        'Na primeira montagem de SF o final deve estar aberto para acrescentar outros filtros. 
        'Por isso desconsiderar o problema da leitura antes de fechar com o paruêntese. 
        'Qq dúvida verique essa mesma parte no filtro de seleção de dados para vêr o fechament.
		
        If My.Forms.fEmissDocum.opAbrang(4).Value = True Then
            CandidatoMat = True
        Else
            CandidatoMat = False
        End If
		
        ' When opAbrang(3) is set there is no MATRICULA_EXTERNA part at all, SF starts empty, and
        ' idMatriculaExterna stays 0.
        If My.Forms.fEmissDocum.opAbrang(3).Value = False Then
            SF = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' and {MATRICULA_EXTERNA.mteCandidato} = " & CStr(TipoCandidato)

            ' The filial filter is skipped for opAbrang(0) and for selection by person list.
            If My.Forms.fEmissDocum.opAbrang(0).Value = False And CandidatoMat = False Then
                SF = SF & " and {MATRICULA_EXTERNA.mteNroFilial} = " & fValorNumericoFiltro(My.Forms.fEmissDocum.cbFilial.Text)
            End If

            If (My.Forms.fEmissDocum.opAbrang(2).Value = True Or My.Forms.fEmissDocum.ckTpPess.Value = 0) And CandidatoMat = False Then
                SF = SF & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_dusCodAgrupMatr & "'"
            End If
            If My.Forms.fEmissDocum.opAbrang(2).Value = True Then
                ' Inclusive range between the two registration number fields.
                SF = SF & " and {MATRICULA_EXTERNA.mteNroMatrExterno} >= " & fValorNumericoFiltro(My.Forms.fEmissDocum.txNroMatric.Text)
                SF = SF & " and {MATRICULA_EXTERNA.mteNroMatrExterno} <= " & fValorNumericoFiltro(My.Forms.fEmissDocum.txNroMatricF.Text)
            End If
            If My.Forms.fEmissDocum.chkSomenteAtivos.Value = 1 And CandidatoMat = False Then
                SF = SF & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
            End If
            If My.Forms.fEmissDocum.opAbrang(4).Value = True Then
                ' The square brackets become parentheses in sMontaSqlExterno; the report engine
                ' reads them as a list.
                SF = SF & " and {MATRICULA_EXTERNA.mteCodPessoa} in [" & P_sListaCodPessoa & "]"
            End If
            ' Builds one OR group from the selected people, for example " and ({...mteCodPessoa}=4
            ' or {...mteCodPessoa}=9) ". If nothing is selected, no clause is added.
            If My.Forms.fEmissDocum.opAbrang(5).Value = True Then
                PrimeiroAcOR = False
                If My.Forms.fEmissDocum.LstColab.SelCount > 0 Then
                    For I = 0 To My.Forms.fEmissDocum.LstColab.ListCount - 1
                        If My.Forms.fEmissDocum.LstColab.Selected(I) = True Then
                            If PrimeiroAcOR = False Then
                                SF = SF & " and ({MATRICULA_EXTERNA.mteCodPessoa}=" & My.Forms.fEmissDocum.LstColab.ItemData(I)
                                PrimeiroAcOR = True
                            Else
                                SF = SF & " or {MATRICULA_EXTERNA.mteCodPessoa}=" & My.Forms.fEmissDocum.LstColab.ItemData(I)
                            End If
                        End If
                    Next
                    If PrimeiroAcOR = True Then
                        SF = SF & ") "
                    End If
                End If
            End If
            idMatriculaExterna = 1
        Else
            SF = ""
        End If

		'********************
		
		If My.Forms.fEmissDocum.txEstCivil.Text <> "" Then
            ' Quotes are doubled so a typed apostrophe can't end the literal.
            SF = SF & " and {PESSOA_FISICA.pfiEstadoCivil} = '" & Replace(My.Forms.fEmissDocum.txEstCivil.Text, "'", "''") & "'"
			idPessoaFisica = 1
		End If
		
		If My.Forms.fEmissDocum.txNacional.Text <> "" Then
            SF = SF & " and {PESSOA_FISICA.pfiNacionalidade} = '" & Replace(My.Forms.fEmissDocum.txNacional.Text, "'", "''") & "'"
			idPessoaFisica = 1
		End If
		
		If My.Forms.fEmissDocum.txGrauInstr.Text <> "" Then
            SF = SF & " and {PESSOA_FISICA.pfiGrauInstrucao} = '" & Replace(My.Forms.fEmissDocum.txGrauInstr.Text, "'", "''") & "'"
			idPessoaFisica = 1
		End If
		
		' opSexo(0) filters for '1' and opSexo(1) for '0'; with neither set, no sex filter is
		' added.
		If My.Forms.fEmissDocum.opSexo(0).Value = True Or My.Forms.fEmissDocum.opSexo(1).Value = True Then
			If My.Forms.fEmissDocum.opSexo(0).Value = True Then
                SF = SF & " and {PESSOA_FISICA.pfiSexo} = '1'"
			Else
                SF = SF & " and {PESSOA_FISICA.pfiSexo} = '0'"
			End If
			idPessoaFisica = 1
		End If

		'********************
		
		If My.Forms.fEmissDocum.txLotacao.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuCodLotacao} = '" & Replace(My.Forms.fEmissDocum.txLotacao.Text, "'", "''") & "'"
			idPessoaFunc = 1
		End If

		If My.Forms.fEmissDocum.txSindicato.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffCodSindicato} = '" & Replace(My.Forms.fEmissDocum.txSindicato.Text, "'", "''") & "'"
			idPessoaFisFunc = 1
		End If
		
		If My.Forms.fEmissDocum.txCargo.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffCodCargo} = '" & Replace(My.Forms.fEmissDocum.txCargo.Text, "'", "''") & "'"
			idPessoaFisFunc = 1
		End If

		If My.Forms.fEmissDocum.txHorario.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffCodHorario} = '" & Replace(My.Forms.fEmissDocum.txHorario.Text, "'", "''") & "'"
			idPessoaFisFunc = 1
		End If
		
		If My.Forms.fEmissDocum.txBancoPagto.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuCodBancoPgto} = '" & Replace(My.Forms.fEmissDocum.txBancoPagto.Text, "'", "''") & "'"
			idPessoaFunc = 1
		End If
		
		If My.Forms.fEmissDocum.txTpSal.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuTipoSalario} = '" & Replace(My.Forms.fEmissDocum.txTpSal.Text, "'", "''") & "'"
			idPessoaFunc = 1
		End If

		If My.Forms.fEmissDocum.txCodRecebimento.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuCodRecebimento} = '" & Replace(My.Forms.fEmissDocum.txCodRecebimento.Text, "'", "''") & "'"
			idPessoaFunc = 1
		End If

		If My.Forms.fEmissDocum.txTpBenef.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffTipoBeneficiario} = '" & Replace(My.Forms.fEmissDocum.txTpBenef.Text, "'", "''") & "'"
			idPessoaFisFunc = 1
		End If
		
		' Only the start field is tested; the end date is read from txeDataFinal and used as the
		' upper bound of the In ... To range.
		If My.Forms.fEmissDocum.txeDataInicio.Text <> "" Then
			fDataInicio = My.Forms.fEmissDocum.txeDataInicio.FormattedText
            fDataFim = My.Forms.fEmissDocum.txeDataFinal.FormattedText

            SF = SF & " and {PESSOA_FUNC.pfuDtInicioContrato} In Date(" & Year(fDataInicio) & "," & Month(fDataInicio) & "," & DateAndTime.Day(fDataInicio) & ")"
            SF = SF & " To Date(" & Year(fDataFim) & "," & Month(fDataFim) & "," & DateAndTime.Day(fDataFim) & ")"

			idPessoaFunc = 1
		End If
		
		If My.Forms.fEmissDocum.CbTipoMov.Text <> "" Then
            fDataTrans = My.Forms.fEmissDocum.MskDtTransfInic.FormattedText
            fDataFim = My.Forms.fEmissDocum.MskDtTransfFim.FormattedText

            ' The start bound is optional, but the end bound is always added, so the end date must
            ' hold a valid date.
            If IsDate(fDataTrans) Then
                SF = SF & " and {HIST_LOTACAO.hltDataEntrada} >= "
                SF = SF & " Date(" & Year(fDataTrans) & "," & Month(fDataTrans) & "," & DateAndTime.Day(fDataTrans) & ")"
            End If
            SF = SF & " and {HIST_LOTACAO.hltDataEntrada} <= "
            SF = SF & " Date(" & Year(fDataFim) & "," & Month(fDataFim) & "," & DateAndTime.Day(fDataFim) & ")"
			idTransferencia = 1
		End If

		'********************

		'Os filtros a seguir servem apenas para Relatório de Visualização

		If My.Forms.fEmissDocum.txCargoPret.Text <> "" Then
            ' These candidate fields compare as numbers when the text parses, through
            ' fValorNumericoFiltro.
            SF = SF & " and {PESSOA_CANDIDATO.pcaCodCargoPretend} = " & fValorNumericoFiltro(My.Forms.fEmissDocum.txCargoPret.Text)
			idPessoaCandidato = 1
		End If

		If My.Forms.fEmissDocum.txCargoAlt.Text <> "" Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaCodCargoAltern} = " & fValorNumericoFiltro(My.Forms.fEmissDocum.txCargoAlt.Text)
			idPessoaCandidato = 1
		End If

		If My.Forms.fEmissDocum.ckDispViagem.Value = 1 Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaDispViagem} = 1"
			idPessoaCandidato = 1
		End If

		If My.Forms.fEmissDocum.ckTransCid.Value = 1 Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaTransfCidade} = 1"
			idPessoaCandidato = 1
		End If
		
		If My.Forms.fEmissDocum.ckTransEst.Value = 1 Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaTransfEstado} = 1"
			idPessoaCandidato = 1
		End If
		
		If My.Forms.fEmissDocum.ckTransPais.Value = 1 Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaTransfPais} = 1"
			idPessoaCandidato = 1
		End If

		If My.Forms.fEmissDocum.ckSitAtual.Value = 1 Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaEmpregado} = 0"
			idPessoaCandidato = 1
		End If

        ' Example: " and {PESSOA_FISICA.pfiSexo} = '1'" is trimmed, and Mid from position 5 skips
        ' "and " to leave "{PESSOA_FISICA.pfiSexo} = '1'".
        If VB.Left(UCase(Trim(SF)), 3) = "AND" Then
            SF = Mid(Trim(SF), 5)
        End If

Trata_Fim:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Trata_Erro: 
        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "MontaSqlExterno")
        ' Tells the print routines to stop; SF may be only partly built here.
        bFiltroErro = True
        Resume Trata_Fim
	End Sub

	''' <summary>
	''' The print order options and the direct-print frames apply only to per-person output. Keeping
	''' the original list order makes sense only for selection by person list (opAbrang(4)).
	''' </summary>
	Private Sub ckImagemRel_Click() Handles ckImagemRel.Click
		If Me.ckImagemRel.Value = 1 Then
            Me.frOrdImpressaoGeral.Enabled = True
            Me.frOrdImpressaoColab.Enabled = True
			If My.Forms.fEmissDocum.opAbrang(4).Value = True Then
                Me.chkOrdemOriginal.Enabled = True
			Else
                Me.chkOrdemOriginal.Enabled = False
			End If
		Else
            Me.frOrdImpressaoGeral.Enabled = False
            Me.frOrdImpressaoColab.Enabled = False
            Me.chkOrdemOriginal.Enabled = False
		End If
	End Sub
	
	Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
		Dim I As Short
		
        For I = 0 To Me.lstRelDocUsu.ListCount - 1
            Me.lstRelDocUsu.Selected(I) = False
		Next I
	End Sub
	
	''' <summary>
	''' Prints each selected report once per person returned by the SQL built from SF, narrowing
	''' each run to that person's mteCodPessoa. With selection by person list and original order
	''' checked, people are visited in the order of P_sListaCodPessoa by re-running the query once
	''' per list entry.
	''' </summary>
	Private Sub sImprimeDireto()
		Dim I As Short
		Dim J As Short
		Dim K As Short
		Dim sNomeArqRel As String = ""
        Dim sSelFormula1 As String = ""

        Dim J1 As Short
        Dim iPosLista As Short
        Dim Found As Boolean
        Dim AL As Object = Nothing
        Dim rDetUsu As ADODB.Recordset
        Dim sCustomID As String

        Dim vStackRetorno As New Stack(Of Integer)
        Dim iFormula As Integer
        Dim ErrorReturn As Integer

        On Error GoTo L_CRErro

        If Me.txCodAssunto.Text = "" Then
            oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
            Me.cmdPlist(0).SetFocus()
            Exit Sub
        End If

        sApuraFiltroSelecao()
        If bFiltroErro Then Exit Sub
        ' Direct printing needs at least one filter, so an empty SF stops here.
        If Trim(SF) = "" Then
            VBLibrary.VB6Methods.MsgBox6("Em função de não ter sido usado nenhum dos filtros de seleção disponíveis," & " não pode ser utilizada a opção de envio direto para a impressora", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        ' The SQL in sMontaSqlExterno is built around MATRICULA_EXTERNA, so it can't be formed
        ' without that table.
        If idMatriculaExterna = 0 Then
            VBLibrary.VB6Methods.MsgBox6("Em função do Cadatro de Matrículas (MATRICULA_EXTERNA) não ter sido usado" & " nos filtros de seleção disponíveis," & " não pode ser utilizada a opção de envio direto para a impressora", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        sMontaSqlExterno()

        ' The general order leaves a trailing comma that the person order below closes. For
        ' example, opOrdemGeral(1) with opOrdemColab(0) gives "ORDER BY mteCodEmpresa,
        ' mteNroFilial, mteNomeExtenso ASC".
        If opOrdemGeral(0).Value = True Then
            If idMatriculaExterna = 1 Then
                SqlPrinc = SqlPrinc & " ORDER BY "
                SqlPrinc = SqlPrinc & " mteCodEmpresa, "
            End If
        ElseIf opOrdemGeral(1).Value = True Then
            If idMatriculaExterna = 1 Then
                SqlPrinc = SqlPrinc & " ORDER BY "
                SqlPrinc = SqlPrinc & " mteCodEmpresa, mteNroFilial, "
            End If
        ElseIf opOrdemGeral(2).Value = True Then
            SqlPrinc = SqlPrinc & " ORDER BY "
            SqlPrinc = SqlPrinc & " mteCodEmpresa, mteNroFilial, pfuCodLotacao, "
        End If

        If opOrdemColab(0).Value = True Then
            If idMatriculaExterna = 1 Then
                SqlPrinc = SqlPrinc & " mteNomeExtenso ASC "
            End If
        Else
            If idMatriculaExterna = 1 Then
                SqlPrinc = SqlPrinc & " mteNroMatrExterno ASC "
            End If
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        rDetUsu = CR77LibLogin.HSIS.BDConexao.Execute(SqlPrinc)

        ' No matching people: the message is shown and nothing is printed.
        If rDetUsu.EOF Then
            oErr.CR_Msg(289, MsgBoxStyle.Critical, "Crítica")
            rDetUsu.Close()
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' AL holds the person codes in the order they were listed, and iPosLista is the next
        ' position to visit.
        If My.Forms.fEmissDocum.opAbrang(4).Value = True And Me.chkOrdemOriginal.Value = 1 Then
            AL = VBLibrary.VB6Methods.Split6(P_sListaCodPessoa, ",", -1, CompareMethod.Binary)
            iPosLista = 0
        End If

        ' In normal mode this loop runs once; in list-order mode it makes one pass over the
        ' recordset per list entry.
        Do
            If My.Forms.fEmissDocum.opAbrang(4).Value = True And chkOrdemOriginal.Value = 1 Then
                ' From the second pass on, the query is run again so the recordset starts over at
                ' its first row.
                If iPosLista > 0 And iPosLista <= VBLibrary.VB6ArrayMethods.UBound6(AL, 1) Then
                    rDetUsu.Close()
                    rDetUsu = CR77LibLogin.HSIS.BDConexao.Execute(SqlPrinc)
                End If
                For I = iPosLista To CShort(VBLibrary.VB6ArrayMethods.UBound6(AL, 1))
                    iPosLista = I + 1
                    Exit For
                Next
                If I > VBLibrary.VB6ArrayMethods.UBound6(AL, 1) Then
                    Exit Do
                End If
            End If
            Do While rDetUsu.EOF = False
                ' In list-order mode only the row for the current list entry AL(I) is printed, and
                ' the other rows are skipped.
                If Not (My.Forms.fEmissDocum.opAbrang(4).Value = True And chkOrdemOriginal.Value = 1) OrElse rDetUsu.Fields("mteCodPessoa").Value = CInt(AL(I)) Then
                    J1 = 0
                    J = 0
                    Found = False
                    ' List index K maps to code slot K + 1 in vtRelDocUsu.
                    For K = 0 To Me.lstRelDocUsu.ListCount - 1
                        If lstRelDocUsu.Selected(K) = True Then
                            J = J + 1
                            J1 = 0
                            '**********************************************''
ReexecRel:
                            Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")

                            semdCodRelat = vtRelDocUsu(K + 1)
                            Found = True
                            sNomeArqRel = CR77Lib.oModObj.CR_f76GetNomeExtRel(semdCodIdent, semdCodRelat)

                            Report1.SubreportToChange = ""
                            Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

                            If Me.ckImagemRel.Value = 1 Then
                                ' The filter is narrowed to the current person, so each run prints
                                ' only that person's documents.
                                sSelFormula1 = SF & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & rDetUsu.Fields("mteCodPessoa").Value
                            End If
                            Report1.SelectionFormula = sSelFormula1

                            ' Formula slots 0..14 carry the company name, the company code and the
                            ' P_Emp* values for the report.
                            If J1 = 0 Then
                                Report1.SetFormula("NomEmpr= '" & CR77LibLogin.HSIS.NomeEmpresa & "'", 0)
                                Report1.SetFormula("I_sCodEmp= '" & CR77LibLogin.HSIS.CodEmpresa & "'", 1)

                                Report1.SetFormula("P_EmpLotac= '" & P_EmpLotac & "'", 2)
                                Report1.SetFormula("P_EmpCCusto= '" & P_EmpCCusto & "'", 3)
                                Report1.SetFormula("P_EmpCargo= '" & P_EmpCargo & "'", 4)
                                Report1.SetFormula("P_EmpTabSalar= '" & P_EmpTabSalar & "'", 5)
                                Report1.SetFormula("P_EmpPrest= '" & P_EmpPrest & "'", 6)
                                Report1.SetFormula("P_EmpPlnContbl= '" & P_EmpPlnContbl & "'", 7)
                                Report1.SetFormula("P_EmpRubrica= '" & P_EmpRubrica & "'", 8)
                                Report1.SetFormula("P_EmpTpFolha= '" & P_EmpTpFolha & "'", 9)
                                Report1.SetFormula("P_EmpHorar= '" & P_EmpHorar & "'", 10)
                                Report1.SetFormula("P_EmpBenef= '" & P_EmpBenef & "'", 11)
                                Report1.SetFormula("P_EmpEquip= '" & P_EmpEquip & "'", 12)
                                Report1.SetFormula("P_EmpExMed= '" & P_EmpExMed & "'", 13)
                                Report1.SetFormula("P_EmpCurso= '" & P_EmpCurso & "'", 14)

                                sCustomID = CR77LibLogin.HSIS.CustomID
                                ' For this CustomID, and when a transfer filter was used, slot 14
                                ' is overwritten with the transfer start date text in place of
                                ' P_EmpCurso.
                                If sCustomID = "CST0003" Then
                                    If Me.idTransferencia = 1 Then
                                        Report1.SetFormula("sDataInicio = '" & My.Forms.fEmissDocum.MskDtTransfInic.FormattedText & "'", 14)
                                    End If
                                End If
                            End If

                            Report1.Destination = 7
                            Report1.ReportFileName = sNomeArqRel

                            '******************************************************''
                            If Not Report1.Exporta(False) Then
                                Select Case Report1.CodErro
                                    Case 20504
                                        oErr.CR_Msg(218, MsgBoxStyle.Critical, "Impressão")
                                    Case 20506
                                        oErr.CR_Msg(216, MsgBoxStyle.Critical, "Impressão")
                                    ' On the first 20510, all 15 formula slots are cleared and the
                                    ' report is run again without them. A second 20510 only shows
                                    ' a message.
                                    Case 20510
                                        If J1 = 0 Then
                                            For iFormula = 0 To 14
                                                Report1.SetFormula("", iFormula)
                                            Next
                                            J1 = 1
                                            GoTo ReexecRel
                                        Else
                                            oErr.CR_Msg(217, MsgBoxStyle.Information, "Impressão")
                                        End If
                                    Case Else
                                        J = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                                End Select
                            End If
                        End If
                    Next
                End If

                rDetUsu.MoveNext()
                VBLibrary.VB6Methods.DoEvents6()
            Loop
            ' Found is reset for each matching row, so this message appears when no report in the
            ' list was selected.
            If Found = False Then
                oErr.CR_Msg(394, MsgBoxStyle.Critical, "Crítica")
            End If
        Loop While My.Forms.fEmissDocum.opAbrang(4).Value = True And chkOrdemOriginal.Value = 1
        rDetUsu.Close()

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L_CRErro:
        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        ' The recordset may still be open when an error jumps here, so it is closed only if its
        ' state is open.
        If Not rDetUsu Is Nothing AndAlso rDetUsu.State = ADODB.ObjectStateEnum.adStateOpen Then rDetUsu.Close()
        Exit Sub

ExecAposErro:
        iFormula = 0
        Do
            Report1.SetFormula("", iFormula)
            iFormula += 1
        Loop While iFormula <= 14
        If vStackRetorno.Count = 0 Then
            Err.Raise(3)
        End If
        ErrorReturn = vStackRetorno.Pop()
    End Sub

    ''' <summary>
    ''' Runs each selected report once with the whole filter SF as its selection formula, so the
    ''' engine itself picks the people. Selection is capped at 10 reports, and no SQL is built on
    ''' this path.
    ''' </summary>
    Private Sub sImprime()
        Dim I As Short
        Dim J As Short
        Dim sNomeArqRel As String = ""

        Dim sCustomID As String
        Dim vStackRetorno As New Stack(Of Integer)
        Dim iFormula As Integer
		
        On Error GoTo L_CRErro

        If Me.txCodAssunto.Text = "" Then
            oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
            Me.cmdPlist(0).SetFocus()
            Exit Sub
        End If

		'Apura todos os filtros digitados na tela que não começam com * para concatenar a string SF, que já segue parcialmente formada do frm 77DocUsuOpcSel (opções de seleção).
        'Essa subrotina também dispara a seleção, por isso continua executando mesmo já existindo valor na string SF, vindo das opções de seleção.
        sApuraFiltroSelecao()
        If bFiltroErro Then Exit Sub
		
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

		'Prepara o agente Crystal
		Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")

		J = 0 
        Dim Found As Boolean = False
        For I = 0 To Me.lstRelDocUsu.ListCount - 1
			If lstRelDocUsu.Selected(I) = True Then
                J = J + 1
                ' The cap counts selected reports as they are met, so the first 10 have already
                ' run when the message appears.
                If Me.ckImagemRel.Value = 0 AndAlso J > 10 Then
                    VBLibrary.VB6Methods.MsgBox6("No máximo 10 relatórios podem ser selecionados!", MsgBoxStyle.Critical, "Crítica")
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If
                Dim J1 As Short 'Variável para controlar o TotalSet
				J1 = 0
' The retry target for error 20510; J1 stays 1 on the retry so the formula fields are left
' cleared.
ExecAposErro:
				Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")
				
				semdCodRelat = vtRelDocUsu(I + 1)
                Found = True
				sNomeArqRel = CR77Lib.oModObj.CR_f76GetNomeExtRel(semdCodIdent, semdCodRelat)
				
				Report1.SubreportToChange = ""
                Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

                ' SF may be empty here, in which case the report runs with no selection formula.
                Report1.SelectionFormula = SF

                If J1 = 0 Then
                    Report1.SetFormula("NomEmpr= '" & CR77LibLogin.HSIS.NomeEmpresa & "'", 0)
                    Report1.SetFormula("I_sCodEmp= '" & CR77LibLogin.HSIS.CodEmpresa & "'", 1)

                    Report1.SetFormula("P_EmpLotac= '" & P_EmpLotac & "'", 2)
                    Report1.SetFormula("P_EmpCCusto= '" & P_EmpCCusto & "'", 3)
                    Report1.SetFormula("P_EmpCargo= '" & P_EmpCargo & "'", 4)
                    Report1.SetFormula("P_EmpTabSalar= '" & P_EmpTabSalar & "'", 5)
                    Report1.SetFormula("P_EmpPrest= '" & P_EmpPrest & "'", 6)
                    Report1.SetFormula("P_EmpPlnContbl= '" & P_EmpPlnContbl & "'", 7)
                    Report1.SetFormula("P_EmpRubrica= '" & P_EmpRubrica & "'", 8)
                    Report1.SetFormula("P_EmpTpFolha= '" & P_EmpTpFolha & "'", 9)
                    Report1.SetFormula("P_EmpHorar= '" & P_EmpHorar & "'", 10)
                    Report1.SetFormula("P_EmpBenef= '" & P_EmpBenef & "'", 11)
                    Report1.SetFormula("P_EmpEquip= '" & P_EmpEquip & "'", 12)
                    Report1.SetFormula("P_EmpExMed= '" & P_EmpExMed & "'", 13)
                    Report1.SetFormula("P_EmpCurso= '" & P_EmpCurso & "'", 14)

                    sCustomID = CR77LibLogin.HSIS.CustomID
                    If sCustomID = "CST0003" Then
                        If Me.idTransferencia = 1 Then
                            Report1.SetFormula("sDataInicio = '" & My.Forms.fEmissDocum.MskDtTransfInic.FormattedText & "'", 14)
                        End If
                    End If
                End If

                Report1.ReportFileName = sNomeArqRel

                ' J, the running count of selected reports, is passed to Action with each run.
                If Not Report1.Action(J) Then
                    Select Case Report1.CodErro
                        Case 20504
                            oErr.CR_Msg(218, MsgBoxStyle.Critical, "Impressão")
                        Case 20506
                            oErr.CR_Msg(216, MsgBoxStyle.Critical, "Impressão")
                        ' On the first 20510, all 15 formula slots are cleared and the same report
                        ' is run again; a second 20510 only shows a message.
                        Case 20510
                            If J1 = 0 Then
                                For iFormula = 0 To 14
                                    Report1.SetFormula("", iFormula)
                                Next
                                J1 = 1
                                GoTo ExecAposErro
                            Else
                                oErr.CR_Msg(217, MsgBoxStyle.Information, "Impressão")
                            End If
                        Case Else
                            J1 = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
                    End Select
                End If
            End If
        Next I
        If Found = False Then
            oErr.CR_Msg(394, MsgBoxStyle.Critical, "Crítica")
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L_CRErro:
        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Impressão")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
	
	''' <summary>
	''' Opens the PL1 picklist over RELDOC_HEADER to choose a report category. The choice arrives
	''' later in PL1_Change with the same Index.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.DBConexao)
            .Tipo = crPlCategRelatorios
            .Indice = Index
			Select Case Index
				Case 0
					.Titulo = "Categoria Relatórios"
					.Campo1 = "rlhCodident"
					.Campo2 = "rlhDenominacao"
					.Sql = "RELDOC_HEADER"
					.SqlOrdCod = "ORDER BY rlhCodident ASC"
			End Select
			.Ativa()
		End With
	End Sub
	
    Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
        Dim I As Short
		
        For I = 0 To Me.lstRelDocUsu.ListCount - 1
            Me.lstRelDocUsu.Selected(I) = True
        Next I
    End Sub

	''' <summary>
	''' "IMPRIME" prints per person through sImprimeDireto when ckImagemRel is checked, else as one
	''' run per report through sImprime.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		Dim I As Short

		On Error GoTo Trata_Erro
		
		Select Case Button.Key

			Case "SAI" 
                VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                If Me.ckImagemRel.Value = 1 Then
                    Call sImprimeDireto()
                Else
                    Call sImprime()
                End If
                Exit Select
        End Select
        Exit Sub

Trata_Erro:
        I = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
    End Sub
	
	''' <summary>
	''' Sets up help, centering and the toolbar, and gives oRelDet its connection and database type
	''' before any category is picked.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		Call CR77Lib.setaHelpContextID(Me)
		
		Call CR77LibView.CR_s76CenterForm(Me)
		
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        CR77LibLogin.SetaConexao(oRelDet.BD)
        oRelDet.TipoBanco = CR77LibLogin.HSIS.BDClasse

        ' Replaces the instance created by the field initializer, so the one set up here is the
        ' one every print uses.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Emissão de Documentos")
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
	End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
	
    ''' <summary>
    ''' Status False means the picklist was closed without a choice, so only the cursor is reset.
    ''' Otherwise the category code and text are stored and the report list is reloaded for it.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                Me.txCodAssunto.Text = Me.PL1.Retorno2
                semdCodIdent = Me.PL1.Retorno1
                Call sCarregaRelEspecial(Me.lstRelDocUsu)
        End Select

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
