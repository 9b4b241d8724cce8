' Builds and opens a lookup list for whichever button in the cmdPList array was clicked, by
' filling in PL1 and then calling PL1.Ativa. Simple lookups keep the crStringList type and set
' only a title and a short key such as "TIPCONTR" in PL1.Sql. Table-backed lookups switch to
' crSQLList and set the column fields, a FROM/WHERE fragment without SELECT, and two ORDER BY
' strings, one by code and one by description. Their filters come from form state: txCampo texts,
' lsCodLotac, checkboxes, the mUtilObrigReqPessoal flag and company variables. For horários,
' HSIS.CustomID can swap in a separate modal form (CST0007) or a two-step group-then-horário
' selection (CST0076).
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports CRPLst80
Imports System.Windows.Forms
Imports System.Collections.Generic

Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form

#Region "LIA Doc 353167"
	''' <summary>
	''' Index identifies the clicked button, and several indexes share one list (3/45, 7/20/46,
	''' 39/41/51, 52 to 61). Sql is a scratch buffer that the branches build up piece by piece. The
	''' CST0076 second stage also reuses it after the first PL1.Ativa.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)

		Dim Sql As String
        Dim bCodHorarioNumerico As Boolean
		Sql = ""
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		' Sets the defaults that every case starts from. Cases that set only PL1.Sql and
		' PL1.Titulo, such as 1, 2 and 3, rely on this crStringList type, so their PL1.Sql holds a
		' short key rather than a query. Any case that needs a query must override Tipo itself.
		PL1.Tipo = crEnumTipoPickList.crStringList
		PL1.Indice = Index
		
		Select Case Index
			Case 0 'Lotação
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Lotações"
				PL1.Campo1 = "lotCodLotacao"
				PL1.Campo2 = "lotDenominacao"

				' Shows only lotações of company P_EmpLotac_T with type 0 and enabled flag 0. When
				' a staff requisition is mandatory (mUtilObrigReqPessoal = 1), the list is
				' narrowed to the single code mReqVagaCodLotacao. Replace doubles single quotes so
				' the value stays inside its SQL literal: a code O'X becomes 'O''X'.
				Sql = "LOTACAO WHERE lotCodEmpresa='" & P_EmpLotac_T & "'" & " AND lotTipoLotacao = 0 AND lotHabilitado=0"
				If mUtilObrigReqPessoal = 1 Then
					Sql = Sql & " AND lotCodLotacao = '" & Replace(mReqVagaCodLotacao, "'", "''") & "'"
				End If
				PL1.Sql = Sql
				' Each SQL-backed list carries two orderings, one by the code column and one by
				' the description column.
				PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
				PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"
				
			Case 1 'tipo de contrato
                PL1.Sql = "TIPCONTR"
                PL1.Titulo = "Tipos de Contrato"

            Case 2 ' Motivo de Contrato
                PL1.Sql = "MOTCONTR"
                PL1.Titulo = "Motivos de Contrato"
                    
			Case 3, 45 'Tipos de Salário
				PL1.Sql = "TIPOSAL"
				PL1.Titulo = "Tipos de Salário"
                    
			Case 4 'Tipos de Recebimento
                PL1.Sql = "CODRECEB"
                PL1.Titulo = "Códigos de Recebimento"

            Case 5 'codigos GRPS
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Cód. GRPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                ' Se Administrador ou Recrutador
				If I_AdmRecr = True Then
					' Se vinculado
					If (bVincLotacGps And (Trim(lsCodLotac) <> "")) Then
						
						Sql = "GPS_MAPA, GPRS"
						Sql = Sql & " WHERE "
						Sql = Sql & " CodEmpresa = '" & I_EmprSelec & "'"
						' NroFilial is concatenated without quotes, so the filial value goes in as
						' a number.
						Sql = Sql & " AND NroFilial = " & I_FilSelec
						Sql = Sql & " AND CodLotacao = '" & Replace(lsCodLotac, "'", "''") & "'"
                        Sql = Sql & " AND CodEmpresa = grpCodEmpresa"
                        Sql = Sql & " AND CodGPS = grpCodGRPS"
                        Sql = Sql & " AND (grpHabilitado = 0 OR grpHabilitado Is Null)"

					Else
                        Sql = "GPRS WHERE grpCodEmpresa='" & I_EmprSelec & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"

                    End If
                    ' Se Funcionário da Empresa
                Else
                    ' Se vinculado
                    If (bVincLotacGps And (Trim(lsCodLotac) <> "")) Then

                        Sql = "GPS_MAPA, GPRS"
                        Sql = Sql & " WHERE "
                        Sql = Sql & " CodEmpresa = '" & HSIS.CodEmpresa & "'"
                        Sql = Sql & " AND NroFilial = " & mNroFilial
                        Sql = Sql & " AND CodLotacao = '" & Replace(lsCodLotac, "'", "''") & "'"
                        Sql = Sql & " AND CodEmpresa = grpCodEmpresa"
                        Sql = Sql & " AND CodGPS = grpCodGRPS"
                        Sql = Sql & " AND (grpHabilitado = 0 OR grpHabilitado Is Null)"

                    Else
                        Sql = "GPRS WHERE grpCodEmpresa='" & HSIS.CodEmpresa & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"

                    End If
                End If
                PL1.Sql = Sql
				PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
				PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"
				
			Case 6 'Mao de Obra
				' With bVincLotacMDO set and a non-blank lotação, the list is limited to mão de
				' obra codes linked to that lotação through LOTACAO_MDO. Otherwise the plain
				' MAOOBRA string list is used.
				If (bVincLotacMDO And (Trim(lsCodLotac) <> "")) Then
                    ' Monta Pick List de Mão de Obra vinculada a Lotação
					PL1.Tipo = crEnumTipoPickList.crSQLList
					PL1.Titulo = "Cód. Mão de Obra"
					PL1.Campo1 = "cadCodDetAssunto"
					PL1.Campo2 = "cadDenominacao"
					
                    Sql = "LOTACAO_MDO, MAOOBRA"
                    Sql = Sql & " WHERE lmoCodEmpresa = '" & P_EmpLotac_T & "'"
                    Sql = Sql & " AND lmoCodLotacao = '" & Replace(lsCodLotac, "'", "''") & "'"
                    Sql = Sql & " AND lmoCodMaoObra = cadCodDetAssunto"

					PL1.Sql = Sql
				Else
                    PL1.Titulo = "Cód. Mão de Obra"
					PL1.Tipo = crEnumTipoPickList.crStringList
					PL1.Sql = "MAOOBRA"
				End If
                ' CST0083 - Mini Classificação
                If HSIS.CustomID = "CST0083" Then
                    ' Exibe Classificação de mão de obra vinculada à lotação e sindicato
                    Sql = "MAOOBRA INNER JOIN CST_LOTACAO_SINDICATO_MO ON MAOOBRA.cadCodDetAssunto = CST_LOTACAO_SINDICATO_MO.CodMO"
                    ' For CST0083 this block overrides whichever branch ran above. It takes the
                    ' lotação from txCampo(0) and the sindicato from txCampo(10), not from
                    ' lsCodLotac, and lists only classifications linked to both.
                    Sql = Sql & " WHERE CST_LOTACAO_SINDICATO_MO.CodEmpresaLotacao = '" & P_EmpLotac_T & "'"
                    Sql = Sql & " AND CST_LOTACAO_SINDICATO_MO.CodLotacao = '" & Replace(txCampo(0).Text, "'", "''") & "'"
                    Sql = Sql & " AND CST_LOTACAO_SINDICATO_MO.CodSindicato = '" & Replace(txCampo(10).Text, "'", "''") & "'"

                    PL1.Tipo = crEnumTipoPickList.crSQLList
                    PL1.Titulo = "Cód. Mão de Obra"
                    PL1.Campo1 = "cadCodDetAssunto"
                    PL1.Campo2 = "cadDenominacao"
                    PL1.Sql = Sql
                    PL1.SqlOrdCod = "ORDER BY cadCodDetAssunto ASC"
                    PL1.SqlOrdAlfa = "ORDER BY cadDenominacao ASC"
                End If

            Case 7, 20, 46
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Bancos"
				PL1.Campo1 = "bcoCodBancoAgencia"
				' Banks show four columns: the bank/agency code, bank name, agency number and
				' agency name.
				PL1.TituloCol2 = "Banco"
				PL1.Campo2 = "bcoNomeBanco"
				PL1.TituloCol3 = "Nro.Agência"
				PL1.Campo3 = "bcoNroAgenciaDigito"
				PL1.TituloCol4 = "Nome Agência"
				PL1.Campo4 = "bcoNomeAgencia"
                Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
				PL1.Sql = Sql
                PL1.BDClasse = HSIS.BDClasse
                ' The two ConteudoNumerico results decide whether the code ordering converts these
                ' text columns to numbers. With codes "10" and "9", text order puts "10" first,
                ' while numeric order puts 9 first.
                Dim BcoAgeNumerico As Boolean = PL1.ConteudoNumerico("BANCO_AGENCIA", "bcoNroAgenciaDigito", HSIS.BDClasse, " WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)")
                Dim bcoCodBancoAgenciaNumerico As Boolean = PL1.ConteudoNumerico("BANCO_AGENCIA", "bcoCodBancoAgencia", HSIS.BDClasse, " WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)")

                ' The numeric conversion is written per database class: Val for SQL CE, TO_NUMBER
                ' for Oracle, and Cast as int for the SQL Server classes. Any other class gets no
                ' code ordering assigned in this case.
                If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
                    PL1.SqlOrdCod = String.Format("ORDER BY {0} ASC, {1} ASC", IIf(bcoCodBancoAgenciaNumerico, "Val(bcoCodBancoAgencia)", "bcoCodBancoAgencia"), IIf(BcoAgeNumerico, "Val(bcoNroAgenciaDigito)", "bcoNroAgenciaDigito"))
                ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseOracle Then
                    PL1.SqlOrdCod = String.Format("ORDER BY {0} ASC, {1}  ASC", IIf(bcoCodBancoAgenciaNumerico, "TO_NUMBER(bcoCodBancoAgencia)", "bcoCodBancoAgencia"), IIf(BcoAgeNumerico, "TO_NUMBER(bcoNroAgenciaDigito)", "bcoNroAgenciaDigito"))
                ElseIf (HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2G Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K5) Then
                    PL1.SqlOrdCod = String.Format("ORDER BY {0} ASC, {1} ASC", IIf(bcoCodBancoAgenciaNumerico, "Cast(bcoCodBancoAgencia as int)", "bcoCodBancoAgencia"), IIf(BcoAgeNumerico, "Cast(bcoNroAgenciaDigito as int)", "bcoNroAgenciaDigito"))
                End If

                PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"

            Case 8 'RACA/COR
                PL1.Sql = "RACACOR"
                PL1.Titulo = "Raça/Cor"

            Case 9 'Centro de Custo
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Centros de Custo"
				PL1.Campo1 = "ccuCodCentroCusto"
				PL1.Campo2 = "ccuDenominacao"
				' With an empty lotação field, all centros de custo of company P_EmpCCusto_T are
				' listed. With a lotação typed in, only centros mapped to it in MAPA_CUSTO are
				' listed. The map is read under the lotação company P_EmpLotac_T, and the centro
				' under P_EmpCCusto_T.
				If txCampo(0).Text = "" Then
					PL1.Sql = "CENTRO_CUSTO WHERE ccuCodEmpresa='" & P_EmpCCusto_T & "'"
				Else
					Sql = "MAPA_CUSTO, CENTRO_CUSTO  WHERE mapCodEmpresa='" & P_EmpLotac_T & "'"
					
					Sql = Sql & " AND mapCodlotacao='" & Replace(txCampo(0).Text, "'", "''") & "'"
					Sql = Sql & " AND mapCodCentroCusto = ccuCodCentroCusto"
                    Sql = Sql & " AND ccuCodEmpresa='" & P_EmpCCusto_T & "'"
					
					PL1.Sql = Sql
				End If
				PL1.SqlOrdCod = "ORDER BY ccuCodCentroCusto ASC"
				PL1.SqlOrdAlfa = "ORDER BY ccuDenominacao ASC"
				
			Case 10 'SINDICATO
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Sindicatos"
				PL1.Campo1 = "sinCodSindicato"
				PL1.Campo2 = "sinNomeSindicato"
				
                ' Não vincula sindicato a uf do endereço do colaborador
                If chkSindUFColab.Value = VBRUN.CheckBoxConstants.vbUnchecked Then
                    PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                Else
                    ' Vincula sindicato a uf do colaborador
                    Sql = "SINDICATO, PESSOA_PESS WHERE sinEndEstado = pesEndEstado"
                    Sql = Sql & " AND pesCodPessoa = " & mCodPessoa
                    Sql = Sql & " AND (sinHabilitado Is Null or sinHabilitado = 0)"
                    PL1.Sql = Sql
                End If
              
                PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
				PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

            Case 11 'HORÁRIO
                ' CST0007
                If HSIS.CustomID = "CST0007" Then
                    ' CST0007 uses its own modal horário list instead of PL1. The choice comes
                    ' back through S_ZenbeTra, and the sub exits below, so PL1.Ativa is never
                    ' reached for this customer.
                    f76HorDiaLista.Show(1, Nothing)
                    ' DoEvents6 and Refresh let the form repaint after the modal form closes,
                    ' before its result is copied into the fields.
                    VB6Methods.DoEvents6()
                    Me.Refresh()
                    ' A blank description after the modal closes is treated as no choice, so both
                    ' the code field and the label are cleared.
                    If Trim(S_ZenbeTra.P_lstDescricao) <> "" Then
                        txCampo(11).Text = S_ZenbeTra.P_lstCodHorario
                        lblHorar.Caption = S_ZenbeTra.P_lstDescricao
                    Else
                        txCampo(11).Text = ""
                        lblHorar.Caption = ""
                    End If
                    ' Mostra os dados do grid após a seleção na seção de dado
                    sMostraGridCHSem()
                    ' The pointer is restored here because Exit Sub skips everything after the
                    ' Select.
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                ElseIf HSIS.CustomID = "CST0076" Then
                    ' First stage for CST0076: the user picks a grupo de horário from
                    ' RGL_GRUPO_HORARIO of company P_EmpHorar. The chosen group then drives the
                    ' horário list built after PL1.Ativa. ExibeHorario = False marks this first
                    ' stage; the second stage sets it to True.
                    PL1.Titulo = "Grupos de Horários"
                    PL1.Tipo = crEnumTipoPickList.crSQLList
                    PL1.Campo1 = "CodGrupo"
                    PL1.Campo2 = "Descricao"
                    Sql = "RGL_GRUPO_HORARIO WHERE CodEmpresa='" & P_EmpHorar & "'"
                    PL1.Sql = Sql
                    ' When chkOrdenaNaoVinc is checked, both orderings sort by IndGrpHorPrincipal
                    ' before the code or description, grouping rows by that indicator first.
                    If chkOrdenaNaoVinc.Value = VBRUN.CheckBoxConstants.vbUnchecked Then
                        PL1.SqlOrdAlfa = "Descricao ASC"
                        PL1.SqlOrdCod = "CodGrupo ASC"
                    Else
                        PL1.SqlOrdAlfa = "IndGrpHorPrincipal ASC, Descricao ASC"
                        PL1.SqlOrdCod = "IndGrpHorPrincipal ASC, CodGrupo ASC"
                    End If
                    ExibeHorario = False
                Else
                    ' Default horário list: joins each horário to its group by company and group
                    ' code. Only enabled horários of company P_EmpHorar_T are shown, with the
                    ' group code and description as extra columns.
                    PL1.Tipo = crEnumTipoPickList.crSQLList
                    PL1.Titulo = "Horários"
                    PL1.TituloCol1 = "Cód.Horário"
                    PL1.TituloCol2 = "Descrição"
                    PL1.TituloCol3 = "Cód.Grupo"
                    PL1.TituloCol4 = "Descrição"
                    PL1.Campo1 = "RH.CodHorario"
                    PL1.Campo2 = "RH.Descricao "
                    PL1.Campo3 = "RG.CodGrupo"
                    PL1.Campo4 = "RG.Descricao"
                    Sql = "RGL_HORARIO RH, RGL_GRUPO_HORARIO RG WHERE RH.CodEmpresa = RG.CodEmpresa"
                    Sql = Sql & " AND RH.CodGrupo=RG.CodGrupo"
                    Sql = Sql & " AND RH.CodEmpresa='" & P_EmpHorar_T & "' AND (RH.Habilitado = 0 OR RH.Habilitado Is Null)"
                    PL1.Sql = Sql
                    ' Seta ordenação por código
                    bCodHorarioNumerico = CR77Lib.oModObj.CR_f76CodHorarioNumerico
                    If bCodHorarioNumerico = True Then
                        If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
                            PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Val(RH.CodHorario) ASC"
                        ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseOracle Then
                            PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, TO_NUMBER(RH.CodHorario) ASC"
                        ElseIf (HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2G Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K5) Then
                            PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Cast(RH.CodHorario as int) ASC"
                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(RH.CodHorario) ASC"
                        End If
                    Else
                        PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, RH.CodHorario ASC"
                    End If
                    PL1.SqlOrdAlfa = "RG.CodGrupo ASC, RH.Descricao ASC"
                End If

            Case 12 ' Tipo de Benficiário
                PL1.Sql = "TIPBENEF"
                PL1.Titulo = "Tipos de Beneficiário"

            Case 13 ' TIMES
				PL1.Tipo = crEnumTipoPickList.crSQLList
		
				PL1.Titulo = "Times"
				PL1.Campo1 = "CodTime"
				PL1.Campo2 = "Denominacao"
				' Same lotação-link pattern as mão de obra. With bVincLotacTime set and a
				' non-blank lotação, only times linked through LOTACAO_TIME are listed. Otherwise
				' all enabled PROJETO_TIME rows are listed.
				If bVincLotacTime And (Trim(lsCodLotac) <> "") Then
					Sql = "LOTACAO_TIME, PROJETO_TIME"
                    Sql = Sql & " WHERE ltmCodEmpresa = '" & P_EmpLotac_T & "'"
                    Sql = Sql & " AND ltmCodLotacao = '" & Replace(lsCodLotac, "'", "''") & "'"
                    Sql = Sql & " AND ltmCodTime = CodTime"
                    Sql = Sql & " AND (Habilitado = 0 OR Habilitado Is Null)"

                    PL1.Sql = Sql
				Else
					PL1.Sql = " PROJETO_TIME WHERE (Habilitado = 0 OR Habilitado Is Null)"
				End If
				PL1.SqlOrdCod = "ORDER BY CodTime ASC"
				PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
				
			Case 14 'Cargo
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Cargos"
				' Unless sVincMultplGRupoCargo is "1", cargos come from CES_CARGO alone. With "1",
				' each cargo is joined to its class and grupo de atividade, and the group code and
				' name are added as columns. A cargo in several groups then appears once per
				' group. With mUtilObrigReqPessoal = 1, either form is narrowed to
				' mReqVagaCodCargo.
				If Trim(sVincMultplGRupoCargo) <> "1" Then
					PL1.Campo1 = "C.CodCargo"
					PL1.Campo2 = "C.Denominacao"
					
					Sql = "CES_CARGO C WHERE C.CodEmpresa='" & P_EmpCargo & "' AND C.Habilitado=0"
					If mUtilObrigReqPessoal = 1 Then
						Sql = Sql & " AND C.CodCargo = '" & Replace(mReqVagaCodCargo, "'", "''") & "'"
					End If
					PL1.Sql = Sql
				Else
					PL1.Campo1 = "C.CodCargo"
					PL1.Campo2 = "C.Denominacao"
					
					PL1.Campo3 = "CC.CodGrupo"
					PL1.Campo4 = "GA.Denominacao"
					
					Sql = "CES_CARGO C, CES_CLASSE_CARGO CC, CES_GRUPO_ATIVIDADE GA WHERE C.CodEmpresa='" & P_EmpCargo & "'"
					Sql = Sql & " AND C.Habilitado=0 AND C.CodEmpresa=CC.CodEmpresa AND C.CodCargo=CC.CodCargo"
					Sql = Sql & " AND CC.CodGrupo = GA.CodGrupo AND CC.CodEmpresa = GA.CodEmpresa"
					If mUtilObrigReqPessoal = 1 Then
						Sql = Sql & " AND C.CodCargo = '" & Replace(mReqVagaCodCargo, "'", "''") & "'"
					End If
					PL1.Sql = Sql
				End If
                ' The flag is now read from CR_f76CodCargoNumerico, so it controls numeric sorting
                ' of cargo codes here, not horários.
                bCodHorarioNumerico = CR77Lib.oModObj.CR_f76CodCargoNumerico
                If Trim(sVincMultplGRupoCargo) <> "1" Then
                    If bCodHorarioNumerico = True Then
                        If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
                            PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC"
                        ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseOracle Then
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
                        ElseIf (HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2G Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K5) Then
                            PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC"
                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"
                        End If
                    Else
                        PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC"
                    End If
                    PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC"
                Else
                    ' In the multi-group form, CC.CodGrupo is the second sort key, so repeated
                    ' rows of one cargo come out in group order.
                    If bCodHorarioNumerico = True Then
                        If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
                            PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC, CC.CodGrupo ASC"
                        ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseOracle Then
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
                        ElseIf (HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2G Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K5) Then
                            PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC, CC.CodGrupo ASC"
                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
                        End If
                    Else
                        PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC, CC.CodGrupo ASC"
                    End If
                    PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC, CC.CodGrupo ASC"
                End If
				
			Case 15 ' Históricos Salariais
				PL1.Sql = "HSTSALAR"
				PL1.Titulo = "Históricos Salariais"

            Case 16 'Tipo de Admissão RAIS
                PL1.Sql = "TPADRAIS"
                PL1.Titulo = "Tipos de Admissão RAIS"

            Case 17 'Tipo de Salário RAIS
                PL1.Sql = "TPSLRAIS"
                PL1.Titulo = "Tipos de Salário RAIS"

            Case 18 ' Tipo de Vínculo
                PL1.Sql = "VINCRAIS"
                PL1.Titulo = "Tipos de Vínculo"

            Case 19 'Tipo de Admissão FGTS
                PL1.Sql = "TPADFGTS"
                PL1.Titulo = "Tipos de Admissão FGTS"

            Case 21 'Tipo de Admissão CAGED
                PL1.Sql = "TPADCAGE"
                PL1.Titulo = "Tipo de Admissao CAGED"

            Case 22 'Motivo de Saida
                PL1.Sql = "MOTVOSAI"
                PL1.Titulo = "Motivo da Saída"

            Case 23 'CAUSAS DE RESCISAO
                PL1.Sql = "CAUSARES"
                PL1.Titulo = "Causa da Rescisão"

            Case 24 'CAUSAS DE RESCISAO RAIS
                PL1.Sql = "RACAURES"
                PL1.Titulo = "Causa de Rescisão RAIS"

            Case 25 'CAUSAS DE RESCISAO CAGED
                PL1.Sql = "CAGEDRES"
                PL1.Titulo = "Causa de Rescisão CAGED"

            Case 26 'CAUSAS DE RESCISAO FGTS
                PL1.Sql = "FGCAURES"
                PL1.Titulo = "Causa de Rescisão FGTS"

            Case 27 'Multi Contrato
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Multicontratos"
				' Multicontract rows show the external registration number and full name, with
				' mltCodMltContrato as a third column.
				PL1.Campo1 = "mltNroMatrExterno"
				PL1.Campo2 = "mltNomeExtenso"
				PL1.Campo3 = "mltCodMltContrato"
				PL1.TituloCol3 = "Multicontrato"
	
				PL1.Sql = "MULTI_CONTRATO"
				
				PL1.SqlOrdCod = "ORDER BY mltNroMatrExterno ASC"
				PL1.SqlOrdAlfa = "ORDER BY mltNomeExtenso ASC"
				
			Case 28 'categoria do trabalhador
                PL1.Sql = "CATEGTRA"
                PL1.Titulo = "Categoria do Trabalhador"

            Case 29 'Tabela de Ocorrências
                PL1.Sql = "TABOCOR"
                PL1.Titulo = "Tabela de Ocorrências"
				
			Case 30 'Lote de Informação
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Lotes de Informação"
				PL1.Campo1 = "liaCodLote"
				PL1.Campo2 = "liaDenomLote"
				PL1.Sql = "LOTE_INFO_ADM"
				PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
				PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"
				
			Case 31 'ALOJAMENTO
				PL1.Tipo = crEnumTipoPickList.crSQLList
				PL1.Titulo = "Alojamentos"
				PL1.Campo1 = "alcCodAlojamento"
		        PL1.Campo2 = "alcRazaoSocial"
                PL1.Sql = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa='" & HSIS.CodEmpresa & "'"
				PL1.SqlOrdCod = "ORDER BY alcCodAlojamento ASC"
				PL1.SqlOrdAlfa = "ORDER BY alcRazaoSocial ASC"
				
			Case 32 'SUBCONTRATADO
                ' Only CST0027 and CST0047 set a source here. For any other CustomID this case
                ' leaves PL1 with just the defaults set at the top before PL1.Ativa runs.
                Select Case HSIS.CustomID
                    Case "CST0027"
                        PL1.Sql = "SUBCONTR"
                        PL1.Titulo = "Subcontratados"
                    Case "CST0047" ' Vira todas para disciplina
                        PL1.Sql = "CST_DISCIPLINA"
                        PL1.Titulo = "Disciplinas"
                End Select
				
			Case 33 'Local de Trabalho
                PL1.Sql = "CPMLTRAB"
                PL1.Titulo = "Local de Trabalho"

            Case 34 'Departamento
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Departamento"
                PL1.Campo1 = "cadCodDetAssunto"
                PL1.Campo2 = "cadDenominacao"
                PL1.Campo3 = "Responsavel"

                PL1.Sql = "CPMDEPTO"

                PL1.SqlOrdCod = "ORDER BY cadCodDetAssunto ASC"
                PL1.SqlOrdAlfa = "ORDER BY cadDenominacao ASC"

            Case 35 'Classificação de Departamento 01
                PL1.Sql = "CPMCLDP1"
                PL1.Titulo = "Classificação de Departamento 01"

            Case 36 'Classificação de Departamento 02
                PL1.Sql = "CPMCLDP2"
                PL1.Titulo = "Classificação de Departamento 02"

            Case 37 'Classificação de Cargo
                PL1.Sql = "CPMCLCRG"
                PL1.Titulo = "Classificação de Cargo"

            Case 39, 41, 51 'CATEGORIA DO TRABALHADOR
                PL1.Sql = "CATTRAES"
                PL1.Titulo = "Categoria do Trabalhador"

            Case 40 'Grau de exposicao
                PL1.Sql = "TABOCESO"
                PL1.Titulo = "Graus de Exposição"

            Case 42 'ESO_INST_ENSINO
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Instituições de Ensino"
                PL1.Campo1 = "eieCodInstEnsino"
                PL1.Campo2 = "eieNomeInstEnsino"
                PL1.Sql = "ESO_INST_ENSINO"
                PL1.SqlOrdCod = "ORDER BY eieCodInstEnsino ASC"
                PL1.SqlOrdAlfa = "ORDER BY eieNomeInstEnsino ASC"

            Case 43 'ESO_AGENTE_INTEGRACAO
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Agentes de Integração"
                PL1.Campo1 = "eaiCodAgenteIntegr"
                PL1.Campo2 = "eaiNomeAgenteIntegr"
                PL1.Sql = "ESO_AGENTE_INTEGRACAO"
                PL1.SqlOrdCod = "ORDER BY eaiCodAgenteIntegr ASC"
                PL1.SqlOrdAlfa = "ORDER BY eaiNomeAgenteIntegr ASC"

            Case 44 'AREA DE ATUACAO - ESTAGIARIO
                PL1.Sql = "ESTAGAT"
                PL1.Titulo = "Área de Atuação Estágio"

            Case 47 'BRANCH
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Branch"
                PL1.Campo1 = "brhCodBranch"
                PL1.Campo2 = "brhDescricao"
                PL1.Sql = "CAD_BRANCH WHERE  (brhHabilitado = 0 OR brhHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY brhCodBranch ASC"
                PL1.SqlOrdAlfa = "ORDER BY brhDescricao ASC"
            Case 48 'Secretária da Lotação
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Secretárias da Lotação"
                PL1.Campo1 = "mteNroMatrExterno"
                PL1.Campo2 = "mteNomeExtenso"
                PL1.Campo3 = "mteCodPessoa"
                PL1.TituloCol3 = "Cód.Pessoa"
                ' Lists people whose cargo has IdSecretaria = 1 and whose functional lotação
                ' equals the code in txCampo(0). Rows with mteUltSituacao '3' are excluded.
                Sql = "MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_FIS_FUNC, CES_CARGO WHERE"
                Sql = Sql & " mteCodPessoa = pfuCodPessoa"
                Sql = Sql & " AND mteCodPessoa = pffCodPessoa"
                Sql = Sql & " AND pffCodCargo = CodCargo"
                Sql = Sql & " AND IdSecretaria = 1"
                Sql = Sql & " AND pfuCodLotacao = '" & Replace(txCampo(0).Text, "'", "''") & "'"
                Sql = Sql & " AND mteUltSituacao <> '3'"
                PL1.Sql = Sql
                PL1.SqlOrdCod = "ORDER BY mteNroMatrExterno ASC"
                PL1.SqlOrdAlfa = "ORDER BY mteNomeExtenso ASC"

            Case 49 'Secretária 
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Secretárias da Lotação"
                PL1.Campo1 = "mteNroMatrExterno"
                PL1.Campo2 = "mteNomeExtenso"
                PL1.Campo3 = "mteCodPessoa"
                PL1.TituloCol3 = "Cód.Pessoa"
                ' Same as case 48 but without PESSOA_FUNC and the lotação filter, so secretárias
                ' from every lotação are offered.
                Sql = "MATRICULA_EXTERNA, PESSOA_FIS_FUNC, CES_CARGO WHERE"
                Sql = Sql & " mteCodPessoa = pffCodPessoa"
                Sql = Sql & " AND pffCodCargo = CodCargo"
                Sql = Sql & " AND IdSecretaria = 1"
                Sql = Sql & " AND mteUltSituacao <> '3'"
                PL1.Sql = Sql
                PL1.SqlOrdCod = "ORDER BY mteNroMatrExterno ASC"
                PL1.SqlOrdAlfa = "ORDER BY mteNomeExtenso ASC"

            Case 50 ' CONTRATO X GPS
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Contratos Vinculados a GPS"
                PL1.Campo1 = "cttCodContrato"
                PL1.Campo2 = "cttDenominacao"

                Sql = "CONTRATO_GPS"
                Sql = Sql & " WHERE cttHabilitado = 0"
                PL1.Sql = Sql

                PL1.SqlOrdCod = "ORDER BY cttCodContrato ASC"
                PL1.SqlOrdAlfa = "ORDER BY cttDenominacao ASC"

            ' All ten process buttons share one list of eSocial processes of the current company.
            ' Rows with eprHabilitado = 1 are left out, and both orderings sort by process number.
            Case 52, 53, 54, 55, 56, 57, 58, 59, 60, 61 'PROCESSOS - Escosial
                PL1.Tipo = crEnumTipoPickList.crSQLList
                PL1.Titulo = "Processos"
                PL1.Campo1 = "eprTpProcesso"
                PL1.Campo2 = "eprNrProcesso"
                PL1.TituloCol1 = "Tipo"
                PL1.TituloCol2 = "Nro Processo"
                Sql = "ESO_PROCESSO_ESOCIAL WHERE eprCodEmpresa='" & HSIS.CodEmpresa & "'"
                Sql = Sql & "AND eprHabilitado <> 1 "
                PL1.Sql = Sql
                PL1.SqlOrdCod = "ORDER BY eprNrProcesso ASC"
                PL1.SqlOrdAlfa = "ORDER BY eprNrProcesso ASC"
            Case 62  ' Tipo de Contr.Prazo Vinc.Fato
                PL1.Sql = "TPCTRPRZ"
                PL1.Titulo = "Tipo de Contr.Prazo Vinc.Fato"

        End Select
        ' Opens the configured list. For CST0076 with Index 11, PL1.Retorno1 is read right after
        ' this call. That relies on Ativa returning once the user has picked a group.
        PL1.Ativa()

        ' CST0076 - Exibe Horários vinculado a Grupo Horário Principal
        If HSIS.CustomID = "CST0076" And Index = 11 Then
            PL1.Tipo = crEnumTipoPickList.crSQLList
            PL1.Titulo = "Horários"
            PL1.TituloCol1 = "Cód.Horário"
            PL1.TituloCol2 = "Descrição"
            PL1.TituloCol3 = "Cód.Grupo"
            PL1.TituloCol4 = "Descrição"
            PL1.Campo1 = "RH.CodHorario"
            PL1.Campo2 = "RH.Descricao "
            PL1.Campo3 = "RG.CodGrupo"
            PL1.Campo4 = "RG.Descricao"
            Sql = " RGL_HORARIO RH, RGL_GRUPO_HORARIO RG "
            Sql = Sql & " WHERE RH.CodEmpresa = RG.CodEmpresa"
            Sql = Sql & " AND RH.CodGrupo=RG.CodGrupo"
            ' The chosen group code is quote-escaped with Replace before it goes into the literal,
            ' like other form values in this method.
            Sql = Sql & (" AND RG.CodGrpHorPrincipal='" & Replace(PL1.Retorno1, "'", "''") & "'")
            Sql = Sql & " AND RH.CodEmpresa='" & P_EmpHorar_T & "' AND (RH.Habilitado = 0 OR RH.Habilitado Is Null)"
            PL1.Sql = Sql
            bCodHorarioNumerico = CR77Lib.oModObj.CR_f76CodHorarioNumerico
            If bCodHorarioNumerico = True Then
                If HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLCE Then
                    PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Val(RH.CodHorario) ASC"
                ElseIf HSIS.BDClasse = crEnumBDClasse.crBDClasseOracle Then
                    PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, TO_NUMBER(RH.CodHorario) ASC"
                ElseIf (HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2G Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K Or HSIS.BDClasse = crEnumBDClasse.crBDClasseSQLS2K5) Then
                    PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, Cast(RH.CodHorario as int) ASC"
                Else
                    PL1.SqlOrdCod = "ORDER BY TO_NUMBER(RH.CodHorario) ASC"
                End If
            Else
                PL1.SqlOrdCod = "ORDER BY RG.CodGrupo ASC, RH.CodHorario ASC"
            End If
            PL1.SqlOrdAlfa = "RG.CodGrupo ASC, RH.Descricao ASC"
            ' ExibeHorario = True marks the second stage before the pick list is opened again.
            ExibeHorario = True
            PL1.Ativa()
        End If

	End Sub
#End Region

End Class
