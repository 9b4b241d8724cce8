' Builds, into the shared Sql string, a query that reads LOTE_INFO_ADM records together with the
' descriptions of the codes they hold: branch, company, person type, job, lotação, bank and a set
' of lookup tables that each expose cadDenominacao. The method only composes text and executes
' nothing, so the caller reads Sql after the call. The query depends on state that must already be
' set: CR77LibLogin.HSIS.BDClasse picks the join notation, CR77Lib.P_EmpCargo and
' CR77Lib.P_EmpLotac pick the company whose jobs and lotações may match, and S_ZenbeTra.sCodLote
' picks the batch when pTipo is 1. Every join is an outer join, so a record whose code has no
' match is still returned, with null description columns.
Partial Friend Class f77LoteInfoAdmESocial
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Builds the same select list in one of three outer-join notations chosen by BDClasse. pTipo =
    ''' 1 limits the result to the batch in S_ZenbeTra.sCodLote; any other value returns every batch.
    ''' </summary>
    Private Sub sMontaSql(ByVal pTipo As Short)

        ' BDClasse 0 and 2 share the ANSI LEFT OUTER JOIN text, and 1 gets the (+) notation. Any
        ' other value, for example 3, falls to the Else branch and its *= notation.
        If CR77LibLogin.HSIS.BDClasse = 0 Or CR77LibLogin.HSIS.BDClasse = 2 Then

            ' This assigns rather than appends, so whatever Sql held before the call is discarded.
            Sql = "SELECT LOTE_INFO_ADM.*, "

            ' All three branches select the same columns under the same short aliases, in the same
            ' order. A column added or renamed here has to be repeated in the other two branches,
            ' or the result shape will depend on BDClasse.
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
            Sql = Sql & "TIPO_PESSOA.tppDenominacao,"
            Sql = Sql & "SUBCONTR.cadDenominacao As SUB "

            ' There are 21 opening parentheses for 22 joins. Each join except the last closes one
            ' of them, so adding or removing a join means changing this count by one.
            Sql = Sql & "FROM ((((((((((((((((((((("
            Sql = Sql & "LOTE_INFO_ADM "
            ' The branch is matched on both number and company, so a branch number that exists
            ' only under another company gives no match and a null filNomeFilial.
            Sql = Sql & "LEFT OUTER JOIN FILIAL ON (LOTE_INFO_ADM.liaNroFilial = FILIAL.filNroFilial) AND (LOTE_INFO_ADM.liaCodEmpresa = FILIAL.filCodEmpresa)) "
            ' The company is joined on liaCodEmpresa directly, so a record with no matching branch
            ' still gets its company name. The other two branches join the company the same way.
            Sql = Sql & "LEFT OUTER JOIN EMPRESA ON LOTE_INFO_ADM.liaCodEmpresa = EMPRESA.empCodEmpresa)"
            Sql = Sql & "LEFT OUTER JOIN TIPO_PESSOA ON LOTE_INFO_ADM.liaTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"
            ' The job matches if its CodEmpresa is null, meaning it is shared by all companies, or
            ' if it equals P_EmpCargo. The test is inside ON, so a job of another company leaves
            ' the record in place with null job columns. Replace doubles any quote, so a value
            ' such as A'B becomes 'A''B' and stays one literal.
            Sql = Sql & "LEFT OUTER JOIN CES_CARGO ON (LOTE_INFO_ADM.liaCodCargo = CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "')))"
            Sql = Sql & "LEFT OUTER JOIN TPADCAGE ON LOTE_INFO_ADM.liaCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN ESTCIVIL ON LOTE_INFO_ADM.liaEstadoCivil = ESTCIVIL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN NACIONAL ON LOTE_INFO_ADM.liaNacionalidade = NACIONAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN GRAUINST ON LOTE_INFO_ADM.liaGrauinstrucao = GRAUINST.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN HSTSALAR ON LOTE_INFO_ADM.liaMotivoHistSalario = HSTSALAR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TPSLRAIS ON LOTE_INFO_ADM.liaRAISTpSalario = TPSLRAIS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TPADRAIS ON LOTE_INFO_ADM.liaRAISTpAdmissao = TPADRAIS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TPADFGTS ON LOTE_INFO_ADM.liaFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN VINCRAIS ON LOTE_INFO_ADM.liaRAISTpVinculo = VINCRAIS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN RACACOR ON LOTE_INFO_ADM.liaRacaCor = RACACOR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN BANCO_AGENCIA ON LOTE_INFO_ADM.liaCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia)"
            ' The lotação follows the same rule as the job, using P_EmpLotac. The filter sits
            ' inside ON, so a mismatch only nulls lotDenominacao.
            Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (LOTE_INFO_ADM.liaCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodEmpresa is NULL OR LOTACAO.lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'))) "
            Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON LOTE_INFO_ADM.liaTipoSalario = TIPOSAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON LOTE_INFO_ADM.liaCodMaoObra = MAOOBRA.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN CODRECEB ON LOTE_INFO_ADM.liaCodRecebimento = CODRECEB.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON LOTE_INFO_ADM.liaMotivoContrato = MOTCONTR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON LOTE_INFO_ADM.liaTipoContrato = TIPCONTR.cadCodDetAssunto)"
            ' This last join closes no parenthesis and ends without a trailing space, so anything
            ' appended after it must begin with a space.
            Sql = Sql & "LEFT OUTER JOIN SUBCONTR ON LOTE_INFO_ADM.liaCodSubContratado = SUBCONTR.cadCodDetAssunto"

            ' pTipo 1 adds the only WHERE in this branch. Any other value, including 0, keeps
            ' every batch.
            If pTipo = 1 Then
                Sql = Sql & " WHERE "
                ' sCodLote is quoted the same way as the company codes, with its single quotes
                ' doubled.
                Sql = Sql & " LOTE_INFO_ADM.liaCodLote ='" & Replace(S_ZenbeTra.sCodLote, "'", "''") & "'"
            End If


        ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then

            Sql = "SELECT LOTE_INFO_ADM.*, "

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
            Sql = Sql & "TIPO_PESSOA.tppDenominacao, "
            Sql = Sql & "SUBCONTR.cadDenominacao As SUB "

            ' The tables are listed with commas, and every join condition moves to the WHERE
            ' clause. A table listed here without a condition below would multiply the rows.
            Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
            Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
            Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA,SUBCONTR "

            Sql = Sql & " WHERE "

            ' (+) marks the lookup side as optional, so a record without a matching row keeps its
            ' place with null lookup columns. Both branch conditions carry (+), so the two-column
            ' match stays one outer join.
            Sql = Sql & " liaNroFilial = filNroFilial(+) "
            Sql = Sql & " AND liaCodEmpresa = filCodEmpresa(+) "
            ' liaCodEmpresa serves both FILIAL and EMPRESA, so the company name is found even when
            ' the branch is not.
            Sql = Sql & " AND liaCodEmpresa = empCodEmpresa(+) "
            Sql = Sql & " AND liaTipoPessoa = tppCodTipoPessoa(+)"
            ' The company test carries (+), so it limits the outer match as the ON clause does
            ' above: a record whose job belongs to another company is kept with null job columns.
            Sql = Sql & " AND (liaCodCargo = CES_CARGO.CodCargo(+) AND (NVL(CES_CARGO.CodEmpresa(+),'" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "')='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'))"
            Sql = Sql & " AND liaCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaEstadoCivil = ESTCIVIL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaNacionalidade = NACIONAL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaGrauinstrucao = GRAUINST.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaMotivoHistSalario = HSTSALAR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRAISTpSalario = TPSLRAIS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRAISTpAdmissao = TPADRAIS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRAISTpVinculo = VINCRAIS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRacaCor = RACACOR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodBancoPgto = bcoCodBancoAgencia(+)"
            ' Same for the lotação: a record whose lotação belongs to another company is kept with
            ' null lotação columns.
            Sql = Sql & " AND (liaCodLotacao=lotCodLotacao(+) AND (NVL(lotCodEmpresa(+),'" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "')='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario = TIPOSAL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodMaoObra = MAOOBRA.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodRecebimento = CODRECEB.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaMotivoContrato = MOTCONTR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaTipoContrato = TIPCONTR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodSubContratado = SUBCONTR.cadCodDetAssunto(+)"

            ' WHERE is already open in this branch, so the batch filter joins the conditions with
            ' AND.
            If pTipo = 1 Then
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(S_ZenbeTra.sCodLote, "'", "''") & "'"
            End If

        Else

            ' Else catches every BDClasse value except 0, 1 and 2.
            Sql = "SELECT LOTE_INFO_ADM.*, "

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
            Sql = Sql & "TIPO_PESSOA.tppDenominacao, "
            Sql = Sql & "SUBCONTR.cadDenominacao As SUB "

            Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
            Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
            Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA,SUBCONTR "

            Sql = Sql & " WHERE "

            ' *= keeps the left side, LOTE_INFO_ADM, and leaves the right-hand columns null when
            ' nothing matches.
            Sql = Sql & " liaNroFilial*= filNroFilial "
            Sql = Sql & " AND liaCodEmpresa*= filCodEmpresa "
            Sql = Sql & " AND liaCodEmpresa*= empCodEmpresa "
            Sql = Sql & " AND liaTipoPessoa*= tppCodTipoPessoa"
            ' The job rule is written as Is Null OR equality against P_EmpCargo, as in the ANSI
            ' branch.
            Sql = Sql & " AND (liaCodCargo*= CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'))"
            Sql = Sql & " AND liaCAGEDTpAdmissao*= TPADCAGE.cadCodDetAssunto"
            Sql = Sql & " AND liaEstadoCivil*= ESTCIVIL.cadCodDetAssunto"
            Sql = Sql & " AND liaNacionalidade*= NACIONAL.cadCodDetAssunto"
            Sql = Sql & " AND liaGrauinstrucao*= GRAUINST.cadCodDetAssunto"
            Sql = Sql & " AND liaMotivoHistSalario*= HSTSALAR.cadCodDetAssunto"
            Sql = Sql & " AND liaRAISTpSalario*= TPSLRAIS.cadCodDetAssunto"
            Sql = Sql & " AND liaRAISTpAdmissao*= TPADRAIS.cadCodDetAssunto"
            Sql = Sql & " AND liaFGTSTpAdmissao*= TPADFGTS.cadCodDetAssunto"
            Sql = Sql & " AND liaRAISTpVinculo*= VINCRAIS.cadCodDetAssunto"
            Sql = Sql & " AND liaRacaCor*= RACACOR.cadCodDetAssunto"
            Sql = Sql & " AND liaCodBancoPgto*= bcoCodBancoAgencia"
            ' Here the lotação condition accepts either a null lotCodLotacao or a lotCodEmpresa
            ' equal to P_EmpLotac.
            Sql = Sql & " AND (liaCodLotacao*= lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario*= TIPOSAL.cadCodDetAssunto"
            Sql = Sql & " AND liaCodMaoObra*= MAOOBRA.cadCodDetAssunto"
            Sql = Sql & " AND liaCodRecebimento*= CODRECEB.cadCodDetAssunto"
            Sql = Sql & " AND liaMotivoContrato*= MOTCONTR.cadCodDetAssunto"
            Sql = Sql & " AND liaTipoContrato*= TIPCONTR.cadCodDetAssunto"
            Sql = Sql & " AND liaCodSubContratado*= SUBCONTR.cadCodDetAssunto"

            ' As in the (+) branch, the batch filter is appended with AND after the join
            ' conditions. Without it the result covers every batch in LOTE_INFO_ADM.
            If pTipo = 1 Then
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(S_ZenbeTra.sCodLote, "'", "''") & "'"
            End If

        End If

    End Sub

End Class
