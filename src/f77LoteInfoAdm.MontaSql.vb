' Builds, in the form-level Sql field, the query that lists lot admission records with the
' description of every coded field. Each description comes from its own lookup table through an
' outer join, so a record with a missing or unmatched code still appears. sMontaSql picks one of
' three join syntaxes from HSIS.BDClasse: ANSI LEFT OUTER JOIN for 0 and 2, Oracle (+) for 1, and
' *= for any other value. All three select the same columns under the same aliases. The method
' only builds the text, so Sql must be read after it is called.
Partial Friend Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form
#Region "Inicio da Parte #3 de "

    ''' <summary>
    ''' pTipo = 1 restricts the result to the lot in sCodLote, and any other value leaves the lot
    ''' filter off and returns every LOTE_INFO_ADM row. Each branch assigns Sql afresh, so any
    ''' earlier query text is discarded. P_EmpCargo, P_EmpLotac and sCodLote are read here, so they
    ''' must be set before the call.
    ''' </summary>
    Private Sub sMontaSql(ByVal pTipo As Short)
        ' BDClasse 0 and 2 share the ANSI join text, while 1 and every other value get their own
        ' branches below.
        If HSIS.BDClasse = 0 Or HSIS.BDClasse = 2 Then
            ' This select list is repeated word for word in the other two branches. A column or
            ' alias added or renamed must change in all three, or the shape of the result will
            ' depend on BDClasse.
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
            Sql = Sql & "TIPO_PESSOA.tppDenominacao,"
            Sql = Sql & "SUBCONTR.cadDenominacao As SUB "
            ' These 21 opening parentheses pair with the closing parenthesis at the end of each of
            ' the first 21 joins, so each join wraps the one before it. Adding or removing a join
            ' needs one parenthesis added or removed here too, or the parentheses stop matching.
            Sql = Sql & "FROM ((((((((((((((((((((("
            Sql = Sql & "LOTE_INFO_ADM "

            ' FILIAL is matched on both branch number and company code. Its ON clause closes its
            ' own two groups plus one more for the nesting opened on the FROM line.
            Sql = Sql & "LEFT OUTER JOIN FILIAL ON (LOTE_INFO_ADM.liaNroFilial = FILIAL.filNroFilial) AND (LOTE_INFO_ADM.liaCodEmpresa = FILIAL.filCodEmpresa)) "
            ' EMPRESA is joined on liaCodEmpresa directly, as in the other two branches, so
            ' empRazaoSocial does not depend on a branch row matching.
            Sql = Sql & "LEFT OUTER JOIN EMPRESA ON LOTE_INFO_ADM.liaCodEmpresa = EMPRESA.empCodEmpresa)"
            Sql = Sql & "LEFT OUTER JOIN TIPO_PESSOA ON LOTE_INFO_ADM.liaTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"

            ' A cargo matches when its code equals liaCodCargo and it has no company or belongs to
            ' P_EmpCargo. The test sits inside ON, so a cargo of another company only leaves the
            ' cargo columns NULL instead of dropping the lot row. Replace doubles each single
            ' quote, so a value such as A'B is written as 'A''B' and stays one literal.
            Sql = Sql & "LEFT OUTER JOIN CES_CARGO ON (LOTE_INFO_ADM.liaCodCargo = CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "')))"
            ' Each cadCodDetAssunto join compares only the code. If a code appears more than once
            ' in its table, the lot row comes back once per match.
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
            ' Same company rule as CES_CARGO, using P_EmpLotac, and the third closing parenthesis
            ' again ends one level of the FROM nesting.
            Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (LOTE_INFO_ADM.liaCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodEmpresa is NULL OR LOTACAO.lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "'))) "
            Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON LOTE_INFO_ADM.liaTipoSalario = TIPOSAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON LOTE_INFO_ADM.liaCodMaoObra = MAOOBRA.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN CODRECEB ON LOTE_INFO_ADM.liaCodRecebimento = CODRECEB.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON LOTE_INFO_ADM.liaMotivoContrato = MOTCONTR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON LOTE_INFO_ADM.liaTipoContrato = TIPCONTR.cadCodDetAssunto)"
            ' SUBCONTR is the 22nd and outermost join, so it takes no closing parenthesis.
            Sql = Sql & "LEFT OUTER JOIN SUBCONTR ON LOTE_INFO_ADM.liaCodSubContratado = SUBCONTR.cadCodDetAssunto"
            ' Only this branch has no WHERE yet, so the lot filter opens one here, while the other
            ' branches append it with AND.
            If pTipo = 1 Then
                Sql = Sql & " WHERE "
                Sql = Sql & " LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        ElseIf HSIS.BDClasse = 1 Then
            ' In this branch the tables are listed with commas, and each outer join is a WHERE
            ' condition with (+) on the lookup side. That keeps the lot row when no lookup row
            ' matches.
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
            ' The first condition has no AND and every later one begins with AND, so a reordering
            ' must still leave one condition without it.
            Sql = Sql & " liaNroFilial = filNroFilial(+) "
            Sql = Sql & " AND liaCodEmpresa = filCodEmpresa(+) "
            Sql = Sql & " AND liaCodEmpresa = empCodEmpresa(+) "
            Sql = Sql & " AND liaTipoPessoa = tppCodTipoPessoa(+)"
            ' NVL(CodEmpresa(+), P) = P is true when the cargo has no company or its company is P,
            ' the same rule as the ANSI branch. The (+) on CodEmpresa keeps the test inside the
            ' outer join. With P_EmpCargo = 01, a NULL company becomes 01 = 01 and matches, while
            ' company 02 fails and only the cargo columns come back NULL.
            Sql = Sql & " AND (liaCodCargo = CES_CARGO.CodCargo(+) AND (NVL(CES_CARGO.CodEmpresa(+),'" & Replace(P_EmpCargo, "'", "''") & "')='" & Replace(P_EmpCargo, "'", "''") & "'))"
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
            ' Same NVL rule for lotacao, using lotCodEmpresa and P_EmpLotac. A lotacao with NULL
            ' company or company P_EmpLotac matches, and any other company leaves the lotacao
            ' columns NULL.
            Sql = Sql & " AND (liaCodLotacao=lotCodLotacao(+) AND (NVL(lotCodEmpresa(+),'" & Replace(P_EmpLotac, "'", "''") & "')='" & Replace(P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario = TIPOSAL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodMaoObra = MAOOBRA.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodRecebimento = CODRECEB.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaMotivoContrato = MOTCONTR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaTipoContrato = TIPCONTR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodSubContratado = SUBCONTR.cadCodDetAssunto(+)"
            If pTipo = 1 Then
                ' WHERE is already open here, so the lot filter joins with AND, and sCodLote is
                ' quoted the same way as the company values.
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        Else
            ' This branch covers any BDClasse other than 0, 1 or 2. Each outer join is written as
            ' a WHERE condition with *=, with the lot column on the left so that side's rows are
            ' kept.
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
            Sql = Sql & " liaNroFilial*= filNroFilial "
            Sql = Sql & " AND liaCodEmpresa*= filCodEmpresa "
            Sql = Sql & " AND liaCodEmpresa*= empCodEmpresa "
            Sql = Sql & " AND liaTipoPessoa*= tppCodTipoPessoa"
            ' Here the company test for cargo stands as its own condition beside the *= join,
            ' accepting a cargo with no company or with company P_EmpCargo.
            Sql = Sql & " AND (liaCodCargo*= CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'))"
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
            ' The lotacao test accepts a row when lotCodLotacao is NULL or lotCodEmpresa equals
            ' P_EmpLotac, with the value quoted through Replace as above.
            Sql = Sql & " AND (liaCodLotacao*= lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario*= TIPOSAL.cadCodDetAssunto"
            Sql = Sql & " AND liaCodMaoObra*= MAOOBRA.cadCodDetAssunto"
            Sql = Sql & " AND liaCodRecebimento*= CODRECEB.cadCodDetAssunto"
            Sql = Sql & " AND liaMotivoContrato*= MOTCONTR.cadCodDetAssunto"
            Sql = Sql & " AND liaTipoContrato*= TIPCONTR.cadCodDetAssunto"
            Sql = Sql & " AND liaCodSubContratado*= SUBCONTR.cadCodDetAssunto"
            ' As in the Oracle branch, pTipo = 1 appends the lot filter with AND, and any other
            ' pTipo leaves the query unfiltered by lot.
            If pTipo = 1 Then
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        End If
    End Sub

#End Region
End Class
