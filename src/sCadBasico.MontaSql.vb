' Builds the query that loads one pre-admission record together with the descriptions behind its
' coded fields, and converts a short hexadecimal string to a number. sMontaSql picks one of three
' outer-join syntaxes from HSIS.BDClasse and leaves the finished text in the form-level Sql, so
' P_CodPreCad, P_EmpCargo and P_EmpLotac must be set before it runs and Sql read after. All three
' branches select the same columns under the same aliases, so code reading the result does not
' depend on which branch ran. HexToDec is separate from the query and keeps no state.
Option Strict Off
Option Explicit On
#If GWFLAG <> 0 Then
Imports CR77Lib.zForm
Imports CR77Lib.RotGerais
#End If
Partial Friend Class sCadBasico
	Inherits VBLibrary.VB6Form
		
	
	''' <summary>
	''' Overwrites Sql on every call, starting each branch with a fresh assignment, so nothing from
	''' an earlier query carries over.
	''' </summary>
	Private Sub sMontaSql()
		' Classes 0, 2 and 3 get standard INNER/LEFT OUTER JOIN syntax, class 1 gets the (+)
		' notation and any other value gets the *= notation; a change to the joined tables or
		' selected columns has to be made in all three branches.
		If HSIS.BDClasse = 0 Or HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Then
			' Every lookup table exposes its text as cadDenominacao, so each one gets a short
			' alias here; without them the columns would collide in the result.
			Sql = "SELECT PRE_CADASTRO_ADM.*, "
			Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
			Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
			Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
			Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
			Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
			Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
			Sql = Sql & "CES_CARGO.CodCargo,"
			Sql = Sql & "CES_CARGO.Denominacao,"
			Sql = Sql & "ESTCIVIL.cadDenominacao AS ECV,"
			Sql = Sql & "NACIONAL.cadDenominacao as NAC,"
			Sql = Sql & "NACPAI.cadDenominacao as NACPai,"
			Sql = Sql & "NACMAE.cadDenominacao as NACMae,"
			Sql = Sql & "GRAUINST.cadDenominacao as GRI,"
			Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
			Sql = Sql & "HSTSALAR.cadDenominacao as HSL,"
			Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
			Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
			Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
			Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
			Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
			Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
			Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
			Sql = Sql & "LOTACAO.lotDenominacao,"
			Sql = Sql & "EMPRESA.empRazaoSocial,"
			Sql = Sql & "FILIAL.filNomeFilial,"
			Sql = Sql & "TIPO_PESSOA.tppDenominacao "
			' There are 22 opening parentheses for 23 joins: every join except the last closes one
			' of them, so the joins nest left to right. Adding a join means adding a parenthesis
			' here and a closing one after the previous join.
			Sql = Sql & "FROM (((((((((((((((((((((("
			Sql = Sql & "PRE_CADASTRO_ADM "
			' FILIAL, EMPRESA and TIPO_PESSOA are inner joins, so a record whose branch, company
			' or person type has no match returns no row at all; every later lookup is outer, and
			' a missing code only yields a null description.
			Sql = Sql & "INNER JOIN FILIAL ON (PRE_CADASTRO_ADM.prcNroFilial = FILIAL.filNroFilial) AND (PRE_CADASTRO_ADM.prcCodEmpresa = FILIAL.filCodEmpresa)) "
			Sql = Sql & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa)"
			Sql = Sql & "INNER JOIN TIPO_PESSOA ON PRE_CADASTRO_ADM.prcTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"
			' The company filter sits inside the ON clause, so a cargo row matches only when it
			' has no company or belongs to P_EmpCargo, and the pre-admission row is kept either
			' way. Single quotes are doubled so the value stays one string literal.
			Sql = Sql & "LEFT OUTER JOIN CES_CARGO ON (PRE_CADASTRO_ADM.prcCodCargo = CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "')))"
			Sql = Sql & "LEFT OUTER JOIN TPADCAGE ON PRE_CADASTRO_ADM.prcCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN ESTCIVIL ON PRE_CADASTRO_ADM.prcEstadoCivil = ESTCIVIL.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN NACIONAL ON PRE_CADASTRO_ADM.prcNacionalidade = NACIONAL.cadCodDetAssunto)"
			' NACIONAL is joined three times, once per nationality field, under the aliases NacMae
			' and NacPai so each copy can be told apart in the select list.
			Sql = Sql & "LEFT OUTER JOIN NACIONAL AS NacMae ON PRE_CADASTRO_ADM.prcNacionalMae = NacMae.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN NACIONAL AS NacPai ON PRE_CADASTRO_ADM.prcNacionalPai = NacPai.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN GRAUINST ON PRE_CADASTRO_ADM.prcGrauinstrucao = GRAUINST.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN HSTSALAR ON PRE_CADASTRO_ADM.prcMotivoHistSalario = HSTSALAR.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN TPSLRAIS ON PRE_CADASTRO_ADM.prcRAISTpSalario = TPSLRAIS.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN TPADRAIS ON PRE_CADASTRO_ADM.prcRAISTpAdmissao = TPADRAIS.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN TPADFGTS ON PRE_CADASTRO_ADM.prcFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN VINCRAIS ON PRE_CADASTRO_ADM.prcRAISTpVinculo = VINCRAIS.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN RACACOR ON PRE_CADASTRO_ADM.prcRacaCor = RACACOR.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN BANCO_AGENCIA ON PRE_CADASTRO_ADM.prcCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia)"
			' LOTACAO is matched on its code and, within the ON clause, restricted to rows of
			' company P_EmpLotac or with a null code, with quotes doubled as for the cargo filter.
			Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (PRE_CADASTRO_ADM.prcCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodLotacao is NULL OR LOTACAO.lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "'))) "
			Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON PRE_CADASTRO_ADM.prcTipoSalario = TIPOSAL.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON PRE_CADASTRO_ADM.prcCodMaoObra = MAOOBRA.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN CODRECEB ON PRE_CADASTRO_ADM.prcCodRecebimento = CODRECEB.cadCodDetAssunto)"
			Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON PRE_CADASTRO_ADM.prcMotivoContrato = MOTCONTR.cadCodDetAssunto)"
			' The last join has no closing parenthesis, because the 22 opened after FROM are
			' already balanced.
			Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON PRE_CADASTRO_ADM.prcTipoContrato = TIPCONTR.cadCodDetAssunto"
			
			
			Sql = Sql & " WHERE "
			
			' P_CodPreCad is appended without quotes, so the key is compared as a number and
			' selects a single pre-admission record.
			Sql = Sql & " PRE_CADASTRO_ADM.prcCodPreCad =" & P_CodPreCad
		ElseIf HSIS.BDClasse = 1 Then 
			Sql = "SELECT PRE_CADASTRO_ADM.*, "
			Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
			Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
			Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
			Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
			Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
			Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
			Sql = Sql & "CES_CARGO.CodCargo,"
			Sql = Sql & "CES_CARGO.Denominacao,"
			Sql = Sql & "ESTCIVIL.cadDenominacao AS ECV,"
			Sql = Sql & "NACIONAL.cadDenominacao as NAC,"
			Sql = Sql & "NACPAI.cadDenominacao as NACPai,"
			Sql = Sql & "NACMAE.cadDenominacao as NACMae,"
			Sql = Sql & "GRAUINST.cadDenominacao as GRI,"
			Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
			Sql = Sql & "HSTSALAR.cadDenominacao as HSL,"
			Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
			Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
			Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
			Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
			Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
			Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
			Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
			Sql = Sql & "LOTACAO.lotDenominacao,"
			Sql = Sql & "EMPRESA.empRazaoSocial,"
			Sql = Sql & "FILIAL.filNomeFilial,"
			Sql = Sql & "TIPO_PESSOA.tppDenominacao "
			' NACIONAL appears three times here as well, with NacMae and NacPai as table aliases,
			' matching the aliases used in the select list.
			Sql = Sql & "FROM PRE_CADASTRO_ADM,FILIAL,EMPRESA,TIPO_PESSOA,CES_CARGO,"
			Sql = Sql & "TPADCAGE,ESTCIVIL,NACIONAL,NACIONAL NacMae, NACIONAL NacPai,"
			Sql = Sql & "GRAUINST,HSTSALAR,TPSLRAIS,TPADRAIS,TPADFGTS,VINCRAIS,RACACOR,"
			Sql = Sql & "BANCO_AGENCIA,LOTACAO,TIPOSAL,MAOOBRA,CODRECEB,MOTCONTR,TIPCONTR "
			Sql = Sql & "WHERE "
			' These first four conditions carry no (+), so branch, company and person type stay
			' mandatory, as the inner joins are in the first branch.
			Sql = Sql & " prcNroFilial = filNroFilial "
			Sql = Sql & " AND prcCodEmpresa = filCodEmpresa "
			Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
			Sql = Sql & " AND prcTipoPessoa = tppCodTipoPessoa "
			' The cargo match and its company filter are grouped in parentheses so the OR applies
			' only to the company check and not to the whole WHERE clause.
			Sql = Sql & " AND ( prcCodCargo = CES_CARGO.CodCargo(+) "
			Sql = Sql & " AND ( CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "')) "
			Sql = Sql & " AND prcCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcEstadoCivil = ESTCIVIL.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcNacionalidade = NACIONAL.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcNacionalMae = NacMae.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcNacionalPai = NacPai.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcGrauinstrucao = GRAUINST.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcMotivoHistSalario = HSTSALAR.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcRAISTpSalario = TPSLRAIS.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcRAISTpAdmissao = TPADRAIS.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcRAISTpVinculo = VINCRAIS.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcRacaCor = RACACOR.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia(+) "
			' Same grouping for LOTACAO: the parentheses keep the OR inside the lotação test, with
			' the quote doubling the other branches use.
			Sql = Sql & " AND ( prcCodLotacao=LOTACAO.lotCodLotacao(+) AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
			Sql = Sql & " AND prcTipoSalario = TIPOSAL.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcCodMaoObra = MAOOBRA.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcCodRecebimento = CODRECEB.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcMotivoContrato = MOTCONTR.cadCodDetAssunto(+) "
			Sql = Sql & " AND prcTipoContrato = TIPCONTR.cadCodDetAssunto(+) "
			Sql = Sql & " AND PRE_CADASTRO_ADM.prcCodPreCad =" & P_CodPreCad
		Else
			Sql = "SELECT PRE_CADASTRO_ADM.*, "
			Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
			Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
			Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
			Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
			Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
			Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
			Sql = Sql & "CES_CARGO.CodCargo,"
			Sql = Sql & "CES_CARGO.Denominacao,"
			Sql = Sql & "ESTCIVIL.cadDenominacao AS ECV,"
			Sql = Sql & "NACIONAL.cadDenominacao as NAC,"
			Sql = Sql & "NACPAI.cadDenominacao as NACPai,"
			Sql = Sql & "NACMAE.cadDenominacao as NACMae,"
			Sql = Sql & "GRAUINST.cadDenominacao as GRI,"
			Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
			Sql = Sql & "HSTSALAR.cadDenominacao as HSL,"
			Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
			Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
			Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
			Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
			Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
			Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
			Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
			Sql = Sql & "LOTACAO.lotDenominacao,"
			Sql = Sql & "EMPRESA.empRazaoSocial,"
			Sql = Sql & "FILIAL.filNomeFilial,"
			Sql = Sql & "TIPO_PESSOA.tppDenominacao "
			Sql = Sql & "FROM PRE_CADASTRO_ADM,FILIAL,EMPRESA,TIPO_PESSOA,CES_CARGO,"
			Sql = Sql & "TPADCAGE,ESTCIVIL,NACIONAL,NACIONAL NacMae, NACIONAL NacPai,"
			Sql = Sql & "GRAUINST,HSTSALAR,TPSLRAIS,TPADRAIS,TPADFGTS,VINCRAIS,RACACOR,"
			Sql = Sql & "BANCO_AGENCIA,LOTACAO,TIPOSAL,MAOOBRA,CODRECEB,MOTCONTR,TIPCONTR "
			Sql = Sql & "WHERE "
			Sql = Sql & " prcNroFilial = filNroFilial "
			Sql = Sql & " AND prcCodEmpresa = filCodEmpresa "
			Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
			Sql = Sql & " AND prcTipoPessoa = tppCodTipoPessoa "
			' The cargo condition is parenthesised with its company filter, as in the other two
			' branches, so the OR stays local.
			Sql = Sql & " AND ( prcCodCargo*= CES_CARGO.CodCargo "
			Sql = Sql & " AND ( CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "')) "
			Sql = Sql & " AND prcCAGEDTpAdmissao*= TPADCAGE.cadCodDetAssunto "
			Sql = Sql & " AND prcEstadoCivil*= ESTCIVIL.cadCodDetAssunto "
			Sql = Sql & " AND prcNacionalidade*= NACIONAL.cadCodDetAssunto "
			Sql = Sql & " AND prcNacionalMae*= NacMae.cadCodDetAssunto "
			Sql = Sql & " AND prcNacionalPai*= NacPai.cadCodDetAssunto "
			Sql = Sql & " AND prcGrauinstrucao*= GRAUINST.cadCodDetAssunto "
			Sql = Sql & " AND prcMotivoHistSalario*= HSTSALAR.cadCodDetAssunto "
			Sql = Sql & " AND prcRAISTpSalario*= TPSLRAIS.cadCodDetAssunto "
			Sql = Sql & " AND prcRAISTpAdmissao*= TPADRAIS.cadCodDetAssunto "
			Sql = Sql & " AND prcFGTSTpAdmissao*= TPADFGTS.cadCodDetAssunto "
			Sql = Sql & " AND prcRAISTpVinculo*= VINCRAIS.cadCodDetAssunto "
			Sql = Sql & " AND prcRacaCor*= RACACOR.cadCodDetAssunto "
			Sql = Sql & " AND prcCodBancoPgto*= BANCO_AGENCIA.bcoCodBancoAgencia "
			Sql = Sql & " AND ( prcCodLotacao*= LOTACAO.lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
			Sql = Sql & " AND prcTipoSalario*= TIPOSAL.cadCodDetAssunto "
			Sql = Sql & " AND prcCodMaoObra*= MAOOBRA.cadCodDetAssunto "
			Sql = Sql & " AND prcCodRecebimento*= CODRECEB.cadCodDetAssunto "
			Sql = Sql & " AND prcMotivoContrato*= MOTCONTR.cadCodDetAssunto "
			Sql = Sql & " AND prcTipoContrato*= TIPCONTR.cadCodDetAssunto "
			' This is the only filter on the main table, and it is joined with AND to the join
			' conditions, so it must stay last and keep its leading AND.
			Sql = Sql & " AND PRE_CADASTRO_ADM.prcCodPreCad =" & P_CodPreCad
		End If
	End Sub
	
	''' <summary>
	''' Reads only the first and last characters of pNro as the high and low hexadecimal digit; any
	''' characters between them are ignored, and a one-character string uses that character for both
	''' digits.
	''' </summary>
	Private Function HexToDec(ByVal pNro As String) As Short
		Dim vPrim As Short
        Dim vSeg As Short
		Dim vPrimC As String
		Dim vSegC As String
		vPrimC = ""
		vSegC = ""
		' An empty string gives 0 without touching Asc, which would fail on an empty argument.
		If pNro = "" Then
			HexToDec = 0
		Else
			vPrimC = UCase(Strings.Left(pNro, 1))
			vSegC = UCase(Strings.Right(pNro, 1))
			' Characters above code 64 are treated as letters, and subtracting 55 maps A (65) to
			' 10 through F (70) to 15. Anything else must be a decimal digit for CShort to convert
			' it.
			If Asc(vPrimC) > 64 Then
                vPrim = Asc(vPrimC) - 55
			Else
				vPrim = CShort(vPrimC)
			End If
			If Asc(vSegC) > 64 Then
                vSeg = Asc(vSegC) - 55
			Else
				vSeg = CShort(vSegC)
			End If
			' Worked example: "1F" gives 16 * 1 + 15 = 31, "FF" gives 255, and a lone "A" gives 16
			' * 10 + 10 = 170.
			HexToDec = 16 * vPrim + vSeg
		End If
	End Function
End Class
