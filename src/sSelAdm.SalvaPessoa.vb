' Saves the admission screen's person data to the database, reads one person's joined records and
' lists search criteria in a grid. sSalvaPessoaFis checks whether a PESSOA_FISICA row exists for
' the person code held in S_ZenbeTra. It then builds a single INSERT or UPDATE from the oPreCadAdm
' values plus the form's NroCamisa, Fumante and TipoDeficiencia, and records the outcome in the
' SalvaPessoaFis field. sSalvaPessoaPes copies the same oPreCadAdm values into oPes and lets that
' object save itself. lfBuscaDados leaves its query result in the shared dset field, and
' sMostraGrid walks oPesqAdm's criteria into grcot one row at a time.
Option Strict Off
Option Explicit On

Partial Friend Class sSelAdm
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Class-level recordset that lfBuscaDados fills and leaves open for later reads;
	''' sSalvaPessoaFis declares a local dset of its own that hides this one.
	''' </summary>
	Dim dset As ADODB.Recordset
	''' <summary>
	''' Outcome of the last sSalvaPessoaFis call: 0 once the write statement has run, 1 when the
	''' existence check or the error handler stops the save.
	''' </summary>
	Dim SalvaPessoaFis As Short
	''' <summary>
	''' NroCamisa and Fumante are written as they stand into pfiNroCamisa and pfiFumante by both the
	''' INSERT and the UPDATE, so they must be set before sSalvaPessoaFis runs.
	''' </summary>
	Dim NroCamisa As Short
	Dim Fumante As Short
	
	
	''' <summary>
	''' pModo 1 inserts a new PESSOA_FISICA row; any other value updates the existing row. The
	''' existence check runs first, so a save can never create a duplicate row or update a row that
	''' is not there.
	''' </summary>
	Private Function sSalvaPessoaFis(ByVal pModo As Short) As Short
		Dim SQL As String
		' Local recordset used only for the existence check; ProcError closes it on every exit
		' path.
		Dim dset As ADODB.Recordset
		
		On Error GoTo TrataErro
		
		'BUSCA OS DADOS NA TABELA PESSOA_FISICA
		SQL = "SELECT * FROM PESSOA_FISICA WHERE pfiCodPessoa=" & CStr(S_ZenbeTra.P_colCodPessoa)
		' Only EOF is inspected here; none of the row's values are read.
		dset = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)
		
		' For example, pModo 2 with no stored row shows message 423 and writes nothing, while
		' pModo 1 with a stored row shows message 15; both cases set the flag to 1 and jump
		' straight to cleanup.
		If dset.EOF Then
			If pModo <> 1 Then
				Call oErr.CR_Msg(423, 16, "Edição")
				SalvaPessoaFis = 1
				GoTo ProcError
			End If
		Else
			If pModo = 1 Then
				Call oErr.CR_Msg(15, 16, "Inclusão")
				SalvaPessoaFis = 1
				GoTo ProcError
			End If
		End If
		
' The error handler resumes here when it returns 4, so the INSERT or UPDATE text is rebuilt and
' executed again.
ProcInclui: 
		' Both branches write the same set of columns, so a new field has to be added to both to
		' keep inserts and updates in step.
		If pModo = 1 Then
			' The column list and the VALUES list are matched by position, so a column added here
			' needs its value appended at the same place below.
			SQL = "INSERT INTO PESSOA_FISICA"
			SQL = SQL & "(pfiCodPessoa,pfiDataNascim,pfiLocalNascim,pfiEstadoNascim,"
			SQL = SQL & "pfiEstadoCivil,pfiNacionalidade,pfiGrauInstrucao,pfiSexo,"
			SQL = SQL & "pfiProfissao,pfiNroRegProfis,pfiProfisNomeConselho,pfiProfisSiglaConselho,"
			SQL = SQL & "pfiProfisRegiaoConselho,pfiNomeMae,pfiProfissaoMae,pfiNacionalMae,"
			SQL = SQL & "pfiNomePai,pfiProfissaoPai,pfiNacionalPai,pfiDINumero,pfiDIDtEmissao,"
			SQL = SQL & "pfiDIOrgaoEmissor,pfiDIEstado,pfiPISNumeroDigito,pfiPISDtCadastram,"
			SQL = SQL & "pfiPISCodBanco,pfiPISDescrBanco,pfiCPFNumeroDigito,pfiCTPSNumero,pfiCTPSSerie,"
			SQL = SQL & "pfiCTPSDtEmissao,pfiCTPSEstado,pfiTENumero,pfiTEZona,pfiTESecao,pfiTEDtEmissao,"
			SQL = SQL & "pfiTEEstado,pfiCMNumero,pfiCMEspecie,pfiCMCategoria,pfiCMTpDispensa,pfiCMDtEmissao,"
			SQL = SQL & "pfiCMEstado,pfiCNHNumero,pfiCNHCategoria,pfiCNHDtVencimento,pfiEstrangCartNro,"
			SQL = SQL & "pfiEstrangRENro,pfiDecreto,pfiNaturalizado,pfiCasadoBras,pfiTpVisto,pfiDtChegada,"
			SQL = SQL & "pfiVenctoVisto,pfiVenctoCTPS,pfiVenctoDI,pfiFisAltura,pfiFisPeso,pfiFisCorCabelo,"
			SQL = SQL & "pfiFisCorOlhos,pfiManequim,pfiNumeroCalcado,pfiTpFtrSangue,pfiDoador,"
			SQL = SQL & "pfiDataUltimaDoacao,pfiDeficFisico,pfiNroCamisa,pfiFumante,pfiTipoDeficiencia)"
			SQL = SQL & " VALUES ( "
			SQL = SQL & S_ZenbeTra.P_colCodPessoa & ","
			' The birth date is always passed through CR_FormatDataEdit and is never turned into
			' NULL, unlike the other dates.
			SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.DataNascim, CR77LibLogin.HSIS.BDClasse, "") & ","
			' Text fields go through CR_fCheckTexto and are wrapped in single quotes, so an empty
			' text is stored as '' rather than NULL.
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.LocalNascim) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.EstadoNascim) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.EstadoCivil) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.Nacionalidade) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.GrauInstrucao) & "',"
			' CBool turns any nonzero Sexo into '1' and zero into '0', and the column receives
			' that value as quoted text.
			SQL = SQL & "'" & If(CBool(oPreCadAdm.Sexo), "1", "0") & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.Profissao) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.NroRegProfis) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.ProfisNomeConselho) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.ProfisSiglaConselho) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.ProfisRegiaoConselho) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.NomeMae) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.ProfissaoMae) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.NacionalMae) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.NomePai) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.ProfissaoPai) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.NacionalPai) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.DINumero) & "',"
			' DIDtEmissao and PISDtCadastram are trimmed before the blank test, so a value of only
			' spaces becomes NULL. The later dates are compared with "" directly, so spaces there
			' still reach CR_FormatDataEdit.
			If Trim(oPreCadAdm.DIDtEmissao) = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.DIDtEmissao, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.DIOrgaoEmissor) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.DIEstado) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.PISNumeroDigito) & "',"
			If Trim(oPreCadAdm.PISDtCadastram) = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.PISDtCadastram, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.PISCodBanco) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.PISDescrBanco) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CPFNumeroDigito) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CTPSNumero) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CTPSSerie) & "',"
			If oPreCadAdm.CTPSDtEmissao = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.CTPSDtEmissao, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CTPSEstado) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.TENumero) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.TEZona) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.TESecao) & "',"
			If oPreCadAdm.TEDtEmissao = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.TEDtEmissao, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.TEEstado) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CMNumero) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CMEspecie) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CMCategoria) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CMTpDispensa) & "',"
			If oPreCadAdm.CMDtEmissao = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.CMDtEmissao, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CMEstado) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CNHNumero) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.CNHCategoria) & "',"
			If oPreCadAdm.CNHDtVencimento = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.CNHDtVencimento, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.EstrangCartNro) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.EstrangRENro) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.Decreto) & "',"
			' Naturalizado and CasadoBras are written unquoted through CStr, so whatever number
			' they hold is stored as it is.
			SQL = SQL & CStr(oPreCadAdm.Naturalizado) & ","
			SQL = SQL & CStr(oPreCadAdm.CasadoBras) & ","
			' Any nonzero TpVisto is stored as 1 and zero as 2. For example, 0 gives 2 and -1
			' gives 1.
			SQL = SQL & CStr(If(oPreCadAdm.TpVisto <> 0, 1, 2)) & ","
			If oPreCadAdm.DtChegada = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.DtChegada, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			If oPreCadAdm.VenctoVisto = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.VenctoVisto, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			If oPreCadAdm.VenctoCTPS = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.VenctoCTPS, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			If oPreCadAdm.VenctoDI = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.VenctoDI, CR77LibLogin.HSIS.BDClasse, "") & ","
			End If
			If Trim(oPreCadAdm.FisAltura) = "" Then
				SQL = SQL & "NULL,"
			Else
				' Height, weight and shoe size pass through CR_DesformatVlr before insertion,
				' while Manequim is written through CStr alone.
				SQL = SQL & oLib.CR_DesformatVlr(oPreCadAdm.FisAltura) & ","
			End If
			If Trim(oPreCadAdm.FisPeso) = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_DesformatVlr(oPreCadAdm.FisPeso) & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.FisCorCabelo) & "',"
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.FisCorOlhos) & "',"
			If Trim(oPreCadAdm.Manequim) = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & CStr(oPreCadAdm.Manequim) & ","
			End If
			If Trim(oPreCadAdm.NumeroCalcado) = "" Then
				SQL = SQL & "NULL,"
			Else
				SQL = SQL & oLib.CR_DesformatVlr(oPreCadAdm.NumeroCalcado) & ","
			End If
			SQL = SQL & "'" & oLib.CR_fCheckTexto(oPreCadAdm.TpFtrSangue) & "',"
			' A donor (any nonzero Doador) is stored as 1 and a non-donor as 0, as the person screens read it.
			SQL = SQL & CStr(If(oPreCadAdm.Doador <> 0, 1, 0)) & ","
			
			' The donation date is kept only when Doador equals exactly 1. A Doador of -1 stores
			' pfiDoador as 1 but leaves the date NULL, and a non-donor always gets NULL.
			If oPreCadAdm.Doador = 1 Then
				If oPreCadAdm.DataUltimaDoacao = "" Then
					SQL = SQL & "NULL,"
				Else
					SQL = SQL & oLib.CR_FormatDataEdit(oPreCadAdm.DataUltimaDoacao, CR77LibLogin.HSIS.BDClasse, "") & ","
				End If
			Else
				SQL = SQL & "NULL,"
			End If
			SQL = SQL & CStr(oPreCadAdm.DeficFisico) & ","
			' The last three values come from the form's own state rather than oPreCadAdm.
			SQL = SQL & CStr(NroCamisa) & ","
			'' Inclusão do numero de camisa
			SQL = SQL & CStr(Fumante) & ",'"
			'' Inclusão do fumante
			SQL = SQL & oLib.CR_fCheckTexto(TipoDeficiencia) & "')"
		Else
			' The UPDATE rewrites every column except the key, so a field left blank on screen
			' clears the stored value instead of keeping it.
			SQL = "UPDATE PESSOA_FISICA SET "
			SQL = SQL & "pfiDataNascim=" & oLib.CR_FormatDataEdit(oPreCadAdm.DataNascim, CR77LibLogin.HSIS.BDClasse, "") & ","
			SQL = SQL & "pfiLocalNascim='" & oLib.CR_fCheckTexto(oPreCadAdm.LocalNascim) & "',"
			SQL = SQL & "pfiEstadoNascim='" & oLib.CR_fCheckTexto(oPreCadAdm.EstadoNascim) & "',"
			SQL = SQL & "pfiEstadoCivil='" & oLib.CR_fCheckTexto(oPreCadAdm.EstadoCivil) & "',"
			SQL = SQL & "pfiNacionalidade='" & oLib.CR_fCheckTexto(oPreCadAdm.Nacionalidade) & "',"
			SQL = SQL & "pfiGrauInstrucao='" & oLib.CR_fCheckTexto(oPreCadAdm.GrauInstrucao) & "',"
			SQL = SQL & "pfiSexo='" & If(CBool(oPreCadAdm.Sexo), "1", "0") & "',"
			SQL = SQL & "pfiProfissao='" & oLib.CR_fCheckTexto(oPreCadAdm.Profissao) & "',"
			SQL = SQL & "pfiNroRegProfis='" & oLib.CR_fCheckTexto(oPreCadAdm.NroRegProfis) & "',"
			SQL = SQL & "pfiProfisNomeConselho='" & oLib.CR_fCheckTexto(oPreCadAdm.ProfisNomeConselho) & "',"
			SQL = SQL & "pfiProfisSiglaConselho='" & oLib.CR_fCheckTexto(oPreCadAdm.ProfisSiglaConselho) & "',"
			SQL = SQL & "pfiProfisRegiaoConselho='" & oLib.CR_fCheckTexto(oPreCadAdm.ProfisRegiaoConselho) & "',"
			SQL = SQL & "pfiNomeMae='" & oLib.CR_fCheckTexto(oPreCadAdm.NomeMae) & "',"
			SQL = SQL & "pfiProfissaoMae='" & oLib.CR_fCheckTexto(oPreCadAdm.ProfissaoMae) & "',"
			SQL = SQL & "pfiNacionalMae='" & oLib.CR_fCheckTexto(oPreCadAdm.NacionalMae) & "',"
			SQL = SQL & "pfiNomePai='" & oLib.CR_fCheckTexto(oPreCadAdm.NomePai) & "',"
			SQL = SQL & "pfiProfissaoPai='" & oLib.CR_fCheckTexto(oPreCadAdm.ProfissaoPai) & "',"
			SQL = SQL & "pfiNacionalPai='" & oLib.CR_fCheckTexto(oPreCadAdm.NacionalPai) & "',"
			SQL = SQL & "pfiDINumero='" & oLib.CR_fCheckTexto(oPreCadAdm.DINumero) & "',"
			SQL = SQL & "pfiDIDtEmissao=" & If(Trim(oPreCadAdm.DIDtEmissao) = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.DIDtEmissao, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiDIOrgaoEmissor='" & oLib.CR_fCheckTexto(oPreCadAdm.DIOrgaoEmissor) & "',"
			SQL = SQL & "pfiDIEstado='" & oLib.CR_fCheckTexto(oPreCadAdm.DIEstado) & "',"
			SQL = SQL & "pfiPISNumeroDigito='" & oLib.CR_fCheckTexto(oPreCadAdm.PISNumeroDigito) & "',"
			SQL = SQL & "pfiPISDtCadastram=" & If(Trim(oPreCadAdm.PISDtCadastram) = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.PISDtCadastram, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiPISCodBanco='" & oLib.CR_fCheckTexto(oPreCadAdm.PISCodBanco) & "',"
			SQL = SQL & "pfiPISDescrBanco='" & oLib.CR_fCheckTexto(oPreCadAdm.PISDescrBanco) & "',"
			SQL = SQL & "pfiCPFNumeroDigito='" & oLib.CR_fCheckTexto(oPreCadAdm.CPFNumeroDigito) & "',"
			SQL = SQL & "pfiCTPSNumero='" & oLib.CR_fCheckTexto(oPreCadAdm.CTPSNumero) & "',"
			SQL = SQL & "pfiCTPSSerie='" & oLib.CR_fCheckTexto(oPreCadAdm.CTPSSerie) & "',"
			SQL = SQL & "pfiCTPSDtEmissao=" & If(oPreCadAdm.CTPSDtEmissao = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.CTPSDtEmissao, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiCTPSEstado='" & oLib.CR_fCheckTexto(oPreCadAdm.CTPSEstado) & "',"
			SQL = SQL & "pfiTENumero='" & oLib.CR_fCheckTexto(oPreCadAdm.TENumero) & "',"
			SQL = SQL & "pfiTEZona='" & oLib.CR_fCheckTexto(oPreCadAdm.TEZona) & "',"
			SQL = SQL & "pfiTESecao='" & oLib.CR_fCheckTexto(oPreCadAdm.TESecao) & "',"
			SQL = SQL & "pfiTEDtEmissao=" & If(oPreCadAdm.TEDtEmissao = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.TEDtEmissao, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiTEEstado='" & oLib.CR_fCheckTexto(oPreCadAdm.TEEstado) & "',"
			SQL = SQL & "pfiCMNumero='" & oLib.CR_fCheckTexto(oPreCadAdm.CMNumero) & "',"
			SQL = SQL & "pfiCMEspecie='" & oLib.CR_fCheckTexto(oPreCadAdm.CMEspecie) & "',"
			SQL = SQL & "pfiCMCategoria='" & oLib.CR_fCheckTexto(oPreCadAdm.CMCategoria) & "',"
			SQL = SQL & "pfiCMTpDispensa='" & oLib.CR_fCheckTexto(oPreCadAdm.CMTpDispensa) & "',"
			SQL = SQL & "pfiCMDtEmissao=" & If(oPreCadAdm.CMDtEmissao = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.CMDtEmissao, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiCMEstado='" & oLib.CR_fCheckTexto(oPreCadAdm.CMEstado) & "',"
			SQL = SQL & "pfiCNHNumero='" & oLib.CR_fCheckTexto(oPreCadAdm.CNHNumero) & "',"
			SQL = SQL & "pfiCNHCategoria='" & oLib.CR_fCheckTexto(oPreCadAdm.CNHCategoria) & "',"
			SQL = SQL & "pfiCNHDtVencimento=" & If(oPreCadAdm.CNHDtVencimento = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.CNHDtVencimento, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiEstrangCartNro='" & oLib.CR_fCheckTexto(oPreCadAdm.EstrangCartNro) & "',"
			SQL = SQL & "pfiEstrangRENro='" & oLib.CR_fCheckTexto(oPreCadAdm.EstrangRENro) & "',"
			SQL = SQL & "pfiDecreto='" & oLib.CR_fCheckTexto(oPreCadAdm.Decreto) & "',"
			SQL = SQL & "pfiNaturalizado=" & CStr(oPreCadAdm.Naturalizado) & ","
			SQL = SQL & "pfiCasadoBras=" & CStr(oPreCadAdm.CasadoBras) & ","
			SQL = SQL & "pfiTpVisto=" & CStr(If(oPreCadAdm.TpVisto <> 0, 1, 2)) & ","
			SQL = SQL & "pfiDtChegada=" & If(oPreCadAdm.DtChegada = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.DtChegada, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiVenctoVisto=" & If(oPreCadAdm.VenctoVisto = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.VenctoVisto, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiVenctoCTPS=" & If(oPreCadAdm.VenctoCTPS = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.VenctoCTPS, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiVenctoDI=" & If(oPreCadAdm.VenctoDI = "", "NULL", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.VenctoDI, CR77LibLogin.HSIS.BDClasse, ""))) & ","
			SQL = SQL & "pfiFisAltura=" & If(Trim(oPreCadAdm.FisAltura) = "", "NULL", CStr(oLib.CR_DesformatVlr(oPreCadAdm.FisAltura))) & ","
			SQL = SQL & "pfiFisPeso=" & If(Trim(oPreCadAdm.FisPeso) = "", "NULL", CStr(oLib.CR_DesformatVlr(oPreCadAdm.FisPeso))) & ","
			SQL = SQL & "pfiFisCorCabelo='" & oLib.CR_fCheckTexto(oPreCadAdm.FisCorCabelo) & "',"
			SQL = SQL & "pfiFisCorOlhos='" & oLib.CR_fCheckTexto(oPreCadAdm.FisCorOlhos) & "',"
			SQL = SQL & "pfiManequim=" & If(Trim(oPreCadAdm.Manequim) = "", "NULL", CStr(oPreCadAdm.Manequim)) & ","
			SQL = SQL & "pfiNumeroCalcado=" & If(Trim(oPreCadAdm.NumeroCalcado) = "", "NULL", CStr(oLib.CR_DesformatVlr(oPreCadAdm.NumeroCalcado))) & ","
			SQL = SQL & "pfiTpFtrSangue='" & oLib.CR_fCheckTexto(oPreCadAdm.TpFtrSangue) & "',"
			SQL = SQL & "pfiDoador=" & CStr(If(oPreCadAdm.Doador <> 0, 1, 0)) & ","
			' This follows the same rule as the INSERT: a date is written only for Doador = 1 with
			' a non-empty date, and NULL otherwise.
			SQL = SQL & "pfiDataUltimaDoacao=" & If(oPreCadAdm.Doador = 1 AndAlso oPreCadAdm.DataUltimaDoacao <> "", CStr(oLib.CR_FormatDataEdit(oPreCadAdm.DataUltimaDoacao, CR77LibLogin.HSIS.BDClasse, "")), "NULL") & ","
			SQL = SQL & "pfiDeficFisico=" & CStr(oPreCadAdm.DeficFisico) & ","
			SQL = SQL & "pfiNroCamisa=" & CStr(NroCamisa) & ","
			SQL = SQL & "pfiFumante=" & CStr(Fumante) & ","
			SQL = SQL & "pfiTipoDeficiencia='" & oLib.CR_fCheckTexto(TipoDeficiencia) & "'"
			' The key is the same person code used by the existence check, so the update touches
			' the row that check found.
			SQL = SQL & " WHERE pfiCodPessoa=" & CStr(S_ZenbeTra.P_colCodPessoa)
		End If
		
		' The statement is sent as a single execution; any failure goes to TrataErro.
		CR77LibLogin.HSIS.BDConexao.Execute(SQL, , -1)
		
		' Reached only when Execute returned without raising an error.
		SalvaPessoaFis = 0
		
' Shared exit for a successful save, both guard failures and an abandoned error. It releases the
' local recordset whichever way it was reached.
ProcError: 
		If Not dset Is Nothing Then
			dset.Close()
		End If
		dset = Nothing
		Exit Function
		
TrataErro: 
		' A return of 4 retries the write from ProcInclui. If the failure happened in the
		' existence SELECT, the retry skips that check and goes straight to building the
		' statement.
		If oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização") = 4 Then
			Resume ProcInclui
		End If
		' Any other handler result marks the save as failed before cleanup.
		SalvaPessoaFis = 1
		Resume ProcError
	End Function
	
	''' <summary>
	''' Fills oPes from oPreCadAdm and S_ZenbeTra, then calls Salva with pModo unchanged. A Retorno
	''' above 2 is shown as a message code, while 1 and 2 pass silently. The function returns 0 in
	''' every case, so callers cannot detect a failed save from its result.
	''' </summary>
	Private Function sSalvaPessoaPes(ByVal pModo As Short) As Short
		With oPes
			.CodPessoa = S_ZenbeTra.P_colCodPessoa
			.NroFilial = S_ZenbeTra.P_colNroFilial
			
			If S_ZenbeTra.P_colPesFisJur = 2 Then
				.NomeExtenso = oPreCadAdm.NomeExtenso
				.NomeReduzido = oPreCadAdm.NomeReduzido
			Else
				.NomeExtenso = oPreCadAdm.NomeExtenso
				.NomeReduzido = oPreCadAdm.NomeReduzido
			End If
			
			.EndRua = oPreCadAdm.EndRua
			.EndNumero = oPreCadAdm.EndNumero
			.EndComplem = oPreCadAdm.EndComplem
			.EndBairro = oPreCadAdm.EndBairro
			.EndCidade = oPreCadAdm.EndCidade
			.EndEstado = oPreCadAdm.EndEstado
			.EndCEP = oPreCadAdm.EndCEP
			
			.Telefone = oPreCadAdm.Telefone
			.Ramal = oPreCadAdm.Ramal
			.Fax = oPreCadAdm.Fax
			.Email = oPreCadAdm.Email
			
			' Candidato and Confidencial are set to 0, and Reserva to empty, on every save,
			' whatever was stored before.
			.Candidato = 0
			
			' The person type and external registration come from S_ZenbeTra rather than from the
			' form data.
			.TipoPessoa = S_ZenbeTra.P_colTipoPessoa
			.MatrExterna = S_ZenbeTra.P_colNroMatric
			
			.Confidencial = 0
			
			.TelComercial = oPreCadAdm.TelComercial
			.TelCelular = oPreCadAdm.TelCelular
			.Localizacao = oPreCadAdm.Localizacao
			
			.Reserva = ""
			.UserID = oPreCadAdm.UserID
			.UserPWD = oPreCadAdm.UserPWD
			
			.Salva(pModo)
			
			' Retorno is read right after Salva, so it reflects this save only.
			If .Retorno > 2 Then
				Call oErr.CR_Msg(.Retorno, 16, "Salva")
			End If
		End With
		sSalvaPessoaPes = 0
	End Function
	
	
	''' <summary>
	''' Joins five tables on the person code, so a row comes back only when the person has a record
	''' in all five. A match sets the result to True, which the non-strict conversion stores as -1
	''' in the Short. No match or an error leaves the default 0.
	''' </summary>
	Private Function lfBuscaDados(ByVal CodPessoa As Long) As Short
		
		Dim mSQL As String
		
		On Error GoTo TrataErro
		mSQL = ""
		mSQL = "SELECT * FROM "
		mSQL = mSQL & " MATRICULA_EXTERNA, PESSOA_FIS_FUNC, "
		mSQL = mSQL & " PESSOA_FISICA, PESSOA_FUNC, PESSOA_PESS"
		mSQL = mSQL & " WHERE "
		mSQL = mSQL & " mteCodPessoa = " & CodPessoa & " AND "
		mSQL = mSQL & " mteCodPessoa = pffCodpessoa AND"
		mSQL = mSQL & " mtecodpessoa = pfiCodPessoa AND"
		mSQL = mSQL & " mtecodpessoa = pfuCodPessoa AND"
		mSQL = mSQL & " mtecodpessoa = pesCodPessoa"
		
		' The recordset goes into the class-level dset and stays open, positioned on the first row
		' for whoever reads it next.
		dset = CR77LibLogin.HSIS.BDConexao.Execute(mSQL, , 0)
		' Returning here leaves the function result at its default of 0.
		If dset.EOF Then
			Exit Function
		End If
		lfBuscaDados = True
		Exit Function
		
ProcError: 
		Exit Function
		
TrataErro: 
		' The handler's return value is ignored, so every error ends with 0 returned.
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
		Resume ProcError
	End Function
	
	
	''' <summary>
	''' Fills grcot with one row per search criterion held by oPesqAdm. It shows an hourglass for
	''' the duration and disables the selection button when there is nothing to list.
	''' </summary>
	Private Sub sMostraGrid()
		Dim lRetAux As Short
		On Error GoTo TrataErro
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		' Setting Rows to 1 first discards the previous listing; the grid is then sized to its
		' height in steps of 230, so a height of 2300 gives 10 rows.
		grcot.Rows = 1
		grcot.Rows = CInt(grcot.Height / 230)
		
		oPesqAdm.TpPesq = 1
		' MontaSet loads the first criterion; a nonzero Retorno means there is none to show, so
		' the button is disabled and the method leaves.
		oPesqAdm.MontaSet(crEnumModoBusca.cr0ModoNormal)
		If oPesqAdm.Retorno <> 0 Then
			cmdExecSelec.Enabled = False
			MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		Else
			cmdExecSelec.Enabled = True
		End If
		
		Dim lLin As Short
		' Filling starts at row 1 and leaves row 0 untouched.
		lLin = 1
		With oPesqAdm
			Do While .Retorno = 0
				'Passando valores para o Grid -> (Sql997)
				grcot.Row = lLin
				
				'Passando valores (de acordo com a Cfg do BD escolhido) para o Grid -> (Sql997)
				grcot.Col = 0
				grcot.set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)
				' Campo codes 0 to 15 have labels; any other code writes nothing, leaving the cell
				' as the reset left it.
				Select Case .Campo
					Case 0 : grcot.Text = "Empresa"
					Case 1 : grcot.Text = "Filial"
					Case 2 : grcot.Text = "Lotação"
					Case 3 : grcot.Text = "Cargo"
					Case 4 : grcot.Text = "Tipo Pessoa"
					Case 5 : grcot.Text = "Data Admissão"
					Case 6 : grcot.Text = "Data Nascimento"
					Case 7 : grcot.Text = "PIS"
					Case 8 : grcot.Text = "CPF"
					Case 9 : grcot.Text = "Grau Instrução"
					Case 10 : grcot.Text = "Estado Civil"
					Case 11 : grcot.Text = "Tipo Contrato"
					Case 12 : grcot.Text = "Código Lote"
					Case 13 : grcot.Text = "Nome"
					Case 14 : grcot.Text = "Matricula"
					Case 15 : grcot.Text = "Parecer Médico"
				End Select
				
				grcot.Col = 1
				grcot.set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)
				Select Case .Condicao1
					Case 0 : grcot.Text = "Todos(as)"
					Case 1 : grcot.Text = "Igual a"
					Case 2 : grcot.Text = "Maior que"
					Case 3 : grcot.Text = "Menor que"
					Case 4 : grcot.Text = "Maior ou igual a"
					Case 5 : grcot.Text = "Menor ou igual a"
					Case 6 : grcot.Text = "Diferente de"
					Case 7 : grcot.Text = "Contendo o texto"
				End Select
				
				grcot.Col = 2
				grcot.set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)
				grcot.Text = .Opcao1
				
				grcot.Col = 3
				grcot.set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)
				Select Case .Condicao2
					Case 0 : grcot.Text = "Igual a"
					Case 1 : grcot.Text = "Maior que"
					Case 2 : grcot.Text = "Menor que"
					Case 3 : grcot.Text = "Maior ou igual a"
					Case 4 : grcot.Text = "Menor ou igual a"
					Case 5 : grcot.Text = "Diferente de"
				End Select
				
				grcot.Col = 4
				grcot.set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)
				grcot.Text = .Opcao2
				
				lLin = lLin + 1
				' This keeps a spare row for the next write. With 10 rows, rows 1 to 9 are filled;
				' after row 9, lLin becomes 10, which is greater than 9, so Rows grows to 11.
				If lLin > grcot.Rows - 1 Then
					grcot.Rows = lLin + 1
				End If
				
				' LeProximo advances to the next criterion and updates Retorno, and the loop ends
				' when Retorno becomes nonzero.
				.LeProximo()
			Loop
		End With
		
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		lRetAux = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
		' A handler result of 5 resumes at the statement after the failing one and carries on
		' filling. Any other result restores the pointer and leaves the grid partly filled.
		If lRetAux = 5 Then
			Resume Next
		End If
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
End Class
