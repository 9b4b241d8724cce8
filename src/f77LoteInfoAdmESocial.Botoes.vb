' This partial form drives the buttons and toolbar of the "Lotes de Informação" screen. Each
' pick-list button fills the single shared PL1 control for its index with a table, title, columns
' and ordering, then opens it with Ativa. The save and exclusion buttons copy the benefit fields
' into oBnfOpAdm, call BuscaChave, Salva or Exclui, and read Retorno afterwards to decide whether
' to refresh the grid. The toolbar handler dispatches include, save, exclude, cancel and exit
' through privilege checks. State shared across handlers includes S_ZenbeTra.sCodLote,
' S_ZenbeTra.S_Filhacad(1).Modo and the hourglass cursor, which every exit path tries to restore.
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VBLibrary.VBRUN
Imports CRPLst80
Imports CRSegMgr80
Imports CRToolBar80

Partial Friend Class f77LoteInfoAdmESocial
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on cmdExcBen_Click can bind to its Click
    ''' event.
    ''' </summary>
    Public WithEvents cmdExcBen As VBLibrary.VB6CommandButton

    ''' <summary>
    ''' Index selects the lookup to open. The toolbar EXCLUI branch also calls this directly with
    ''' Index 0, reopening that pick list after a deletion.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim sSql As String = ""
        Dim bRet As Boolean


        MousePointer = MousePointerConstants.vbHourglass

        ' These defaults run before the Select. Cases that only name a code table, such as
        ' "TIPCONTR", rely on TP_SQL, while cases that list Campo1/Campo2 switch to TP_CODIGO.
        ' Indice passes Index on to the control.
        PL1.DBClasse = HSIS.BDClasse
        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.Tipo = crEnumTipoPickList.TP_SQL
        PL1.Indice = Index

        Select Case Index

            Case 0 'Lotações
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Lotações"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                ' Sql holds only the table and WHERE part, with no SELECT. Doubling quotes keeps a
                ' value like AB'C from closing the literal early: it becomes 'AB''C'. The two
                ' ORDER BY clauses offer code order and description order separately.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

            Case 1 'Cód. Contrato
                PL1.Sql = "TIPCONTR"
                PL1.Titulo = "Tipos de Contrato"

            Case 2 'Motivo Admissão
                PL1.Sql = "MOTCONTR"
                PL1.Titulo = "Motivos de Contrato"

            Case 3 'Cód. Tipos Salário
                PL1.Sql = "TIPOSAL"
                PL1.Titulo = "Tipos de Salário"

            Case 4 'Cód. Receb
                PL1.Sql = "CODRECEB"
                PL1.Titulo = "Códigos de Recebimento"

            Case 5
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Cód. GRPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GPRS WHERE grpCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "' AND (grpHabilitado = 0 OR " & _
                            "grpHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"

            Case 6 'Cód. MaoObra
                PL1.Sql = "MAOOBRA"
                PL1.Titulo = "Cód. Mão de Obra"

            ' Indices 7 and 20 open the same bank/agency lookup.
            Case 7, 20 'Banco - Ag.
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Bancos"
                PL1.Campo1 = "bcoCodBancoAgencia"
                PL1.Campo2 = "bcoNomeBanco"
                PL1.Sql = "BANCO_AGENCIA WHERE " & _
                    "(bcoHabilitado = 0 OR bcoHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
                PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"

            Case 8 'Símbolo de Raça/Cor
                PL1.Sql = "RACACOR"
                PL1.Titulo = "Raça/Cor"

            Case 9 'Tipo de beneficiário
                PL1.Sql = "TIPBENEF"
                PL1.Titulo = "Tipos de Beneficiário"

            Case 10 'Código de Sindicato
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Sindicatos"
                PL1.Campo1 = "sinCodSindicato"
                PL1.Campo2 = "sinNomeSindicato"
                PL1.Sql = "SINDICATO WHERE " & _
                            "(sinHabilitado Is Null or sinHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
                PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

            Case 11 'Cód. Horário
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Horários"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "Descricao"
                PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(P_EmpHorar, "'", "''") & "'"
                PL1.SqlOrdCod = "ORDER BY CodHorario ASC"
                PL1.SqlOrdAlfa = "ORDER BY Descricao ASC"

            Case 12 'Estados
                PL1.Sql = "ESTADO"
                PL1.Titulo = "Estados"

            Case 13 'Lotes de Informação Administrativa
                ' The batch lookup opens only when S_Filhacad(1).Modo is 0. Otherwise message 202
                ' is shown and the cursor is restored before leaving, so PL1.Ativa is never
                ' reached and the hourglass set above does not stay on.
                If S_ZenbeTra.S_Filhacad(1).Modo <> 0 Then
                    oErr.CR_Msg(202, MsgBoxStyle.Information, "Crítica")
                    MousePointer = MousePointerConstants.vbDefault
                    Exit Sub
                End If
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Lotes de Informação"
                PL1.Campo1 = "liaCodLote"
                PL1.Campo2 = "liaDenomLote"
                PL1.Sql = "LOTE_INFO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"

            Case 14 'Cargos
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Cargos"
                ' Trim means " 1 " also selects the three-table join with group columns. Any other
                ' value, blank included, lists cargos from CES_CARGO alone.
                If Trim(Me.sVincMultplGRupoCargo) <> "1" Then
                    PL1.Campo1 = "C.CodCargo"
                    PL1.Campo2 = "C.Denominacao"
                    PL1.Sql = "CES_CARGO C WHERE C.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND C.Habilitado=0"
                Else
                    PL1.Campo1 = "C.CodCargo"
                    PL1.Campo2 = "C.Denominacao"
                    PL1.Campo3 = "CC.CodGrupo"
                    PL1.Campo4 = "GA.Denominacao"
                    sSql = "CES_CARGO C, CES_CLASSE_CARGO CC, CES_GRUPO_ATIVIDADE GA WHERE C.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'"
                    sSql = sSql & " AND C.Habilitado=0 AND C.CodEmpresa=CC.CodEmpresa AND C.CodCargo=CC.CodCargo"
                    sSql = sSql & " AND CC.CodGrupo = GA.CodGrupo AND CC.CodEmpresa = GA.CodEmpresa"
                    PL1.Sql = sSql
                End If
                ' A true bRet orders codes numerically, so "2" comes before "10"; text order would
                ' put "10" first. The cast syntax depends on BDClasse: 0 uses Val, 2 to 4 use Cast
                ' as int, and 1 and every other value use TO_NUMBER.
                bRet = oModObj.CR_f76CodCargoNumerico()
                If Trim(Me.sVincMultplGRupoCargo) <> "1" Then
                    If bRet Then
                        If HSIS.BDClasse = 0 Then
                            PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC"
                        ElseIf HSIS.BDClasse = 1 Then
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
                        ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
                            PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC"
                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
                        End If
                    Else
                        PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC"
                    End If
                    PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC"
                Else
                    If bRet Then
                        If HSIS.BDClasse = 0 Then
                            ' In the grouped form, CC.CodGrupo is a second sort key, so a cargo
                            ' that belongs to several groups shows its groups in code order.
                            PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC, CC.CodGrupo ASC"
                        ElseIf HSIS.BDClasse = 1 Then
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
                        ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
                            PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC, CC.CodGrupo ASC"
                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
                        End If
                    Else
                        PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC, CC.CodGrupo ASC"
                    End If
                    PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC, CC.CodGrupo ASC"
                End If

            Case 15 'Cód. Histórico. Salariais
                PL1.Sql = "HSTSALAR"
                PL1.Titulo = "Históricos Salariais"

            Case 16 'Tipos Admissão RAIS
                PL1.Sql = "TPADRAIS"
                PL1.Titulo = "Tipos de Admissão RAIS"

            Case 17 'Tipo de salário RAIS
                PL1.Sql = "TPSLRAIS"
                PL1.Titulo = "Tipos de Salário RAIS"

            Case 18 'Tipo de vinculo
                PL1.Sql = "VINCRAIS"
                PL1.Titulo = "Tipos de Vínculo"

            Case 19 'Tipo de admissao FGTS
                PL1.Sql = "TPADFGTS"
                PL1.Titulo = "Tipos de Admissão FGTS"

            Case 21 'Tipo de admissao CAGED
                PL1.Sql = "TPADCAGE"
                PL1.Titulo = "Tipo de Admissao CAGED"

            Case 22
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Empresas"
                PL1.Sql = "EMPRESA"

            Case 23
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Nome da Filial"
                ' The filial list is filtered by the company typed in txCampo(2). A blank field
                ' yields FILCODEMPRESA='', so that company should be filled in first.
                PL1.Sql = "FILIAL WHERE FILCODEMPRESA='" & Replace(txCampo(2).Text, "'", "''") & "'" & " AND (filHabilitado Is Null OR " & _
                            "filHabilitado = 0)"
                PL1.Titulo = "Filial"

            Case 24
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Tipo Pessoa"
                PL1.Sql = "TIPO_PESSOA"

            Case 25
                PL1.Sql = "GRAUINST"
                PL1.Titulo = "Grau Instrução"

            Case 26
                PL1.Sql = "NACIONAL"
                PL1.Titulo = "Nacionalidade"

            Case 27
                PL1.Sql = "ESTCIVIL"
                PL1.Titulo = "Estado Civil"

            Case 28
                PL1.Sql = "CATEGTRA"
                PL1.Titulo = "Categoria do Trabalhador"

            Case 29
                PL1.Sql = "TABOCOR"
                PL1.Titulo = "Tabela de Ocorrências"

            Case 30 'Benefícios
                With PL1
                    .Tipo = crEnumTipoPickList.TP_CODIGO
                    .Titulo = "Benefícios"
                    .Campo1 = "bnfCodBeneficio"
                    .Campo2 = "bnfDenominacao"
                    ' Only a code ordering is set here; no SqlOrdAlfa is assigned for this case.
                    .Sql = "BENEFICIO WHERE bnfCodEmpresa='" & Replace(P_EmpBenef, "'", "''") & "'"
                    .SqlOrdCod = "ORDER BY bnfCodbeneficio ASC"
                End With

            Case 31 'Planos de Benefícios
                With PL1
                    .Tipo = crEnumTipoPickList.TP_CODIGO
                    .Titulo = "Planos de Benefícios"
                    .Campo1 = "bnpCodPlano"
                    .Campo2 = "bnpDenominacao"

                    sSql = "BNF_BENEFICIO_PLANO WHERE bnpCodEmpresa='" & Replace(P_EmpBenef, "'", "''") & "'"
                    ' Plans are limited to the benefit currently in txCodBenef, so the benefit
                    ' from case 30 has to be chosen before this list is useful.
                    sSql = sSql & " AND bnpCodBeneficio='" & Replace(txCodBenef.Text, "'", "''") & "'"

                    .Sql = sSql
                    .SqlOrdCod = "ORDER BY bnpCodPlano ASC"
                End With

            Case 32 'Benefícios
                ' The beneficiary type in txCampo(29) must be filled in first. If it is blank, the
                ' tab switches to 3 and focus moves to that field, and the method exits without
                ' opening PL1.
                If Trim(txCampo(29).Text) = "" Then
                    MsgBox6("Defina o tipo de beneficiario do lote antes de atribuir os benefícios!", MsgBoxStyle.Critical)
                    SSTab1.Tab = 3
                    MousePointer = MousePointerConstants.vbDefault
                    txCampo(29).SetFocus()
                    Exit Sub
                End If

                PL1.Sql = "TIPBENEF"
                PL1.Titulo = "Tipos de Beneficiários"


            Case 33 'Local de Repasse
                With PL1
                    .Tipo = crEnumTipoPickList.TP_CODIGO
                    .TituloCol1 = "Benefício"
                    .TituloCol2 = "Local Repasse"
                    .TituloCol3 = "Descrição"
                    .Campo1 = "blrCodBeneficio"
                    .Campo2 = "blrCodLocalRepasse"
                    .Campo3 = "blrDescricao"
                    .Titulo = "Locais de Repasse"
                    ' Cases 33 and 34 put their ORDER BY inside Sql and assign no SqlOrdCod or
                    ' SqlOrdAlfa. They show three titled columns filtered by the current benefit.
                    .Sql = "CST_BNF_LOCAL_REPASSE WHERE BLRCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY " & _
                    "BLRCODBENEFICIO,BLRCODLOCALREPASSE"
                End With

            Case 34 'Unidade Negociação
                With PL1
                    .Tipo = crEnumTipoPickList.TP_CODIGO
                    .TituloCol1 = "Benefício"
                    .TituloCol2 = "Unidade Negociação"
                    .TituloCol3 = "Descrição"
                    .Campo1 = "bunCodBeneficio"
                    .Campo2 = "bunNegociacao"
                    .Campo3 = "bunDescricao"
                    .Titulo = "Unidades de Negociação"
                    .Sql = "CST_BNF_NEGOCIACAO WHERE BUNCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY " & _
                    "bunCodBeneficio,bunNegociacao"
                End With

            Case 35 'Cód. Alojamento
                PL1.Tipo = crEnumTipoPickList.TP_CODIGO
                PL1.Titulo = "Alojamentos"
                PL1.Campo1 = "alcCodAlojamento"
                PL1.Campo2 = "alcRazaoSocial"
                PL1.Sql = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                PL1.SqlOrdCod = "ORDER BY alcCodAlojamento ASC"
                PL1.SqlOrdAlfa = "ORDER BY alcRazaoSocial ASC"

            Case 36 'Subcontratados
                PL1.Sql = "SUBCONTR"
                PL1.Titulo = "Subcontratados"

            Case 37 ' Tipo de logradouro
                ' This explicitly sets the same TP_SQL that was already assigned as the default
                ' above.
                PL1.Tipo = crEnumTipoPickList.TP_SQL
                PL1.Titulo = "Tipos de Logradouros"
                PL1.Sql = "TPLOGRAD"

            Case 39
                PL1.Sql = "CATTRAES"
                PL1.Titulo = "Categoria do Trabalhador"
            Case 40
                PL1.Sql = "TABOCESO"
                PL1.Titulo = "Graus de Exposição"
        End Select

        ' This method changes only the properties each case assigns. Campo3, Campo4, the TituloCol
        ' values and the order clauses keep whatever the control held before. An index with no
        ' case, such as 38, opens PL1 with the common settings only.
        PL1.Ativa()
    End Sub


    ''' <summary>
    ''' With On Error Resume Next, a failing statement does not stop the save; execution simply
    ''' moves on to the next line.
    ''' </summary>
    Private Sub cmdSalva_Click() Handles cmdSalva.Click
        On Error Resume Next


        ' Without the Inclusao privilege, the pending edit is cancelled through cmdCancela_Click
        ' instead of being saved.
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.Inclusao, 0) Then
            cmdCancela_Click()
            Exit Sub
        End If

        If Trim(txCodBenef.Text) = "" Then
            oErr.CR_Msg(475, MsgBoxStyle.Critical, "Crítica")
            cmdPlist(30).SetFocus()
            Exit Sub
        End If

        If Trim(txCodPlano.Text) = "" Then
            oErr.CR_Msg(476, MsgBoxStyle.Critical, "Crítica")
            cmdPlist(31).SetFocus()
            Exit Sub
        End If

        ' Benefits "001" and "015" require a Local Repasse. The comparison is not trimmed, so the
        ' text must match these exact codes.
        If txCodBenef.Text = "001" Or txCodBenef.Text = "015" Then
            If Trim(txRepasse.Text) = "" Then
                MsgBox6("Local Repasse deve ser selecionado!", MsgBoxStyle.Critical)
                cmdPlist(33).SetFocus()
                Exit Sub
            End If
        End If

        MousePointer = MousePointerConstants.vbHourglass

        With Me.oBnfOpAdm

            ' Under CustomID "CST0001", a row whose beneficiary type is not "1" is first probed
            ' with TipoBeneficiario forced to "1". If BuscaChave finds no such row, the save
            ' stops: both buttons are disabled and the grid is redrawn.
            If HSIS.CustomID = "CST0001" Then
                If txBeneficiario.Text <> "1" Then
                    .CodPreCad = 0
                    .NroDependente = 0
                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text
                    .LocalRepasse = txRepasse.Text
                    .Negociacao = txUnNeg.Text
                    .CodLote = txCampo(0).Text
                    .TipoBeneficiario = "1"
                    .NroFaixa = cbFaixa.ListIndex
                    .Enquadramento = IIf(chkEnquadramento.Value = CheckBoxConstants.vbChecked, 0, 1)

                    If Not .BuscaChave Then
                        MsgBox6("Titular ainda não foi configurado para este Benefício/Plano", MsgBoxStyle.Critical)
                        cmdSalva.Enabled = False
                        cmdCancela.Enabled = False
                        sMostraGridBenef()
                        MousePointer = MousePointerConstants.vbDefault
                        Exit Sub
                    End If
                End If
            End If

            ' Every property is assigned again because the probe above may have left
            ' TipoBeneficiario at "1". The real type from txBeneficiario must be in place before
            ' Salva.
            .CodPreCad = 0
            .NroDependente = 0
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            .LocalRepasse = txRepasse.Text
            .Negociacao = txUnNeg.Text

            .CodLote = txCampo(0).Text
            .TipoBeneficiario = txBeneficiario.Text
            .NroFaixa = cbFaixa.ListIndex
            .Enquadramento = IIf(chkEnquadramento.Value = CheckBoxConstants.vbChecked, 0, 1)
            ' The result of BuscaChave is not checked here; Salva then runs in the mode held by
            ' lfModoEdicao.
            .BuscaChave()
            .Salva(lfModoEdicao)

            ' Only a Retorno of 15 from the first Salva triggers a second call in mode 2. The grid
            ' is refreshed only when the final Retorno is 0.
            If .Retorno = 15 Then 'Já existe?
                .Salva(2)
            End If

            ' Both buttons are disabled whatever the outcome of the save.
            cmdSalva.Enabled = False
            cmdCancela.Enabled = False
            If .Retorno = 0 Then
                sMostraGridBenef()
            End If
        End With

        MousePointer = MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' This applies the same Inclusao privilege check as cmdSalva_Click, then removes the selected
    ''' benefit row for the current batch.
    ''' </summary>
    Private Sub cmdExcBen_Click() Handles cmdExcBen.Click
        On Error Resume Next
        Dim Resp As Short

        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.Inclusao, 0) Then
            Exit Sub
        End If

        ' A blank batch code shows message 13, returns to tab 0 and puts focus on the code field.
        If Trim(txCampo(0).Text) = "" Then
            Resp = oErr.CR_Msg(13, MsgBoxStyle.Information, "Crítica")
            SSTab1.Tab = 0
            txCampo(0).SetFocus()
            Exit Sub
        End If

        If HSIS.CustomID = "CST0001" Then
            If txBeneficiario.Text = "1" Then
                ' DefaultButton2 makes No the default answer. Choosing No redraws the grid and
                ' jumps to Finaliza, which disables this button and restores the cursor.
                Resp = MsgBox6("A exclusão do titular implicará na exclusão dos demais beneficiários para este benefício" & Chr(10) & Chr(10) & "Confirma?", _
                MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
                If Resp = vbNo Then
                    sMostraGridBenef()
                    GoTo Finaliza
                End If
                With Me.oBnfOpAdm
                    .CodPreCad = 0
                    .NroDependente = 0
                    .CodBeneficio = txCodBenef.Text
                    ' The deletion uses the batch held in S_ZenbeTra.sCodLote, not the text in
                    ' txCampo(0).
                    .CodLote = S_ZenbeTra.sCodLote
                    ' Only CodBeneficio and CodLote are set for this mode-2 call. If Retorno is
                    ' not 0, execution falls through to the single-row Exclui(0) below without
                    ' asking again.
                    .Exclui(2) 'Se encontrar, vai excluir todos os beneficiários
                    If .Retorno = 0 Then
                        sMostraGridBenef()
                        GoTo Finaliza
                    End If
                End With
            Else
                Resp = oErr.CR_Msg(12, 292, "Confirmação")
                ' Leaving here skips Finaliza, so cmdExcBen stays enabled.
                If Resp <> vbYes Then Exit Sub
            End If
        Else
            Resp = oErr.CR_Msg(12, 292, "Confirmação")
            If Resp <> vbYes Then Exit Sub
        End If

        MousePointer = MousePointerConstants.vbHourglass

        With Me.oBnfOpAdm
            .CodPreCad = 0
            .NroDependente = 0
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            .LocalRepasse = txRepasse.Text
            .Negociacao = txUnNeg.Text
            ' As in the holder branch, the batch code comes from S_ZenbeTra.sCodLote rather than
            ' from the screen field.
            .CodLote = S_ZenbeTra.sCodLote
            .TipoBeneficiario = txBeneficiario.Text
            .Exclui(0)
            If .Retorno = 0 Then
                sMostraGridBenef()
            End If
        End With

' Finaliza is reached from the holder branch through GoTo and from the normal path by falling
' through.
Finaliza:
        cmdExcBen.Enabled = False
        MousePointer = MousePointerConstants.vbDefault

    End Sub
    ''' <summary>
    ''' Errors from the matrícula selector are shown under the "Seleção de Matrícula" title, and the
    ''' cursor is reset in case an hourglass was left on.
    ''' </summary>
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Call CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, "Seleção de Matrícula", Tipo)
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' On success lCodPessoaSup takes the selected person code; on failure it is set to -1.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta

        DoEvents6()

        If Status Then
            lCodPessoaSup = CRMATR1.CR_oCodPessoa
        Else
            lCodPessoaSup = -1
        End If

        ' The two flags are combined with a bitwise Or, so either one being nonzero skips the
        ' toolbar change. lCodPessoaSup has already been updated by then.
        If (lfLoading Or lfTbVz) <> 0 Then Exit Sub

        ' Any mode other than 1 becomes 2. OK and Inclui are then unlocked, and Cancela and Exclui
        ' are locked.
        If S_ZenbeTra.S_Filhacad(1).Modo <> 1 Then
            S_ZenbeTra.S_Filhacad(1).Modo = 2
            CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBOK, crEnumTBBotaoStatus.TBDesbloqueado)
            CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCancela, crEnumTBBotaoStatus.TBBloqueado)
            CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBINCLUI, crEnumTBBotaoStatus.TBDesbloqueado)
            CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBExclui, crEnumTBBotaoStatus.TBBloqueado)
        End If

    End Sub
    ''' <summary>
    ''' Button.Key selects the action. A runtime error jumps to TrataErro, which shows it and
    ''' resumes at Saida so the cursor is restored.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro
        Select Case Button.Key
            Case "SAI"
                ' Exit Sub after unloading skips Saida, so nothing on the form is touched after
                ' Unload6.
                Unload6(Me)

                Exit Sub

            Case "INCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.Inclusao, 0) Then Exit Sub
                sMostraTela(1)

            ' "EDITA" is matched but does nothing.
            Case "EDITA"

            Case "SALVA"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.Inclusao, 0) Then Exit Sub
                sOperSAlva()

            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.Exclusao, 0) Then Exit Sub
                ' Declining the confirmation jumps straight to Saida and deletes nothing.
                If oErr.CR_Msg(12, 292, "Exclusão") <> vbYes Then GoTo Saida
                ' The batch removed is the one in S_ZenbeTra.sCodLote. Afterwards the screen moves
                ' to state 2 and pick list 0 is reopened.
                With oLoteInfo
                    .CodLote = S_ZenbeTra.sCodLote
                    .Exclui()
                End With
                sMostraTela(2)
                cmdPList_Click(0)

            Case "CANCELA"
                ' The Sql executed next is the statement prepared by sMontaSql(0). An empty result
                ' selects screen state 2 and any row selects state 3. The status is then reset and
                ' Form_Load runs again to rebuild the form.
                sMontaSql(0)
                LIA_ds = HSIS.BDConexao.Execute(Sql, , 0)
                If LIA_ds.EOF Then
                    sMostraTela(2)
                Else
                    sMostraTela(3)
                End If

                MousePointer = MousePointerConstants.vbDefault

                S_ZenbeTra.S_Filhacad(1).Status = 0

                Form_Load()

        End Select

Saida:
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
        Resume Saida

    End Sub

    ''' <summary>
    ''' Each time the form is activated, it returns to the tab held in nroTab and clears any
    ''' hourglass cursor.
    ''' </summary>
    Private Sub Form_Activate() Handles Me.Activate
        On Error Resume Next


        Me.SSTab1.Tab = Me.nroTab
        MousePointer = MousePointerConstants.vbDefault

    End Sub

End Class
