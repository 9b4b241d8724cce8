' Maintains a selection profile for screening candidates: a header with a code, description and
' date, a list of attribute conditions and a list of factor/degree conditions, which can then be
' checked and run. A picklist (PL1) loads a profile, a selection process or a job; its result
' comes back through PL1_Change. That handler fills the header and both grids through sMostraTela,
' sMontaGridAtr and sMontaGridFat. Grid clicks copy the selected row into the shared I_PERFIL
' fields, and the delete buttons and modal editors read those fields. The Execute button is
' enabled only after cmdVerifica_Click accepts the parentheses and E/OU connectors of both grids,
' and any insert or edit disables it again.
Imports VBLibrary.VBRUN

Friend Class f76SelecaoNovo
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Data objects for the profile header, its attribute rows, its factor rows and the job
	''' requirements; Form_Load connects each one to the login database.
	''' </summary>
	Dim oResSel As New o76ResSelecao
	Dim oResAtr As New oResIdentAtrib
	Dim oResFat As New o76RESSelecaoFator
	Dim oCargo As New o76CargoRequisitos
	
	''' <summary>
	''' Sequence number of the last attribute row that sMontaGridAtr read; cmdIncluiAtr_Click
	''' proposes UltNro + 1 for a new row.
	''' </summary>
	Dim UltNro As Short
	Dim UltFat As Short
	
	''' <summary>
	''' These values serve both as save modes passed to Salva (1 = insert) and as flag and connector
	''' values written in sFatoresCargo (0 = none, 1 = E).
	''' </summary>
	Const lVAZIA As Short = 0
	Const lINCLUI As Short = 1
	Const lCANCELA As Short = 2
	Const lSALVA As Short = 3
	Const lPREREQ As Short = 4
	Const lINDEP As Short = 5
	
	Dim liOrigem As Short
	
	Dim lfExit As Short
	''' <summary>
	''' Save mode for the header: lINCLUI after the toolbar's INCLUI, and lVAZIA (0) otherwise,
	''' which Salva receives when an existing profile is saved.
	''' </summary>
	Dim lfModoEdicao As Short
	''' <summary>
	''' True while code fills the text boxes, so their Change handlers leave the toolbar alone.
	''' </summary>
	Dim lfLoading As Boolean
	
	''' <summary>
	''' Set by the grid loaders when at least one row came back; cmdVerifica_Click and
	''' cmdExecuta_Click use them to skip an empty grid.
	''' </summary>
	Dim lfTemAtribs As Boolean
	Dim lfTemFatores As Boolean
	Dim lfExec As Short
	
	''' <summary>
	''' Privilege key that every CR_f76ChecaUsrPriv call on this form checks; Form_Load sets it.
	''' </summary>
	Dim lsUsrPrivInd As String = ""
	
	''' <summary>
	''' Returns the description of a concept code, or "" when no row matches or any error occurs.
	''' Single quotes in the code are doubled, so O'B is sent as 'O''B' and stays a literal.
	''' </summary>
	Public Function fGetConceito(ByVal pCodConc As String) As String
		Dim lsSql As String = ""
		Dim lrs As ADODB.Recordset
		
		On Error GoTo ErrHandler
		
		lsSql = "SELECT * FROM TRN_CONCEITO"
		lsSql = lsSql & " WHERE conCodConceito='" & Replace(pCodConc, "'", "''") & "'"
		lrs = CR77LibLogin.HSIS.BDConexao.Execute(lsSql)
		If lrs.EOF Then
			fGetConceito = ""
		Else
			fGetConceito = CStr(lrs.Fields("conDenominacao").Value)
		End If
' Also reached from ErrHandler; lrs is still Nothing if Execute itself failed, so the Close is
' skipped.
Cleanup: 
		If Not lrs Is Nothing Then
			lrs.Close()
		End If
		
		lrs = Nothing
		Exit Function
ErrHandler:
		fGetConceito = ""
		Resume Cleanup
	End Function
	
	''' <summary>
	''' Returns the title of a course from the course company set in CR77Lib.P_EmpCurso. Unlike
	''' fGetConceito, an error is reported to the user before the function returns "".
	''' </summary>
	Public Function fGetDescrCurso(ByVal pCodCurso As String) As String
		Dim lsSql As String = ""
		Dim lrs As ADODB.Recordset
		
		On Error GoTo ErrHandler
		
		lsSql = "SELECT * FROM TRN_CURSO WHERE"
		lsSql = lsSql & " crsCodEmpresa='" & Replace(CR77Lib.P_EmpCurso, "'", "''") & "'"
		lsSql = lsSql & " AND crsCodCurso='" & Replace(pCodCurso, "'", "''") & "'"
		lrs = CR77LibLogin.HSIS.BDConexao.Execute(lsSql)
		If lrs.EOF Then
			fGetDescrCurso = ""
		Else
			fGetDescrCurso = CStr(lrs.Fields("crsTituloCurso").Value)
		End If
		
Cleanup: 
		If Not lrs Is Nothing Then
			lrs.Close()
		End If
		lrs = Nothing
		Exit Function
