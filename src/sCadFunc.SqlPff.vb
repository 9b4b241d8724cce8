' Builds, but does not run, the SELECT that reads one employee row from PESSOA_FIS_FUNC by
' pffCodPessoa and outer-joins thirteen lookup tables plus CARGO. Each lookup is matched on
' cadCodDetAssunto, and its cadDenominacao comes back under a short alias such as CDR or CAR. The
' SQL text depends on CR77LibLogin.HSIS.BDClasse: bracketed ANSI joins for 0, 2 and 3, the (+)
' outer-join notation for 1, and the *= notation for any other value. The result is left in the
' shared Sql field, and the values come from the form's P_colCodPessoa and P_EmpCargo.
Partial Class sCadFunc
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Builds the query for one employee's contract row plus the description of each lookup code,
    ''' in the dialect of CR77LibLogin.HSIS.BDClasse, as sMontaSql chooses its branch.
    ''' </summary>
    Private Sub sMontaSqlPff()
        ' Values 0, 2 and 3 share one ANSI form with backtick-quoted names and explicit LEFT OUTER
        ' JOINs, so the employee row is returned even when none of its codes has a lookup match.
        ' Those lookup columns then come back as nulls.
        If CR77LibLogin.HSIS.BDClasse = 0 Or CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Then
        ' Only this branch names the PESSOA_FIS_FUNC columns one by one. The other two branches
        ' select PESSOA_FIS_FUNC.*, so a column added to the table reaches the result there but
        ' must be added here by hand.
        Sql = "SELECT "
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodPessoa`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodSindicato`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodCargo`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodTabSalarial`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffDtVigTabSal`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffNivelSalarial`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodClasse`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffValorSalario`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffVlrSalDissidio`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodHorario`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffNroRegistro`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffNroChapeira`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffPerAquisitivo`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffDataInicioATS`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffDtRescisao`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffAvisoIndenizado`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffDtAvisoPrevio`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCausaResc`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodMotivoSaida`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffMultiContrato`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffNroMltContr`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffIdDirigSindic`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCodCargoSindic`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffIdIntegrCipa`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffTipoBeneficiario`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISComissao`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISTpVinculo`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISTpAdmissao`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISCausaResc`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISTpSalario`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISMes13Sal`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISMesAdt13Sal`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISNroMeses`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRAISPartcipa`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffFGTSTpAdmissao`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffFGTSCausaResc`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffFGTSCodBanco`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffFGTSContaVinc`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffFGTSContaDigito`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffFGTSDtOpcao`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCAGEDTpAdmissao`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffCAGEDCausaResc`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffDiasVlTransp`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffNroPontosBeneficio`,"
        Sql = Sql & "PESSOA_FIS_FUNC.`pffRacaCor`,"
        ' Every lookup table exposes the same cadDenominacao column, so each one needs its own
        ' alias to be told apart in the result. For example, the text for pffCausaResc comes back
        ' as CAR and the text for pffRAISCausaResc as RCR.
        Sql = Sql & "CAGEDRES.`cadDenominacao` As CDR,"
        Sql = Sql & "CARGOSIN.`cadDenominacao` As CGS,"
        Sql = Sql & "MOTVOSAI.`cadDenominacao` As MTS,"
        Sql = Sql & "TIPBENEF.`cadDenominacao` As TPB,"
        Sql = Sql & "TPADFGTS.`cadDenominacao` As TAF,"
        Sql = Sql & "VINCRAIS.`cadDenominacao` As VIR,"
        Sql = Sql & "RACACOR.`cadDenominacao` As RCCO,"
        Sql = Sql & "CAUSARES.`cadDenominacao` As CAR,"
        Sql = Sql & "FGCAURES.`cadDenominacao` As FCR,"
        Sql = Sql & "TPADCAGE.`cadDenominacao` As TAC,"
        Sql = Sql & "TPSLRAIS.`cadDenominacao` As TSR,"
        Sql = Sql & "TPADRAIS.`cadDenominacao` As TAR,"
        Sql = Sql & "RACAURES.`cadDenominacao` As RCR,"
        ' CARGO is joined under the alias CES_CARGO. Its CodCargo is null in the result when no
        ' job row matched, even though pffCodCargo still holds the code.
        Sql = Sql & "CES_CARGO.`CodCargo`,"
        Sql = Sql & "CES_CARGO.`Denominacao`"
        ' The thirteen opening parentheses pair with the closing parenthesis at the end of each of
        ' the next thirteen join lines, so every join nests around the previous one. Adding or
        ' removing a join means changing this count to match.
        Sql = Sql & "FROM ((((((((((((("
        ' The starting table and the first lookup share the innermost parenthesis. RACACOR, at the
        ' end of the chain, is the only join that closes none.
        Sql = Sql & "`PESSOA_FIS_FUNC` PESSOA_FIS_FUNC LEFT OUTER JOIN `CAGEDRES` CAGEDRES ON PESSOA_FIS_FUNC.`pffCAGEDCausaResc` = CAGEDRES.`cadCodDetAssunto`)"
        ' The employer test sits inside ON rather than WHERE, so an unmatched or foreign job
        ' leaves the employee row in place with null job columns. A CARGO row whose CodEmpresa is
        ' null matches any employer. Doubling single quotes keeps P_EmpCargo inside its literal;
        ' for example, O'B becomes 'O''B'.
        Sql = Sql & "LEFT OUTER JOIN `CARGO` CES_CARGO ON (PESSOA_FIS_FUNC.`pffCodCargo` = CES_CARGO.`CodCargo` AND (CES_CARGO.`CodEmpresa` Is Null OR CES_CARGO.`CodEmpresa`='" & Replace(P_EmpCargo, "'", "''") & "')))"
        Sql = Sql & "LEFT OUTER JOIN `CAUSARES` CAUSARES ON PESSOA_FIS_FUNC.`pffCausaResc` = CAUSARES.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `CARGOSIN` CARGOSIN ON PESSOA_FIS_FUNC.`pffCodCargoSindic` = CARGOSIN.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `FGCAURES` FGCAURES ON PESSOA_FIS_FUNC.`pffFGTSCausaResc` = FGCAURES.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `MOTVOSAI` MOTVOSAI ON PESSOA_FIS_FUNC.`pffCodMotivoSaida` = MOTVOSAI.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `RACAURES` RACAURES ON PESSOA_FIS_FUNC.`pffRAISCausaResc` = RACAURES.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `TPADCAGE` TPADCAGE ON PESSOA_FIS_FUNC.`pffCAGEDTpAdmissao` = TPADCAGE.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `TPSLRAIS` TPSLRAIS ON PESSOA_FIS_FUNC.`pffRAISTpSalario` = TPSLRAIS.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `TPADRAIS` TPADRAIS ON PESSOA_FIS_FUNC.`pffRAISTpAdmissao` = TPADRAIS.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `TPADFGTS` TPADFGTS ON PESSOA_FIS_FUNC.`pffFGTSTpAdmissao` = TPADFGTS.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `TIPBENEF` TIPBENEF ON PESSOA_FIS_FUNC.`pffTipoBeneficiario` = TIPBENEF.`cadCodDetAssunto`)"
        Sql = Sql & "LEFT OUTER JOIN `VINCRAIS` VINCRAIS ON PESSOA_FIS_FUNC.`pffRAISTpVinculo` = VINCRAIS.`cadCodDetAssunto`)"
        ' Two lines in this join use extra parentheses: the CARGO line opens two for its ON
        ' condition and closes three. This last line is left without one, keeping the counts
        ' balanced against the thirteen opened after FROM.
        Sql = Sql & "LEFT OUTER JOIN `RACACOR` RACACOR ON PESSOA_FIS_FUNC.`pffRacaCor` = RACACOR.`cadCodDetAssunto`"
        Sql = Sql & " WHERE "
        ' P_colCodPessoa is appended without quotes, so it is compared as a numeric literal. All
        ' three branches filter on it in the same way.
        Sql = Sql & " PESSOA_FIS_FUNC.`pffCodPessoa` =" & P_colCodPessoa

        ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then
        Sql = "SELECT "
        Sql = Sql & "PESSOA_FIS_FUNC.*,"
        Sql = Sql & "CAGEDRES.cadDenominacao As CDR,"
        Sql = Sql & "CARGOSIN.cadDenominacao As CGS,"
        Sql = Sql & "MOTVOSAI.cadDenominacao As MTS,"
        Sql = Sql & "TIPBENEF.cadDenominacao As TPB,"
        Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
        Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
        Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
        Sql = Sql & "CAUSARES.cadDenominacao As CAR,"
        Sql = Sql & "FGCAURES.cadDenominacao As FCR ,"
        Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
        Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
        Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
        Sql = Sql & "RACAURES.cadDenominacao As RCR,"
        Sql = Sql & "CES_CARGO.CodCargo,"
        Sql = Sql & "CES_CARGO.Denominacao"
        Sql = Sql & " FROM"
        Sql = Sql & " PESSOA_FIS_FUNC, CAGEDRES,CARGO, CAUSARES,CARGOSIN,FGCAURES,"
        Sql = Sql & " MOTVOSAI,RACAURES,TPADCAGE,TPSLRAIS,TPADRAIS,TPADFGTS,TIPBENEF,"
        Sql = Sql & " VINCRAIS, RACACOR"
        Sql = Sql & " WHERE pffCodPessoa =" & P_colCodPessoa
        Sql = Sql & " AND pffCAGEDCausaResc = CAGEDRES.cadCodDetAssunto(+)"
        ' Putting (+) on CodEmpresa as well keeps the employer test part of the outer join.
        ' Without it, the condition would filter out the employee row whenever the job did not
        ' match.
        Sql = Sql & " AND pffCodCargo = CES_CARGO.CodCargo(+) AND CES_CARGO.CodEmpresa(+)='" & Replace(P_EmpCargo, "'", "''") & "'"
        Sql = Sql & " AND pffCausaResc = CAUSARES.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffCodCargoSindic = CARGOSIN.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffFGTSCausaResc = FGCAURES.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffCodMotivoSaida = MOTVOSAI.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffRAISCausaResc = RACAURES.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffRAISTpSalario = TPSLRAIS.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffRAISTpAdmissao = TPADRAIS.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffTipoBeneficiario = TIPBENEF.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffRAISTpVinculo = VINCRAIS.cadCodDetAssunto(+)"
        Sql = Sql & " AND pffRacaCor = RACACOR.cadCodDetAssunto(+)"

        Else
        Sql = "SELECT "
        Sql = Sql & "PESSOA_FIS_FUNC.*,"
        Sql = Sql & "CAGEDRES.cadDenominacao As CDR,"
        Sql = Sql & "CARGOSIN.cadDenominacao As CGS,"
        Sql = Sql & "MOTVOSAI.cadDenominacao As MTS,"
        Sql = Sql & "TIPBENEF.cadDenominacao As TPB,"
        Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
        Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
        Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
        Sql = Sql & "CAUSARES.cadDenominacao As CAR,"
        Sql = Sql & "FGCAURES.cadDenominacao As FCR ,"
        Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
        Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
        Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
        Sql = Sql & "RACAURES.cadDenominacao As RCR,"
        Sql = Sql & "CES_CARGO.CodCargo,"
        Sql = Sql & "CES_CARGO.Denominacao"
        Sql = Sql & " FROM"
        Sql = Sql & " PESSOA_FIS_FUNC, CAGEDRES,CARGO, CAUSARES,CARGOSIN,FGCAURES,"
        Sql = Sql & " MOTVOSAI,RACAURES,TPADCAGE,TPSLRAIS,TPADRAIS,TPADFGTS,TIPBENEF,"
        Sql = Sql & " VINCRAIS, RACACOR"
        Sql = Sql & " WHERE pffCodPessoa =" & P_colCodPessoa
        Sql = Sql & " AND pffCAGEDCausaResc*= CAGEDRES.cadCodDetAssunto"
        ' In this branch the employer condition on CES_CARGO is a plain equality with no outer
        ' marker, unlike the (+) form used for value 1.
        Sql = Sql & " AND pffCodCargo*= CES_CARGO.CodCargo AND CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'"
        Sql = Sql & " AND pffCausaResc*= CAUSARES.cadCodDetAssunto"
        Sql = Sql & " AND pffCodCargoSindic*= CARGOSIN.cadCodDetAssunto"
        Sql = Sql & " AND pffFGTSCausaResc*= FGCAURES.cadCodDetAssunto"
        Sql = Sql & " AND pffCodMotivoSaida*= MOTVOSAI.cadCodDetAssunto"
        Sql = Sql & " AND pffRAISCausaResc*= RACAURES.cadCodDetAssunto"
        Sql = Sql & " AND pffCAGEDTpAdmissao*= TPADCAGE.cadCodDetAssunto"
        Sql = Sql & " AND pffRAISTpSalario*= TPSLRAIS.cadCodDetAssunto"
        Sql = Sql & " AND pffRAISTpAdmissao*= TPADRAIS.cadCodDetAssunto"
        Sql = Sql & " AND pffFGTSTpAdmissao*= TPADFGTS.cadCodDetAssunto"
        Sql = Sql & " AND pffTipoBeneficiario*= TIPBENEF.cadCodDetAssunto"
        Sql = Sql & " AND pffRAISTpVinculo*= VINCRAIS.cadCodDetAssunto"
        ' Every lookup condition here is keyed on the same cadCodDetAssunto column and mirrors the
        ' ANSI joins one for one. A new lookup has to be added to the select list, the FROM list
        ' and this condition chain in each branch.
        Sql = Sql & " AND pffRacaCor*= RACACOR.cadCodDetAssunto"
        End If

    End Sub

End Class
