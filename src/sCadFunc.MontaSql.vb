' Builds the SQL that loads one admission pre-registration record with the description of each of
' its coded fields, and reacts to clicks on the level list, the option check boxes and the cancel
' button. sMontaSql only assigns the text to the shared Sql variable, so a caller must call it and
' then run Sql. It reads the pre-registration code from S_ZenbeTra.P_CodPreCad and the company
' filters P_EmpCargo and P_EmpLotac. The click handlers share the lfLoading flag: cmdOper(1) and
' cmdOper(2) are enabled only when lfLoading is 0, so filling the controls in code does not mark
' the screen as changed.
Imports VB = Microsoft.VisualBasic
Partial Friend Class sCadFunc
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Shows the level number chosen in cbNiveis; cbNiveis_Click sets it.
    ''' </summary>
    Public WithEvents lblNivel As VBLibrary.VB6Label
    ''' <summary>
    ''' The delete, add and cancel buttons are switched as a set; cmdCancel_Click puts them back to
    ''' the add-only state.
    ''' </summary>
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdCancel As VBLibrary.VB6CommandButton


    ''' <summary>
    ''' Item 0 is the default entry, so picking it changes nothing; the level and filter from the
    ''' last real choice are kept.
    ''' </summary>
    Private Sub cbNiveis_Click() Handles cbNiveis.Click
        If cbNiveis.ListIndex <> 0 Then
            'Só Atualiza se a acao for difrente do default ("Nenhum Nivel Selecionado")
            'Seta o numero do nivel
            iNroNivel = cbNiveis.ListIndex
            lblNivel.Caption = iNroNivel
            'Seta o numero do filtro de acordo com o item selecionado em cbNiveis
            txCampo(21).Text = Trim(VB.Right(cbNiveis.Text, VBLibrary.VB6Methods.Len6(cbNiveis.Text) - InStr(cbNiveis.Text, "-")))
            ' Without this check, a selection made in code while the form loads would enable the
            ' confirm and cancel buttons as if the user had edited.
            If lfLoading = 0 Then 'Se NÃO estiver carregando então habilita Botao
                cmdOper(1).Enabled = True
                cmdOper(2).Enabled = True
            End If
        End If 'cbNiveis.ListIndex <> 0
    End Sub

    ''' <summary>
    ''' Assigns Sql only and runs nothing. Each branch has the same select list and the same joins
    ''' in its own dialect, so a new column or lookup table must be added to all three.
    ''' </summary>
    Private Sub sMontaSql()
        'Monta SQL para selecionar dados admissao para pre-cadastro selecionado
        If CR77LibLogin.HSIS.BDClasse = 0 Or CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Then
            ' Plain columns such as CodCargo, Denominacao and the BANCO_AGENCIA, LOTACAO, EMPRESA,
            ' FILIAL and TIPO_PESSOA fields keep their own names. Each cadDenominacao gets a short
            ' alias because every lookup table has a column with that name.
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
            ' The joins are nested in parentheses, one level per join. Each join except the last
            ' ends by closing one of these, so adding or removing a join also means changing this
            ' run of parentheses.
            Sql = Sql & "FROM (((((((((((((((((((((("
            Sql = Sql & "PRE_CADASTRO_ADM "
            ' FILIAL, EMPRESA and TIPO_PESSOA are inner joins, so a pre-registration with no
            ' matching branch, company or person type returns no row at all.
            Sql = Sql & "INNER JOIN FILIAL ON (PRE_CADASTRO_ADM.prcNroFilial = FILIAL.filNroFilial) AND (PRE_CADASTRO_ADM.prcCodEmpresa = FILIAL.filCodEmpresa)) "
            Sql = Sql & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa)"
            Sql = Sql & "INNER JOIN TIPO_PESSOA ON PRE_CADASTRO_ADM.prcTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"
            ' The company test is part of the ON clause, so it only limits which cargo rows match.
            ' The record is still returned with null cargo columns when none match. Quotes in
            ' P_EmpCargo are doubled so the value stays inside the SQL literal.
            Sql = Sql & "LEFT OUTER JOIN CES_CARGO ON (PRE_CADASTRO_ADM.prcCodCargo = CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "')))"
            Sql = Sql & "LEFT OUTER JOIN TPADCAGE ON PRE_CADASTRO_ADM.prcCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN ESTCIVIL ON PRE_CADASTRO_ADM.prcEstadoCivil = ESTCIVIL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN NACIONAL ON PRE_CADASTRO_ADM.prcNacionalidade = NACIONAL.cadCodDetAssunto)"
            ' NACIONAL is joined three times, under the names NacMae and NacPai, so the
            ' nationality, mother's nationality and father's nationality each get their own
            ' description.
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
            ' Same company restriction as for CES_CARGO, using P_EmpLotac with its quotes doubled.
            Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (PRE_CADASTRO_ADM.prcCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodLotacao is NULL OR LOTACAO.lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "'))) "
            Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON PRE_CADASTRO_ADM.prcTipoSalario = TIPOSAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON PRE_CADASTRO_ADM.prcCodMaoObra = MAOOBRA.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN CODRECEB ON PRE_CADASTRO_ADM.prcCodRecebimento = CODRECEB.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON PRE_CADASTRO_ADM.prcMotivoContrato = MOTCONTR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON PRE_CADASTRO_ADM.prcTipoContrato = TIPCONTR.cadCodDetAssunto"
            Sql = Sql & " WHERE "
            ' P_CodPreCad is appended without quotes, so it goes into the SQL as a numeric
            ' literal.
            Sql = Sql & " PRE_CADASTRO_ADM.prcCodPreCad =" & S_ZenbeTra.P_CodPreCad
        Else
            ' The (+) marker is Oracle's outer join notation; it is placed on the lookup column so
            ' that pre-registration rows without a match are kept.
            If CR77LibLogin.HSIS.BDClasse = 1 Then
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
                ' All tables are listed with commas, and every join condition sits in the WHERE
                ' clause below.
                Sql = Sql & "FROM PRE_CADASTRO_ADM,FILIAL,EMPRESA,TIPO_PESSOA,CES_CARGO,"
                Sql = Sql & "TPADCAGE,ESTCIVIL,NACIONAL,NACIONAL NacMae, NACIONAL NacPai,"
                Sql = Sql & "GRAUINST,HSTSALAR,TPSLRAIS,TPADRAIS,TPADFGTS,VINCRAIS,RACACOR,"
                Sql = Sql & "BANCO_AGENCIA,LOTACAO,TIPOSAL,MAOOBRA,CODRECEB,MOTCONTR,TIPCONTR "
                Sql = Sql & "WHERE "
                ' These four conditions have no (+), so they work as inner joins, as in the ANSI
                ' branch.
                Sql = Sql & " prcNroFilial = filNroFilial "
                Sql = Sql & " AND prcCodEmpresa = filCodEmpresa "
                Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
                Sql = Sql & " AND prcTipoPessoa = tppCodTipoPessoa "
                Sql = Sql & " AND ( prcCodCargo = CES_CARGO.CodCargo(+) "
                ' This test has no (+), so it filters the joined result. Unmatched rows still pass
                ' because their null-extended CodEmpresa satisfies Is Null.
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
                ' Same pattern as the cargo join, applied to LOTACAO with P_EmpLotac.
                Sql = Sql & " AND ( prcCodLotacao=LOTACAO.lotCodLotacao(+) AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
                Sql = Sql & " AND prcTipoSalario = TIPOSAL.cadCodDetAssunto(+) "
                Sql = Sql & " AND prcCodMaoObra = MAOOBRA.cadCodDetAssunto(+) "
                Sql = Sql & " AND prcCodRecebimento = CODRECEB.cadCodDetAssunto(+) "
                Sql = Sql & " AND prcMotivoContrato = MOTCONTR.cadCodDetAssunto(+) "
                Sql = Sql & " AND prcTipoContrato = TIPCONTR.cadCodDetAssunto(+) "
                Sql = Sql & " AND PRE_CADASTRO_ADM.prcCodPreCad =" & S_ZenbeTra.P_CodPreCad
            Else
                ' Same select list and FROM list as the branch above, but written with the *=
                ' operator, the older Transact-SQL left outer join form.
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
                ' In *= the outer side is the left column, so PRE_CADASTRO_ADM rows are kept when
                ' CES_CARGO has no match.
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
                ' The lotação company filter repeats the parenthesized structure used in the (+)
                ' branch.
                Sql = Sql & " AND ( prcCodLotacao*= LOTACAO.lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
                Sql = Sql & " AND prcTipoSalario*= TIPOSAL.cadCodDetAssunto "
                Sql = Sql & " AND prcCodMaoObra*= MAOOBRA.cadCodDetAssunto "
                Sql = Sql & " AND prcCodRecebimento*= CODRECEB.cadCodDetAssunto "
                Sql = Sql & " AND prcMotivoContrato*= MOTCONTR.cadCodDetAssunto "
                Sql = Sql & " AND prcTipoContrato*= TIPCONTR.cadCodDetAssunto "
                ' As in the other branches, the record is chosen only by the numeric
                ' pre-registration code.
                Sql = Sql & " AND PRE_CADASTRO_ADM.prcCodPreCad =" & S_ZenbeTra.P_CodPreCad
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only check box 0 has its own action. Every other index still runs the change marking further
    ''' down.
    ''' </summary>
    Private Sub chkOpc_Click(ByRef Index As Short)
        Select Case Index
            Case 0 'Seleciona Filtro de Classe_Campo
                ' Checking option 0 enables the class-field filter box and its pick-list button.
                If chkOpc(0).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                    cmdPlist(27).Enabled = True
                    txCampo(12).Enabled = True
                Else
                    cmdPlist(27).Enabled = False
                    txCampo(12).Enabled = False
                    ' Unchecking also clears the box, so no hidden filter value is left behind
                    ' while it is disabled.
                    txCampo(12).Text = ""
                End If
        End Select


        ' Any click on any option, outside of loading, enables the confirm and cancel buttons and
        ' sets the status of S_Filhacad(1) to -1.
        If lfLoading = 0 Then 'Se NÃO estiver carregando então habilita Botao Confirma da Oper & Cancela
            cmdOper(1).Enabled = True
            cmdOper(2).Enabled = True
            S_ZenbeTra.S_Filhacad(1).Status = -1
        End If


    End Sub

    ''' <summary>
    ''' Returns the buttons to the add-only state: delete and cancel are disabled and add is enabled
    ''' again. Field values are not touched here.
    ''' </summary>
    Private Sub cmdCancel_Click() Handles cmdCancel.Click
        cmdExclui.Enabled = False
        cmdCancel.Enabled = False
        cmdInclui.Enabled = True
    End Sub

End Class