ErrHandler:
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Descr. do Curso")
		fGetDescrCurso = ""
		Resume Cleanup
		
	End Function

    ''' <summary>
    ''' Reads the header of the profile whose code is in txCdIdent. A nonzero Retorno (not found)
    ''' clears the whole screen; otherwise the code, description and date are copied back into the
    ''' form.
    ''' </summary>
    Private Sub sMostraTela()
        On Error GoTo ErrHandler

        MousePointer = MousePointerConstants.vbHourglass

        With oResSel
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodIdent = txCdIdent.Text

            .MontaSet()
            If .Retorno <> 0 Then
                sLimpaTela()
            Else
                ' Prevents the Change handlers of txDescr and txeDataIdent from switching the
                ' toolbar to edit state while the loaded values are written; Cleanup always resets
                ' it.
                lfLoading = True
                txCdIdent.Text = .CodIdent
                txDescr.Text = .Descricao
                txeDataIdent.Text = .DataIdent
                txDenomValor.Text = ""
            End If
        End With
Cleanup:
        lfLoading = False
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
ErrHandler:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume Cleanup
    End Sub

    ''' <summary>
    ''' Rebuilds the factor grid from the database, one row per factor condition, then selects the
    ''' first row.
    ''' </summary>
    Private Sub sMontaGridFat()
        On Error GoTo ErrHandler

        Dim i As Short

        MousePointer = MousePointerConstants.vbHourglass

        With grFat
            ' Shrinking to the header row discards old data; the grid is then regrown to fill its
            ' height, e.g. Height 2350 gives 10 rows: the header and 9 empty rows.
            .Rows = 1
            .Rows = .Height / 235
        End With
        txDescrGrau.Text = ""
        UltFat = 0
        lfTemFatores = False

        With oResFat
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodIdent = txCdIdent.Text

            .MontaSet()
            If .Retorno = 0 Then
                i = 1
                lfTemFatores = True
                cmdVerifica.Enabled = True

                Do While .Retorno = 0
                    grFat.Row = i
                    grFat.Col = 0
                    grFat.Text = .CodGrupoFator
                    grFat.Col = 1
                    grFat.Text = .CodFator
                    grFat.Col = 2
                    If .AbreParentese = 1 Then
                        grFat.Text = "("
                    Else
                        grFat.Text = ""
                    End If
                    grFat.Col = 3
                    ' Ligacao packs three things into 0–11: 6–11 mark a factor and 0–5 a degree;
                    ' 3–5 and 9–11 mean "<>"; the remainder modulo 3 selects none, E or OU. For
                    ' example, 10 shows "* Fator", "<>" and "E", and 2 shows "* Grau", "=" and
                    ' "OU".
                    Select Case .Ligacao
                        Case 6 To 11
                            ' grFat_Click reads this suffix back to decide whether to look up a
                            ' factor or a degree description.
                            grFat.Text = .Denominacao & "   * Fator"
                        Case Else
                            grFat.Text = .Denominacao & "   * Grau"
                    End Select
                    grFat.Col = 4
                    Select Case .Ligacao
                        Case 3 To 5, 9 To 11
                            grFat.Text = "<>"
                        Case Else
                            grFat.Text = "="
                    End Select
                    grFat.Col = 5
                    grFat.Text = CStr(.CodGrau)
                    grFat.Col = 6
                    If .FechaParentese = 1 Then
                        grFat.Text = ")"
                    Else
                        grFat.Text = ""
                    End If
                    grFat.Col = 7
                    grFat.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                    Select Case .Ligacao
                        Case 0, 3, 6, 9
                            grFat.Text = ""
                        Case 1, 4, 7, 10
                            grFat.Text = "E"
                        Case Else
                            grFat.Text = "OU"
                    End Select

                    ' Adds rows when the data outgrows the height-based row count, so there is
                    ' always one row beyond the last filled one.
                    i = i + 1
                    If i > grFat.Rows - 1 Then
                        grFat.Rows = i + 1
                    End If

                    .LeProximo()
                    ' Lets the form repaint and process input while long result sets load.
                    VBLibrary.VB6Methods.DoEvents6()

                Loop
            End If
        End With

        ' i stays 0 when nothing was read and ends one past the last filled row otherwise. UltFat
        ' keeps that value, and clicking row 1 loads its keys into I_PERFIL and its description.
        If i > 1 Then
            'Tem pelo menos um Grau
            UltFat = i
            grFat.Row = 1
            Call grFat_Click()
        End If

Cleanup:
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
ErrHandler:
        i = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume Cleanup
    End Sub

    ''' <summary>
    ''' Deletes the attribute row last selected in grAtr, identified by the sequence number
    ''' grAtr_Click left in I_PERFIL.P_praNroSeq, and then reloads the grid.
    ''' </summary>
    Private Sub cmdExcluiAtr_Click() Handles cmdExcluiAtr.Click
        Dim lMsgBox As Short

        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0) Then
            Exit Sub
        End If

        ' Disabled before the confirmation, so declining leaves the button off until another row
        ' click enables it.
        cmdExcluiAtr.Enabled = False
        txDenomValor.Text = ""

        If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then 'Confirma Exclusão??
            Exit Sub
        End If

        On Error GoTo ErrHandler
        MousePointer = MousePointerConstants.vbHourglass

        With oResAtr
            .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CodIdent = txCdIdent.Text
            .NroSequencial = I_PERFIL.P_praNroSeq

            .Exclui()
            If .Retorno = 0 Then
                Call sMontaGridAtr()
            End If
        End With

Cleanup:
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
ErrHandler:
        lMsgBox = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exclusão")
        ' Retry runs the failing statement again; any other answer just restores the cursor.
        If lMsgBox = MsgBoxResult.Retry Then Resume
        Resume Cleanup

    End Sub
	
	''' <summary>
	''' Deletes the factor row last selected in grFat, using the group, factor and degree that
	''' grFat_Click stored in I_PERFIL, and then reloads the grid.
	''' </summary>
	Private Sub cmdExcluiFat_Click() Handles cmdExcluiFat.Click
		Dim lMsgBox As Short

		If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0) Then
			Exit Sub
		End If

		cmdExcluiFat.Enabled = False
		If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then 'Confirma Exclusão??
			Exit Sub
		End If
			
		MousePointer = MousePointerConstants.vbHourglass
		On Error GoTo ErrHandler
				
		With oResFat
			.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
			.CodIdent = txCdIdent.Text
			.CodGrupoFator = I_PERFIL.P_prfCodGrupoFator
			.CodFator = I_PERFIL.P_prfCodFator
			.CodGrau = I_PERFIL.P_prfNroGrau
					
			.Exclui()
			If .Retorno = 0 Then
				Call sMontaGridFat()
			End If
		End With
				
Cleanup: 
		MousePointer = MousePointerConstants.vbDefault
		Exit Sub
ErrHandler:
		lMsgBox = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exclusão")
		If lMsgBox = MsgBoxResult.Retry Then Resume
		Resume Cleanup
		
	End Sub
	
	''' <summary>
	''' Opens the selection run for the current profile. The button is enabled only by a successful
	''' cmdVerifica_Click, and the target window reads the profile code and description from
	''' I_PERFIL.
	''' </summary>
	Private Sub cmdExecuta_Click() Handles cmdExecuta.Click
		If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExecuta, 0) Then
			Exit Sub
		End If
		
		If lfTemAtribs = False And lfTemFatores = False Then
			'Não existem atributos ou fatores
			Exit Sub
		End If
		
		I_PERFIL.P_pflIdentif = txCdIdent.Text
		I_PERFIL.P_pflDescricao = txDescr.Text
		
		fExecSelecaoNv.Show(vbModeless, Nothing)

	End Sub

    ''' <summary>
    ''' Adds an attribute condition through the modal fEdAtributo editor. Mode 1 and the next
    ''' sequence number go in through I_PERFIL, and the edited values come back the same way when
    ''' P_pflRetorno is true.
    ''' </summary>
    Private Sub cmdIncluiAtr_Click() Handles cmdIncluiAtr.Click
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclui, 0) Then
            Exit Sub
        End If

        txDenomValor.Text = ""
        ' Any change invalidates the last verification, so the criteria must be checked again
        ' before they can be executed.
        cmdExecuta.Enabled = False

        I_PERFIL.P_pflModoOperacao = 1
        I_PERFIL.P_praNroSeq = UltNro + 1
        fEdAtributo.Show(vbModal, Nothing)

        MousePointer = MousePointerConstants.vbHourglass

        If I_PERFIL.P_pflRetorno Then
            On Error GoTo ErrHandler
            With oResAtr
                .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                .CodIdent = txCdIdent.Text
                .CodAtributo = I_PERFIL.P_praCodAtributo
                .AbreParentese = I_PERFIL.P_praAbreParent
                .NroSequencial = I_PERFIL.P_praNroSeq
                .Condicao = I_PERFIL.P_praCondicao
                .ValorAtributo = I_PERFIL.P_praValor
                .FechaParentese = I_PERFIL.P_praFechaParent
                .Ligacao = I_PERFIL.P_praLigacao

                .Salva(lINCLUI)
                ' Retorno values above 2 are message codes shown to the user, 0 means saved, and 1
                ' or 2 produce neither a message nor a reload.
                If .Retorno > 2 Then
                    CR77Lib.oErr.CR_Msg(.Retorno, vbCritical, "Inclusão")
                ElseIf .Retorno = 0 Then
                    Call sMontaGridAtr()
                End If
            End With
        End If

Cleanup:
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
ErrHandler:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Inclusão")
        Resume Cleanup
    End Sub
	
	''' <summary>
	''' Adds a factor condition through the modal factor editor in mode 1; the editor reports
	''' success in S_ZenbeTra.S_Retorno.
	''' </summary>
	Private Sub cmdIncluiFat_Click() Handles cmdIncluiFat.Click
		cmdExecuta.Enabled = False
		I_PERFIL.P_prfModoEdicao = 1
		f76SelecaoFatorEdita.Show(vbModal, Nothing)
		If S_ZenbeTra.S_Retorno Then
			Call sMontaGridFat()
		End If
	End Sub
	
	''' <summary>
	''' Configures and opens the shared picklist for profiles (0), selection processes (1) or jobs
	''' (2). The chosen row arrives later in PL1_Change under the same Indice. Sql holds the table
	''' and filter, and SqlOrdCod and SqlOrdAlfa hold the two orderings the list offers.
	''' </summary>
	Private Sub cmdPList_Click(ByRef Index As Short)
		Dim lsCriterio As String = ""
		Dim lsSql As String = ""
		
		MousePointer = MousePointerConstants.vbHourglass
		
		Select Case Index
			Case 0 '(PESQUISA)
				' Closes any open execution window, because picking another profile replaces the
				' one it was started with.
				VBLibrary.VB6Methods.Unload6(fExecSelecaoNv)
				
				'Não verifica privilégio, deixando que cada PL verifique
				'se tem privilégio para pesquisar dados ou executar
				'alguma ação:
				
				PL1.Indice = 0
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstSimples
				PL1.Titulo = "Pesquisas"
				PL1.Campo1 = "idsCodIdent"
				PL1.Campo2 = "idsDescricao"
				lsSql = "RES_IDENTIFICACAO WHERE idsCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
				PL1.Sql = lsSql
				PL1.SqlOrdCod = "ORDER BY idsCodIdent ASC"
				PL1.SqlOrdAlfa = "ORDER BY idsDescricao ASC"
				PL1.Ativa()
				
			Case 1 'PROCESSO SELETIVO

				PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
				CR77LibLogin.SetaConexao(PL1.DBConexao)
				
				PL1.Indice = 1
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstSimples
				PL1.Titulo = "Processos Seletivos"
				PL1.Campo1 = "pslCodProcSeletivo"
				PL1.Campo2 = "pslDenominacao"
				PL1.Campo3 = "pslCodCargo"
				PL1.Campo4 = "pslDataInicio"
				PL1.TituloCol3 = "Cargo"
				PL1.TituloCol4 = "Data Início"
				' For the "CST0049" customization and a nonzero user level, only processes are
				' listed whose company and branch appear in CST_SIS_PERFIL_FILIAL under a profile
				' of the current user. The user name is matched in upper case.
				If CR77LibLogin.HSIS.CustomID <> "CST0049" Or CR77LibLogin.HSIS.UsrNivel = 0 Then
					PL1.Sql = "RES_PROC_SELETIVO"
				Else
					lsSql = "RES_PROC_SELETIVO, CST_SIS_PERFIL_FILIAL "
					lsSql = lsSql & " WHERE pslCodEmpresa = CodEmpresa"
					lsSql = lsSql & " AND pslNroFilial = NroFilial"
					lsSql = lsSql & " AND CodPerfil IN"
					lsSql = lsSql & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"
					lsSql = lsSql & " WHERE CodUsuario = '" & UCase(Replace(CR77LibLogin.HSIS.UsrNome, "'", "''")) & "')"
					PL1.Sql = lsSql
				End If
				PL1.SqlOrdCod = "ORDER BY pslCodProcSeletivo ASC"
				PL1.SqlOrdAlfa = "ORDER BY pslDenominacao ASC"
				PL1.Ativa()


			Case 2 'CARGO
				MousePointer = MousePointerConstants.vbHourglass
				
				PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
				CR77LibLogin.SetaConexao(PL1.DBConexao)
				
				PL1.Indice = 2
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLstSimples
				PL1.Titulo = "Cargos"
				PL1.Campo1 = "CodCargo"
				PL1.Campo2 = "Denominacao"
				' Only jobs with Habilitado = 0 in the job company from CR77Lib.P_EmpCargo are
				' offered.
				PL1.Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"
				' When job codes are numeric, they are ordered by value with a cast suited to the
				' database class, so "2" comes before "10". A text order would put "10" first.
				If CR77Lib.oModObj.CR_f76CodCargoNumerico() Then
					If CR77LibLogin.HSIS.BDClasse = 0 Then
						PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
					ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then 
						PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
					ElseIf CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then
						PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
					Else
						PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
					End If
				Else
					PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
				End If
				PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
				PL1.Ativa()

		End Select
		
	End Sub
	
	''' <summary>
	''' Checks both grids before enabling Execute. In each grid every row except the last must end
	''' in E or OU and the last must have none, and the parentheses must balance. The first
	''' violation shows a message, switches to that grid's tab and leaves Execute disabled.
	''' </summary>
	Private Sub cmdVerifica_Click() Handles cmdVerifica.Click
		Dim lfExecAtr As Short
		Dim lfExecFat As Short

		If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExecuta, 0) Then
			Exit Sub
		End If
		
		' An empty grid passes by itself, so only the other grid decides the outcome.
		If lfTemAtribs = False Then
			'Não existem atributos (é possível que grid seja pequeno)
			lfExecAtr = -1
			
		Else
			
			With grAtr
				'loop para verificação de crítica (Atributos):
				Dim liRows As Short = .Rows - 1
				Dim lfLig As Short = -1
				lfExecAtr = -1
				lfExec = -1
				Dim liAbre As Short = 0
				Dim liFecha As Short = 0
				Dim liIx As Short
				For liIx = 1 To liRows
					.Row = liIx
					.Col = 0
					If .Text <> "" Then
						.Col = 1
						' liAbre counts open parentheses, so a ")" with none open fails at once,
						' e.g. rows ")" then "(" are rejected on the first row.
						If .Text = "(" Then
							liAbre = liAbre + 1
						End If
						
						.Col = 6
						If .Text = ")" Then
							liAbre = liAbre - 1
							If liAbre < 0 Then
								CR77Lib.oErr.CR_Msg(442, vbCritical, "Verificação: Atributos")
								GoTo L_ErroAtributos
							End If
						End If
						
						.Col = 7
						' Runs after the ")" of the same row is counted, so an OU is accepted only
						' while a parenthesis is still open after that row, e.g. "( A OU", "B )"
						' passes but "A OU", "B" fails.
						If .Text = "OU" And liAbre = 0 Then
							CR77Lib.oErr.CR_Msg(453, vbCritical, "Verificação")
							GoTo L_ErroAtributos
						End If
						
						' lfLig stays -1 (True) while rows end in a connector and becomes 0 at the
						' first row without one; any row after that fails with message 438.
						If .Text = "E" Or .Text = "OU" Then
							If Not lfLig Then
								CR77Lib.oErr.CR_Msg(438, vbCritical, "Verificação")
								GoTo L_ErroAtributos
							End If
						Else
							If lfLig Then
								lfLig = 0
							Else
								CR77Lib.oErr.CR_Msg(438, vbCritical, "Verificação")
								GoTo L_ErroAtributos
							End If
						End If
					End If
					
				Next liIx
				
				' Still True after the loop means the last filled row ended in a connector, which
				' leaves the expression incomplete.
				If lfLig Then
					CR77Lib.oErr.CR_Msg(439, vbCritical, "Verificação")
					GoTo L_ErroAtributos
				End If
				
				If liAbre <> 0 Then
					CR77Lib.oErr.CR_Msg(442, vbCritical, "Verificação: Atributos")
					GoTo L_ErroAtributos
				End If
				
			End With
			
		End If
		
		If lfTemFatores = False Then
			'Não existem fatores (é possível que grid seja pequeno)
			lfExecFat = -1
		Else
			
			' The same connector rule is applied here with messages 440 and 441; parentheses are
			' counted separately as opens and closes, and there is no OU-inside-parentheses rule.
			With grFat
				
				'loop para verificação de crítica (Fatores):
				Dim liRows As Short = .Rows - 1
				Dim lfLig As Short = -1
				lfExecFat = -1
				Dim liAbre As Short = 0
				Dim liFecha As Short = 0
				Dim liIx As Short
				For liIx = 1 To liRows
					.Row = liIx
					.Col = 0
					If .Text <> "" Then
						.Col = 2
						If .Text = "(" Then
							liAbre = liAbre + 1
						End If
						.Col = 6
						If .Text = ")" Then
							liFecha = liFecha + 1
							If liAbre < liFecha Then
								CR77Lib.oErr.CR_Msg(442, vbCritical, "Verificação: Fatores")
								GoTo L_ErroFatores
							End If
						End If
						
						.Col = 7
						If .Text = "E" Or .Text = "OU" Then
							If lfLig Then
								lfLig = -1
							Else
								CR77Lib.oErr.CR_Msg(440, vbCritical, "Verificação")
								GoTo L_ErroFatores
							End If
						Else
							If lfLig Then
								lfLig = 0
							Else
								CR77Lib.oErr.CR_Msg(440, vbCritical, "Verificação")
								GoTo L_ErroFatores
							End If
						End If
					End If
					
				Next liIx
				If lfLig Then
					CR77Lib.oErr.CR_Msg(441, vbCritical, "Verificação")
					GoTo L_ErroFatores
				End If
				
				If liAbre <> liFecha Then
					CR77Lib.oErr.CR_Msg(442, vbCritical, "Verificação: Fatores")
					GoTo L_ErroFatores
				End If
			End With
			
		End If
		
L_FimVerifica: 
		' Both flags are -1 only when neither grid jumped to an error label, and -1 And -1 stays
		' -1 (True).
		If lfExecAtr And lfExecFat Then
			cmdExecuta.Enabled = True
		Else
			cmdExecuta.Enabled = False
		End If
		Exit Sub

L_ErroAtributos:
		lfExecAtr = 0
		SSTab1.Tab = 0
		GoTo L_FimVerifica

L_ErroFatores:
		lfExecFat = 0
		SSTab1.Tab = 1
		GoTo L_FimVerifica
		
	End Sub
	
	''' <summary>
	''' Returns the form to its empty state: empty grids, cleared fields, and the tab, criteria
	''' frame, Verify and Execute disabled. Loading, cancel, delete and an empty picklist result all
	''' end here.
	''' </summary>
	Private Sub sLimpaTela()
		
		' Keeps the clears below from firing the Change handlers that would switch the toolbar to
		' edit state.
		lfLoading = True
		
		With grAtr
			.Rows = 1
			.Rows = .Height / 235
		End With
		
		With grFat
			.Rows = 1
			.Rows = .Height / 235
		End With
		
		cmdExecuta.Enabled = False
		cmdVerifica.Enabled = False
		SSTab1.Enabled = False
		
		txDescr.Text = ""
		txCdIdent.Text = ""
		txeDataIdent.Text = ""
		txDenomValor.Text = ""
		txCdCargo.Text = ""
		txCdProcSel.Text = ""
		txDescrCargo.Text = ""
		txDescrProcSel.Text = ""
		
		lfTemAtribs = False
		lfTemFatores = False
		
		lfLoading = False
		
		FrameCriterios.Enabled = False
		
		CRTBAR1.CR_SetBarra("10222")
		
	End Sub
	
	''' <summary>
	''' Rebuilds the attribute grid from the database, one row per attribute condition, and records
	''' the last sequence number in UltNro.
	''' </summary>
	Private Sub sMontaGridAtr()
		On Error GoTo ErrHandler
			
		Dim i As Short
			
		MousePointer = MousePointerConstants.vbHourglass
			
		With grAtr
			.Rows = 1
			.Rows = .Height / 235
		End With

		lfTemAtribs = False
				
		With oResAtr
			.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
			.CodIdent = txCdIdent.Text
			.MontaSet()
			If .Retorno = 0 Then
				lfTemAtribs = True
				cmdVerifica.Enabled = True
						
				i = 1
				UltNro = 0
				Do While .Retorno = 0
					grAtr.Row = i
					grAtr.Col = 0
					grAtr.Text = CStr(.NroSequencial)
					UltNro = .NroSequencial
					grAtr.Col = 1
					If .AbreParentese = 1 Then
						grAtr.Text = "("
					Else
						grAtr.Text = ""
					End If
					grAtr.Col = 2
					grAtr.Text = CStr(.CodAtributo)
					grAtr.Col = 3
					grAtr.Text = .Denominacao
					grAtr.Col = 4
					grAtr.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
					' Condition codes 0–7 become the symbols shown; grAtr_DblClick maps the same
					' symbols back to the codes, so both lists must change together. A code
					' outside 0–7 leaves the cell blank.
					Select Case .Condicao
						Case 0 'Igual
							grAtr.Text = "="
						Case 1 'Maior
							grAtr.Text = ">"
						Case 2 'Menor
							grAtr.Text = "<"
						Case 3 'Maior ou Igual
							grAtr.Text = ">="
						Case 4 'Menor ou Igual
							grAtr.Text = "<="
						Case 5 'Diferente
							grAtr.Text = "<>"
						Case 6 'COntém
							grAtr.Text = "?%"
						Case 7 'Não contém
							grAtr.Text = "%?%"
					End Select
					grAtr.Col = 5
					grAtr.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
					' Text, date and numeric values are shown as stored; any other attribute type
					' leaves the cell empty.
					Select Case .TipoAtributo
						Case CRENUMTIPOATRIBUTO.crEnumTipoTexto
							grAtr.Text = .ValorAtributo
						Case CRENUMTIPOATRIBUTO.crEnumTipoData
							grAtr.Text = .ValorAtributo
						Case CRENUMTIPOATRIBUTO.crEnumTipoValor
							grAtr.Text = .ValorAtributo
					End Select
					grAtr.Col = 6
					If .FechaParentese = 1 Then
						grAtr.Text = ")"
					Else
						grAtr.Text = ""
					End If
					grAtr.Col = 7
					grAtr.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
					' Connector 0 is none, 1 is E, and any other value is OU, matching the reverse
					' mapping in grAtr_DblClick.
					If .Ligacao = 0 Then
						grAtr.Text = ""
					ElseIf .Ligacao = 1 Then 
						grAtr.Text = "E"
					Else
						grAtr.Text = "OU"
					End If
							
					i = i + 1
					If i > grAtr.Rows - 1 Then
						grAtr.Rows = i + 1
					End If
					.LeProximo()
				Loop
			End If
		End With
Cleanup: 
		MousePointer = MousePointerConstants.vbDefault
		Exit Sub
ErrHandler:
		i = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
		Resume Cleanup
	End Sub
	
	''' <summary>
	''' Handles the toolbar: exit, new profile, delete, save and cancel. Errors in any branch are
	''' reported and the cursor is restored in Cleanup.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo ErrHandler
			
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			Case "INCLUI"
				If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclui, 0) Then
					Exit Sub
				End If

				With grAtr
					.Rows = 1
					.Rows = .Height / 235
				End With

				With grFat
					.Rows = 1
					.Rows = .Height / 235
				End With

				' Clears the previous profile and enables code entry; lfModoEdicao becomes
				' lINCLUI, so the next SALVA inserts.
				Call sLimpaTela()

				cmdPlist(0).Enabled = True
				txCdIdent.Enabled = True
				txCdIdent.SetFocus()

				lfModoEdicao = lINCLUI
				CRTBAR1.CR_SetBarra("20221")
					
			Case "EXCLUI"
				If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclui, 0) Then
					Exit Sub
				End If

				If CR77Lib.oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then 'Confirma Exclusão??
					Exit Sub
				End If

				MousePointer = MousePointerConstants.vbHourglass

				With oResSel
					.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
					.CodIdent = txCdIdent.Text

					.Exclui()
					If .Retorno = 0 Then
						CR77Lib.oAudit.CR_Registra("Seleção de Candidatos/Exclui" & txCdIdent.Text)
						' Presses Cancel from code, which runs the CANCELA branch of this handler
						' to clear the screen.
						CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBotaoCancela) 'Limpar tela
					End If
				End With
					
			Case "SALVA"
				If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclui, 0) Then
					Exit Sub
				End If
					
				' Code, description and a valid date are checked in that order; focus moves to the
				' first field that fails.
				If Trim(txCdIdent.Text) = "" Then
					CR77Lib.oErr.CR_Msg(435, vbCritical, "Crítica")
					txCdIdent.SetFocus()
					Exit Sub
				ElseIf Trim(txDescr.Text) = "" Then 
					CR77Lib.oErr.CR_Msg(152, vbCritical, "Crítica")
					txDescr.SetFocus()
					Exit Sub
				ElseIf Not VBLibrary.VB6Methods.IsDate6(txeDataIdent.FormattedText) Then 
					CR77Lib.oErr.CR_Msg(22, vbCritical, "Crítica")
					txeDataIdent.SetFocus()
					Exit Sub
				Else
						
					With oResSel
						.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
						.CodIdent = txCdIdent.Text
						.Descricao = txDescr.Text
						.DataIdent = txeDataIdent.FormattedText
						' Saves with the current mode (1 after INCLUI, 0 otherwise). On success
						' the criteria tab is enabled, so conditions can be added to the saved
						' profile, and the mode returns to lVAZIA.
						.Salva(lfModoEdicao)
						If .Retorno = 0 Then
							I_PERFIL.P_pflIdentif = txCdIdent.Text
							SSTab1.Enabled = True
							CRTBAR1.CR_SetBarra("10222")
							lfModoEdicao = lVAZIA
							CR77Lib.oAudit.CR_Registra("Seleção de Candidatos/Manutenção:" & txCdIdent.Text)
						End If
					End With
				End If
					
			Case "CANCELA"
				Call sLimpaTela()
				CRTBAR1.CR_SetBarra("10222")
				lfModoEdicao = lVAZIA
					
		End Select
Cleanup: 
		MousePointer = MousePointerConstants.vbDefault
		Exit Sub
ErrHandler:
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
		Resume Cleanup
	End Sub
	
	''' <summary>
	''' Sets up the form: privilege key, toolbar, database connections for the picklist and every
	''' data object, and column widths and headers of both grids. It ends on an empty screen.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		Top = 45
		Left = 45
		
		lsUsrPrivInd = S_ZenbeTra.S_Priv.IdentifCand 'Ret. do Check See
		
		CRTBAR1.CR_SetBarra("10222")
		
		' Counter shared through CR77Lib; Form_Unload decrements it, so each load must be matched
		' by one unload.
		CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo + 1
		
		With PL1
			.DBClasse = CR77LibLogin.HSIS.BDClasse
			CR77LibLogin.SetaConexao(.DBConexao)
		End With
		
		With oCargo
			.BDClasse = CR77LibLogin.HSIS.BDClasse
			CR77LibLogin.SetaConexao(.BDConexao)
		End With
		
		With oResSel
			CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
		End With
		
		CR77LibLogin.SetaConexao(oResAtr.BD)
		
		CR77LibLogin.SetaConexao(oResFat.BD)
		
		With grAtr
			' Row 0 becomes the fixed header row written below, and the data grids keep the same
			' eight-column layout that the loaders fill.
			.Rows = grAtr.Height / 225
			.Cols = 8
			.ColWidth(0) = 450
			.ColWidth(1) = 140
			.ColWidth(2) = 450
			.ColWidth(3) = 3200
			.ColWidth(4) = 650
			.ColWidth(5) = 1215
			.ColWidth(6) = 135
			.ColWidth(7) = 650
			.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.Row = 0
			.Col = 0
			.Text = "#"
			.Col = 1
			.Text = "("
			.Col = 2
			.Text = "Cód."
			.Col = 3
			.Text = "Nome Atributo"
			.Col = 4
			.Text = "Cond."
			.Col = 5
			.Text = "Valor"
			.Col = 6
			.Text = ")"
			.Col = 7
			.Text = "Lig."
		End With
		
		With grFat
			.Rows = grFat.Height / 225
			.Cols = 8
			.ColWidth(0) = 750
			.ColWidth(1) = 750
			.ColWidth(2) = 140
			.ColWidth(3) = 3200
			.ColWidth(4) = 650
			.ColWidth(5) = 600
			.ColWidth(6) = 140
			.ColWidth(7) = 650
			.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
			.Row = 0
			.Col = 0
			.Text = "Grupo"
			.Col = 1
			.Text = "Fator"
			.Col = 2
			.Text = "("
			.Col = 3
			.Text = "Nome Fator"
			.Col = 4
			.Text = "Cond."
			.Col = 5
			.Text = "Grau"
			.Col = 6
			.Text = ")"
			.Col = 7
			.Text = "E/OU"
		End With
		
		Call sLimpaTela()
		
	End Sub
	
	''' <summary>
	''' On Error Resume Next keeps a failure while closing the execution window from skipping the
	''' decrement that balances Form_Load.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		MousePointer = MousePointerConstants.vbHourglass
		
		VBLibrary.VB6Methods.Unload6(fExecSelecaoNv)
		
		MousePointer = MousePointerConstants.vbDefault
		CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo - 1
		
	End Sub
	
	''' <summary>
	''' Copies the sequence number, attribute code, name and value of the current row into I_PERFIL
	''' for deletion and editing. It then shows a readable name for the value, and clicking an empty
	''' row only disables Delete.
	''' </summary>
	Private Sub grAtr_Click() Handles grAtr.Click
		
		With grAtr
			.Col = 0
			If .Text = "" Then
				cmdExcluiAtr.Enabled = False
				Exit Sub
			End If
			I_PERFIL.P_praNroSeq = Val(.Text)
			.Col = 2
			I_PERFIL.P_praCodAtributo = Val(.Text)
			.Col = 3
			I_PERFIL.P_pflDenom = .Text
			.Col = 5
			I_PERFIL.P_praValor = .Text
		End With
		cmdExcluiAtr.Enabled = True
		
		' The attribute code decides where the stored value is looked up: codes 1, 9, 10 and 30
		' are resolved as job codes, code 2 through the lotação lookup, several others through
		' characteristic tables, and 20 and 31 through this form's concept and course functions.
		' Any other code shows nothing.
		Select Case I_PERFIL.P_praCodAtributo
			Case 1, 9, 10, 30
				txDenomValor.Text = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, I_PERFIL.P_praValor)
			Case 2
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, I_PERFIL.P_praValor)
			Case 6
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("ESTCIVIL", I_PERFIL.P_praValor)
			Case 7
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("NACIONAL", I_PERFIL.P_praValor)
			Case 8
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("GRAUINST", I_PERFIL.P_praValor)
			Case 16
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("NIVELCUR", I_PERFIL.P_praValor)
			Case 17, 18, 29
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("AREA", I_PERFIL.P_praValor)
			Case 20
				txDenomValor.Text = Me.fGetConceito(I_PERFIL.P_praValor)
			Case 23
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("ESTADO", I_PERFIL.P_praValor)
			Case 31
				txDenomValor.Text = Me.fGetDescrCurso(I_PERFIL.P_praValor)
			Case 36
				txDenomValor.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TPDEFIC", I_PERFIL.P_praValor)
			Case Else
				txDenomValor.Text = ""
		End Select
		
		' Extends the selection across all columns so the whole row appears selected.
		grAtr.Col = 0
		grAtr.ColSel = grAtr.Cols - 1
		
	End Sub
	
	''' <summary>
	''' Opens the selected attribute row in fEdAtributo in edit mode (0). The parentheses,
	''' condition, value and connector are rebuilt from the grid text, while the sequence number and
	''' attribute code come from the values grAtr_Click stored.
	''' </summary>
	Private Sub grAtr_DblClick() Handles grAtr.DblClick

		With grAtr
			.Col = 0
			If .Text = "" Then
				cmdExcluiAtr.Enabled = False
				Exit Sub
			End If
			
			.Col = 1
			If .Text = "(" Then
				I_PERFIL.P_praAbreParent = 1
			Else
				I_PERFIL.P_praAbreParent = 0
			End If
			.Col = 6
			If .Text = ")" Then
				I_PERFIL.P_praFechaParent = 1
			Else
				I_PERFIL.P_praFechaParent = 0
			End If

			.Col = 4
			' Reverses the symbol mapping in sMontaGridAtr; an unrecognized symbol leaves the
			' previous P_praCondicao in place.
			Select Case .Text
				Case "="
					I_PERFIL.P_praCondicao = 0
				Case ">"
					I_PERFIL.P_praCondicao = 1
				Case "<"
					I_PERFIL.P_praCondicao = 2
				Case ">="
					I_PERFIL.P_praCondicao = 3
				Case "<="
					I_PERFIL.P_praCondicao = 4
				Case "<>"
					I_PERFIL.P_praCondicao = 5
				Case "?%"
					I_PERFIL.P_praCondicao = 6
				Case "%?%"
					I_PERFIL.P_praCondicao = 7
			End Select
			.Col = 5
			I_PERFIL.P_praValor = .Text
			.Col = 7
			If .Text = "" Then
				I_PERFIL.P_praLigacao = 0
			ElseIf .Text = "E" Then 
				I_PERFIL.P_praLigacao = 1
			Else
				I_PERFIL.P_praLigacao = 2
			End If
		End With
		
		cmdExecuta.Enabled = False

		'edita dados do atributo:
		I_PERFIL.P_pflModoOperacao = 0
		fEdAtributo.Show(vbModal, Nothing)
		
		If I_PERFIL.P_pflRetorno Then
			On Error GoTo ErrHandler
			MousePointer = MousePointerConstants.vbHourglass

			With oResAtr
				.CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
				.CodIdent = txCdIdent.Text
				.CodAtributo = I_PERFIL.P_praCodAtributo
				.AbreParentese = I_PERFIL.P_praAbreParent
				.NroSequencial = I_PERFIL.P_praNroSeq
				.Condicao = I_PERFIL.P_praCondicao
				.ValorAtributo = I_PERFIL.P_praValor
				.FechaParentese = I_PERFIL.P_praFechaParent
				.Ligacao = I_PERFIL.P_praLigacao

				' Mode 0 updates the existing row at P_praNroSeq instead of inserting, and the
				' Retorno handling matches cmdIncluiAtr_Click.
				.Salva(0) '0 = ALTERAÇÃO  =  próximo número sequencial

				If .Retorno > 2 Then
					CR77Lib.oErr.CR_Msg(.Retorno, vbCritical, "Inclusão")
				ElseIf .Retorno = 0 Then
					Call sMontaGridAtr()
				End If
			End With

		End If
			
Cleanup: 
		MousePointer = MousePointerConstants.vbDefault
		Exit Sub
ErrHandler:
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
		Resume Cleanup
	End Sub
	
	''' <summary>
	''' Stores the group, factor and degree of the current row in I_PERFIL for cmdExcluiFat_Click
	''' and shows its description. The "* GRAU" suffix written by sMontaGridFat selects the degree
	''' lookup, and "* Fator" rows use the factor lookup.
	''' </summary>
	Private Sub grFat_Click() Handles grFat.Click
		
		With grFat
			.Col = 0
			If .Text = "" Then
				cmdExcluiFat.Enabled = False
				Exit Sub
			End If
			I_PERFIL.P_prfCodGrupoFator = .Text
			.Col = 1
			I_PERFIL.P_prfCodFator = .Text
			.Col = 5
			' CShort raises an error if the degree cell is not numeric; filled rows always have
			' one from sMontaGridFat.
			I_PERFIL.P_prfNroGrau = CShort(.Text)
		End With
		
		grFat.Col = 3
		If UCase(Strings.Right(grFat.Text, 6)) <> "* GRAU" Then
			txDescrGrau.Text = CR77Lib.oModObj.CR_f76GetDescrFator(I_PERFIL.P_prfCodGrupoFator, I_PERFIL.P_prfCodFator, CStr(I_PERFIL.P_prfNroGrau))
		Else
			txDescrGrau.Text = CR77Lib.oModObj.CR_f76GetDescrGrau(I_PERFIL.P_prfCodGrupoFator, I_PERFIL.P_prfCodFator, CStr(I_PERFIL.P_prfNroGrau))
		End If
		
		cmdExcluiFat.Enabled = True
		
	End Sub
	
	''' <summary>
	''' Opens the selected factor in the modal factor editor in mode 0, passing only its group and
	''' factor codes, and reloads the grid if the editor reports success.
	''' </summary>
	Private Sub grFat_DblClick() Handles grFat.DblClick
		
		With grFat
			.Col = 0
			If .Text = "" Then
				cmdExcluiFat.Enabled = False
				Exit Sub
			End If
			I_PERFIL.P_prfCodGrupoFator = .Text
			.Col = 1
			I_PERFIL.P_prfCodFator = .Text
		End With
		
		I_PERFIL.P_prfModoEdicao = 0
		f76SelecaoFatorEdita.Show(vbModal, Nothing)
		
		If S_ZenbeTra.S_Retorno Then
			Call sMontaGridFat()
		End If
		
	End Sub
	
	''' <summary>
	''' Receives the picklist result. Status False means nothing was chosen and clears the screen;
	''' otherwise Indice tells which list from cmdPList_Click answered.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Status = False Then
			MousePointer = MousePointerConstants.vbDefault
			
			Call sLimpaTela()
			CRTBAR1.CR_SetBarra("10222")
			
		Else
			
			Select Case Indice
				Case 0 'PESQUISA DE IDENTIFICAÇÃO
					' The chosen code becomes the current profile: the header and both grids are
					' reloaded, and the tab and criteria frame are enabled.
					txCdIdent.Text = PL1.Retorno1
					I_PERFIL.P_pflIdentif = txCdIdent.Text
					SSTab1.Enabled = True
					Call sMostraTela()
					Call sMontaGridAtr()
					Call sMontaGridFat()
					
					CRTBAR1.CR_SetBarra("10122")
					
					FrameCriterios.Enabled = True
					
				Case 1 'PROCESSO SELETIVO
					txCdProcSel.Text = PL1.Retorno1
					txDescrProcSel.Text = PL1.Retorno2
					txCdCargo.Text = PL1.Retorno3
					' A process with no job leaves the job fields blank and adds no factors.
					If Trim(txCdCargo.Text) = "" Then
						MousePointer = MousePointerConstants.vbDefault
						Exit Sub
					End If
					txDescrCargo.Text = CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, txCdCargo.Text)
					Call sFatoresCargo() 'fatores do cargo que não foram incluídos ex.: experiência prof.
					Call sMontaGridFat() 'para mostrar os fatores incluídos no processamento acima
					
				Case 2 'CARGO
					txCdCargo.Text = PL1.Retorno1
					txDescrCargo.Text = PL1.Retorno2
					Call sFatoresCargo() 'fatores do cargo que não foram incluídos ex.: experiência prof.
					Call sMontaGridFat() 'para mostrar os fatores incluídos no processamento acima
					
			End Select
		End If
		
		MousePointer = MousePointerConstants.vbDefault
	End Sub
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
		MousePointer = MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Any user edit of the description or date switches the toolbar to edit state; lfLoading skips
	''' changes made by code.
	''' </summary>
	Private Sub txDescr_Change() Handles txDescr.Change
		If lfLoading Then Exit Sub
		CRTBAR1.CR_SetBarra("20211")
	End Sub
	
	Private Sub txeDataIdent_Change() Handles txeDataIdent.Change
		If lfLoading Then Exit Sub
		CRTBAR1.CR_SetBarra("20211")
	End Sub
	
	''' <summary>
	''' Requirements read from the job, indexed from 1; slot 0 is left unused.
	''' </summary>
	Dim vtFatorCargo() As TD_FatorCargo
	''' <summary>
	''' Copies the factor requirements of the job in txCdCargo into the current profile as factor
	''' conditions. It reads every requirement first and then saves each one. Callers reload the
	''' factor grid afterwards to show the added rows.
	''' </summary>
	Public Sub sFatoresCargo()
		On Error GoTo ErrHandler

		ReDim vtFatorCargo(0)
			
		Dim i As Short
			
		With oCargo
			.CodEmpresa = CR77Lib.P_EmpCargo
			.CodCargo = txCdCargo.Text
			.MontaSet()
			' A nonzero Retorno from MontaSet means the job has no requirements, so nothing is
			' added.
			If .Retorno Then
				'Não existem Requisitos
				Exit Sub
			End If
			i = 1
			Do While .Retorno = 0 'armazena os fatores do Cargo em uma Array
				ReDim Preserve vtFatorCargo(i)
				vtFatorCargo(i).CdEmp = CR77LibLogin.HSIS.CodEmpresa
				vtFatorCargo(i).CdId = txCdIdent.Text
				vtFatorCargo(i).CdGrpFt = oCargo.CodGrupoFator
				vtFatorCargo(i).CdFt = oCargo.CodFator
				vtFatorCargo(i).CdGrau = oCargo.NroGrau
				i = i + 1
				oCargo.LeProximo()
			Loop
				
			Dim lTotFatCarg As Short = VBLibrary.VB6ArrayMethods.UBound6(vtFatorCargo, 1)
				
			For i = 1 To lTotFatCarg
				With oResFat
					.CodEmpresa = vtFatorCargo(i).CdEmp
					.CodIdent = vtFatorCargo(i).CdId
					.CodGrupoFator = vtFatorCargo(i).CdGrpFt
					.CodFator = vtFatorCargo(i).CdFt
					.AbreParentese = lVAZIA
					.CodGrau = vtFatorCargo(i).CdGrau
					.FechaParentese = lVAZIA
					' Every factor except the last is saved with connector 1 (E) and no
					' parentheses, and the last gets 0, so three requirements are saved as E, E
					' and none, which passes the connector check.
					If i < VBLibrary.VB6ArrayMethods.UBound6(vtFatorCargo, 1) Then
						.Ligacao = lINCLUI
					Else
						.Ligacao = lVAZIA
					End If
					.ExibeMsg = 9
					.Salva(lINCLUI)
				End With
			Next 
				
		End With
		Exit Sub
			
Cleanup:
		MousePointer = MousePointerConstants.vbDefault
		Exit Sub
ErrHandler:
		i = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela - Fatores", 0)
		Resume Cleanup
	End Sub
End Class
