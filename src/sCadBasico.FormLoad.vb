' Loads and edits one person's pre-registration record in a tabbed form, with pick-lists and
' masked document fields. Form_Load attaches the shared database connection to the business
' objects and picks the tabs for a physical or legal person. It then loads the edit masks and
' either reads the existing record or starts an insertion. The lfLoading and lfloadingMsk flags
' keep the change handlers quiet while fields are filled in code. After that, any edit sets
' lfModoEdicao to 2, enables cmdOper(1) and cmdOper(2), and sets S_Filhacad(0).Status to -1. The
' pick-list PL1 is opened with a button index and returns its result through PL1_Change, keyed by
' that same index.
Option Strict Off
Option Explicit On

Imports ADODB

Imports CR77Lib
Imports CR77LibLogin
Imports CR77LibView
Imports VBLibrary
Imports VB = Microsoft.VisualBasic

Partial Friend Class sCadBasico
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Configures the shared pick-list PL1 for the pressed button and shows it. Index is copied
    ''' into PL1.Indice so that PL1_Change can send the chosen code to the field that belongs to
    ''' this button. Most lists use the code/description type; cases 11, 13, 14, 15 and 16 switch to
    ''' the two-field type.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        ' The cursor goes back to the default in PL1_Change, on both the chosen and the cancelled
        ' path, or in PL1_TrapError.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crpTypeCodeDescription
        PL1.Indice = Index
        ' Several buttons share one list: 3, 7, 8, 9, 10 and 12 open the states list, and 1, 5 and
        ' 6 open nationalities. PL1_Change tells them apart by index, so, for example, index 7
        ' writes to txCampo(26) and index 10 writes to txCampo(40).
        Select Case Index
            Case 0 'estado civil
                PL1.Sql = "ESTCIVIL"
                PL1.Titulo = "Estado Civil"
            Case 2 'grau de instrução
                PL1.Sql = "GRAUINST"
                PL1.Titulo = "Graus de Instrução"
            Case 4 'especialidade (PJ)
                PL1.Sql = "ESPECIAL"
                PL1.Titulo = "Especialidade (PJ)"
            Case 3, 7, 8, 9, 10, 12 'estado
                PL1.Sql = "ESTADO"
                PL1.Titulo = "Unidades da Federação"
            Case 1, 5, 6 'Nacionalidade
                PL1.Sql = "NACIONAL"
                PL1.Titulo = "Nacionalidades"
            Case 11 ' Banco/Agencia
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crpTypeCodeDescription2F
                PL1.Sql = "BANCO_AGENCIA"
                PL1.Campo1 = "bcoCodBAncoAgencia"
                PL1.Campo2 = "bcoNomeBanco"
                PL1.Titulo = "Banco/Agências"
            Case 13 ' Empresa
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crpTypeCodeDescription2F
                PL1.Titulo = "Empresas"
                PL1.Sql = "EMPRESA"
            Case 14 ' filiais
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crpTypeCodeDescription2F
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Nome da Filial"
                ' Lists only the branches of the company typed in txCampo(63) whose filHabilitado
                ' is null or 0. Quotes are doubled, so a code O'X becomes 'O''X' inside the SQL
                ' literal.
                PL1.Sql = "FILIAL" & _
                " WHERE FILCODEMPRESA=" & "'" & Replace(txCampo(63).Text, "'", "''") & "'" & _
                " AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.Titulo = "Filial"
            Case 15 ' Lote
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crpTypeCodeDescription2F
                PL1.Titulo = "Lotes de Informação"
                PL1.Campo1 = "liaCodLote"
                PL1.Campo2 = "liaDenomLote"
                PL1.Sql = "LOTE_INFO_ADM"
                ' Gives the list its two sort orders: by description and by code.
                PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"
            Case 16 'Tipo de Pessoa
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crpTypeCodeDescription2F
                PL1.Titulo = "Tipo Pessoa"
                PL1.Sql = "TIPO_PESSOA"
        End Select
        ' The selection arrives asynchronously through the PL1.Change event, not as a return
        ' value.
        PL1.Ativa()

    End Sub
	
	''' <summary>
	''' Selects the starting tab that Form_Load stored in nroTab (1 for legal persons, 0 otherwise).
	''' Any error raised while doing so is ignored.
	''' </summary>
	Private Sub Form_Activate() Handles Me.Activate

        On Error Resume Next
        SSTab1.Tab = nroTab
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
	
	''' <summary>
	''' Prepares the form in a fixed order. It sets the connections, tabs and status bar, shows the
	''' form, fills the names while change tracking is off, and loads the masks. It then turns
	''' tracking on and finally reads or creates the record. Any failed mask lookup or a missing
	''' include privilege unloads the form through ExitSub.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load

        Dim ind As Short

        Call setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Each business object gets the shared connection here, before any data access.
        ' oLoteInfoAdm.NroFilial is read a few lines below, and MontaSet is called later from
        ' PL1_Change.
        SetaConexao(oPes.BD)
        SetaConexao(oPreCadAdm.BD)
        oPreCadAdm.TipoBanco = HSIS.BDClasse
        SetaConexao(oLoteInfoAdm.BD)
        oLoteInfoAdm.TipoBanco = HSIS.BDClasse
        SetaConexao(oTpPess.BD)

        AlterouSenha = False

        ' Keeps the user's privilege set, which the include-privilege checks below rely on.
        lsUsrPrivInd = P_colUsrPrivInd

        Me.Icon = FMDI.Icon

        ' For example, pre-registration 123 for a person named Ana gives a caption ending " [123]
        ' - Ana".
        Me.Caption = Me.Caption & " [" & CStr(P_CodPreCad) & "]" & " - " & P_colNomePessoa

        If HSIS.CustomID = "CST0001" Then
            txCampo(1).MaxLength = 30
        End If

        ' A value of 2 is shown as "Jurídica". Tabs 0, 2, 4, 5, 6 and 7 are disabled and the form
        ' opens on tab 1. Any other value disables only tab 1 and opens on tab 0. Tab 3 stays
        ' enabled in both cases.
        If P_colPesFisJur = 2 Then
            stBar.Panels.Item(4).Text = "Jurídica"
            nroTab = 1
            SSTab1.TabEnabled(0) = False
            SSTab1.TabEnabled(2) = False
            SSTab1.TabEnabled(4) = False
            SSTab1.TabEnabled(5) = False
            SSTab1.TabEnabled(6) = False
            SSTab1.TabEnabled(7) = False
        Else
            stBar.Panels.Item(4).Text = "Física"
            nroTab = 0
            SSTab1.TabEnabled(1) = False
        End If

        stBar.Panels.Item(2).Text = CStr(oLoteInfoAdm.NroFilial)
        stBar.Panels.Item(3).Text = P_colTpPesExt
        If P_colPesFisCadastro = 2 Then
            stBar.Panels.Item(5).Text = "Reduzido"
        Else
            stBar.Panels.Item(5).Text = "Normal"
        End If

        ' Lets pending window messages, such as repaints, run before the slower loading below.
        VB6Methods.DoEvents6()

        lCodPreCad = P_CodPreCad
        lblEsp.Caption = ""

        lblEstCiv.Caption = ""
        lblNacion.Caption = ""
        lblGrauInstr.Caption = ""
        lblNacMae.Caption = ""
        lblNacPai.Caption = ""

        ' Only errors from this point on reach Erro_Load; the statements above run without this
        ' handler.
        On Error GoTo Erro_Load

        A_sFotoPath = HSIS.DiretorioTemp

        ' Shown before the data is read, so the form is already visible while the fields load.
        Me.Show(0, Nothing)

        iEdFoto = 0
        lfFotoVz = -1
        lfTbVz = -1

        ' A value of -1 makes txCampo_Change, opOpc_Click and the txUsr handlers ignore the text
        ' set in code. lfloadingMsk(0..20) does the same for each masked field, covering every
        ' index handled in txeCampo_GotFocus, until that field first gets focus.
        lfLoading = -1
        For ind = 0 To 20
            lfloadingMsk(ind) = -1
        Next

        ' The legal name goes to txCampo(12) and the natural name to txCampo(0). Because lfLoading
        ' is still -1, this does not set AltNome.
        If P_colPesFisJur = 2 Then
            txCampo(12).Text = P_colNomePessoa
        Else
            txCampo(0).Text = P_colNomePessoa
        End If

        ' Each CR_fGetMascEdicao call fills a mask and a display format through its arguments for
        ' one document type. Any result above zero shows a message and unloads the form. Only the
        ' display format is applied here; txeCampo_GotFocus later swaps it for the input mask.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            oErr.CR_Msg(30, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(1).Format = CgcFormat
        End If
        If oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            oErr.CR_Msg(31, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(2).Format = CEIFormat
        End If
        If oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
            oErr.CR_Msg(32, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(3).Format = CPFFormat
            txeCampo(20).Format = CPFFormat
        End If
        If oModObj.CR_fGetMascEdicao(7, "global", InscrEstmask, InscrEstFormat) > 0 Then
            oErr.CR_Msg(33, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(4).Format = InscrEstFormat
        End If
        If oModObj.CR_fGetMascEdicao(8, "global", InscrMunmask, InscrMunFormat) > 0 Then
            oErr.CR_Msg(34, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(5).Format = InscrMunFormat
        End If
        If oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat) > 0 Then
            oErr.CR_Msg(34, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(7).Format = DocIdentFormat
        End If
        If oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat) > 0 Then
            oErr.CR_Msg(34, vbCritical, "Crítica")
            GoTo ExitSub
        Else
            txeCampo(12).Format = NroPisFormat
        End If

        txeCampo(7).Text = I_sCodRG
        txeCampo(12).Text = I_sCodPIS

        ' From here on, text changes count as user edits.
        lfLoading = 0

        ' For an existing record, sMontaSql builds Sql. If the query returns no row, the form
        ' switches to insertion mode (sMostraTela(2)), but only for users with the include
        ' privilege; everyone else has the form unloaded. A row found shows the record with
        ' sMostraTela(0).
        If P_Incluir = False Then
            Call sMontaSql()

            ' COL_ds stays open while the form is open; Form_Unload closes it.
            COL_ds = HSIS.BDConexao.Execute(Sql, , 0)
            If COL_ds.EOF Then
                If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crpIncluir, 0) = False Then
                    GoTo ExitSub
                End If
                Call sMostraTela(2)
            Else
                Call sMostraTela(0)
            End If
        Else
            If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crpIncluir, 0) = False Then
                GoTo ExitSub
            End If
            Call sMostraTela(2)
        End If

        ' Status 0 means no pending changes and Modo 1 means the form is open. The change handlers
        ' set Status to -1, and Form_Unload sets Modo back to 0.
        S_Filhacad(0).Status = 0
        S_Filhacad(0).Modo = 1

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

' Runtime errors are reported and the form stays open, while the ExitSub path below unloads it.
Erro_Load:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Busca")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

ExitSub:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        VB6Methods.Unload6(Me)

    End Sub
	
    ''' <summary>
    ''' If the save button is enabled, the user is asked whether to save. On yes, the close is
    ''' cancelled (True becomes the nonzero Short -1), sPessAcesso is minimized and the save runs
    ''' through cmdOper_Click(1). On no, CPes.Status is reset. Any unload not started by code also
    ''' resets CPes.Status.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload

        On Error Resume Next

        If cmdOper(1).Enabled = True Then ' botao salvar
            Me.WindowState = FormWindowState.Normal
            If oErr.CR_Msg(1, 36, "Saída") = vbYes Then
                sPessAcesso.WindowState = FormWindowState.Minimized
                Cancel = True
                Call cmdOper_Click(1)
            Else
                CPes.Status = 0
            End If
        End If

        If UnloadMode <> VBRUN.UnloadMode.vbFormCode Then
            CPes.Status = 0
        End If

    End Sub
	
    ''' <summary>
    ''' Releases the record set, tells sPessAcesso to show mode 3 and restores that window, then
    ''' marks the child form as closed by setting Modo to 0.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

        On Error Resume Next

        If Not COL_ds Is Nothing Then COL_ds.Close()
        COL_ds = Nothing

        sPessAcesso.sMostraTela(3)
        sPessAcesso.WindowState = FormWindowState.Normal

        S_Filhacad(0).Modo = 0

    End Sub
	
    ''' <summary>
    ''' Ignored while loading. The buttons are enabled only when lfModoEdicao is not 1. Choosing
    ''' option 4 clears and disables txeCampo(19); any other option enables it and moves focus
    ''' there.
    ''' </summary>
    Private Sub opOpc_Click(ByRef Index As Short)

        If lfLoading = 0 Then
            If lfModoEdicao <> 1 Then
                lfModoEdicao = 2
                cmdOper.Item(1).Enabled = True
                cmdOper.Item(2).Enabled = True
            End If
            If opOpc(4).Value = True Then
                txeCampo(19).Text = ""
                txeCampo(19).Enabled = False
            Else
                txeCampo(19).Enabled = True
                txeCampo(19).SetFocus()
            End If

            S_Filhacad(0).Status = -1
        End If

    End Sub
	
    ''' <summary>
    ''' A Status of False means nothing was chosen, so only the cursor is reset. Otherwise the code
    ''' (Retorno1), and for some lists the description (Retorno2), go to the fields tied to Indice.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status = False Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice

            Case 0 'estado civil
                txCampo(4).Text = PL1.Retorno1
                lblEstCiv.Caption = PL1.Retorno2

            Case 1 'Nacionalidade
                txCampo(5).Text = PL1.Retorno1
                lblNacion.Caption = PL1.Retorno2

            Case 2 'grau de instrução
                txCampo(6).Text = PL1.Retorno1
                lblGrauInstr.Caption = PL1.Retorno2

            Case 3 'ufs
                txCampo(3).Text = PL1.Retorno1

            Case 4 'especialidade (PJ)
                txCampo(14).Text = PL1.Retorno1
                lblEsp.Caption = PL1.Retorno2

            Case 5 'Nacionalidade Mae
                txCampo(18).Text = PL1.Retorno1
                lblNacMae.Caption = PL1.Retorno2

            Case 6 'Nacionalidade Pai
                txCampo(21).Text = PL1.Retorno1
                lblNacPai.Caption = PL1.Retorno2

            Case 7 'UF Principal
                txCampo(26).Text = PL1.Retorno1

            Case 8 'UF Residencial
                txCampo(31).Text = PL1.Retorno1

            Case 9 'UF Comercial
                txCampo(35).Text = PL1.Retorno1

            Case 10 'UF Fatura Principal
                txCampo(40).Text = PL1.Retorno1

            Case 11 'Banco/Agencia
                txCampo(43).Text = PL1.Retorno1
                txCampo(44).Text = PL1.Retorno2

            Case 12 'UF Secundario
                txCampo(47).Text = PL1.Retorno1

            ' A new company clears the branch, because the branch list in cmdPList_Click is
            ' filtered by company.
            Case 13 'Empresa
                txCampo(63).Text = PL1.Retorno1
                txCampo(64).Text = ""

            Case 14 'Filial
                txCampo(64).Text = PL1.Retorno1

            ' On insertion, picking a lot loads its defaults through MontaSet and copies them into
            ' company, branch, person type, sex, personal data and main address. For sex, 9 clears
            ' both options, 1 selects opOpc(0), and any other value selects opOpc(1).
            Case 15 'Lote
                txCampo(65).Text = PL1.Retorno1

                'Após escolher o lote de informação, preenche os dados do Pré-cadastro no form
                'apresentado o padrão de informação
                If P_Incluir = True Then
                    With oLoteInfoAdm
                        .CodLote = txCampo(65).Text
                        sCodLote = txCampo(65).Text

                        Call .MontaSet()
                        txCampo(63).Text = .CodEmpresa
                        txCampo(64).Text = CStr(.NroFilial)
                        txCampo(66).Text = .TipoPessoa
                        Select Case .Sexo
                            Case 9
                                opOpc(0).Value = False
                                opOpc(1).Value = False
                            Case 1
                                opOpc(0).Value = True
                            Case Else
                                opOpc(1).Value = True
                        End Select
                        txCampo(4).Text = .EstadoCivil
                        txCampo(5).Text = .Nacionalidade
                        txCampo(6).Text = .GrauInstrucao
                        txCampo(22).Text = .EndRua
                        txCampo(23).Text = .EndNumero
                        txCampo(24).Text = .EndComplem
                        txCampo(58).Text = .EndBairro
                        txCampo(25).Text = .EndCidade
                        txCampo(26).Text = .EndEstado
                        txeCampo(6).Text = .EndCEP
                    End With
                End If

            ' The chosen person type is also stored in the shared P_colTipoPessoa.
            Case 16
                txCampo(66).Text = PL1.Retorno1
                P_colTipoPessoa = txCampo(66).Text

        End Select

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
	
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub
	
    ''' <summary>
    ''' Marks the form as modified and enables both operation buttons whenever lfModoEdicao is not
    ''' 1. Editing a code field clears its description label, since the old description no longer
    ''' matches. A name change (index 0 or 12) sets AltNome and sets CPes.Status to 2 unless it is
    ''' already 1.
    ''' </summary>
    Private Sub txCampo_Change(ByRef Index As Short)

        If lfLoading = 0 Then
            If lfModoEdicao <> 1 Then
                lfModoEdicao = 2
            End If
            cmdOper.Item(1).Enabled = True
            cmdOper.Item(2).Enabled = True

            If Index = 0 Or Index = 12 Then
                AltNome = True
            End If

            Select Case Index
                Case 4 'estado civil
                    lblEstCiv.Caption = ""
                Case 5 'Nacionalidade
                    lblNacion.Caption = ""
                Case 6 'grau de instrução
                    lblGrauInstr.Caption = ""
                Case 14 'especialidade (PJ)
                    lblEsp.Caption = ""
                Case 18 'Nacionalidade Mae
                    lblNacMae.Caption = ""
                Case 21 'Nacionalidade Pai
                    lblNacPai.Caption = ""
                ' Only for custom ID CST0001: a lot change re-enables tabs 2 to 7 and the
                ' identification fields and buttons. Tab 1 is enabled only for legal persons.
                Case 65 'Lote
                    If HSIS.CustomID = "CST0001" Then
                        If P_colPesFisJur = 2 Then
                            SSTab1.TabEnabled(1) = True
                        Else
                            SSTab1.TabEnabled(1) = False
                        End If
                        SSTab1.TabEnabled(2) = True
                        SSTab1.TabEnabled(3) = True
                        SSTab1.TabEnabled(4) = True
                        SSTab1.TabEnabled(5) = True
                        SSTab1.TabEnabled(6) = True
                        SSTab1.TabEnabled(7) = True
                        txCampo(63).Enabled = True
                        txCampo(64).Enabled = True
                        txCampo(66).Enabled = True
                        txCampo(0).Enabled = True
                        txCampo(1).Enabled = True
                        txCampo(2).Enabled = True
                        txCampo(3).Enabled = True
                        txCampo(4).Enabled = True
                        txCampo(5).Enabled = True
                        txCampo(6).Enabled = True
                        txCampo(7).Enabled = True
                        txeCampo(0).Enabled = True
                        cmdPlist(13).Enabled = True
                        cmdPlist(14).Enabled = True
                        cmdPlist(16).Enabled = True
                        cmdPlist(3).Enabled = True
                        cmdPlist(0).Enabled = True
                        cmdPlist(1).Enabled = True
                        cmdPlist(2).Enabled = True
                    End If

            End Select

            S_Filhacad(0).Status = -1

            If Index = 0 Or Index = 12 Then
                If CPes.Status <> 1 Then
                    CPes.Status = 2
                End If
            End If

        End If

    End Sub
	
    ''' <summary>
    ''' On Enter, fields with a non-empty Tag have their code upper-cased and looked up in the table
    ''' named by the Tag. An empty description means the code is unknown, so a message appears and
    ''' focus stays on the field. Empty text is not checked.
    ''' </summary>
    Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Dim Resp As String = ""

        If KeyAscii = 13 Then
            If txCampo.Item(Index).Tag <> "" Then

                If Trim(txCampo.Item(Index).Text) <> "" Then
                    txCampo.Item(Index).Text = UCase(txCampo.Item(Index).Text)
                    Resp = oModObj.CR_fGetDescrCarac((txCampo.Item(Index).Tag), txCampo.Item(Index).Text)
                    If Resp = "" Then
                        oErr.CR_Msg(24, vbCritical, "Crítica")
                        txCampo.Item(Index).SetFocus()
                    Else
                        Select Case Index
                            Case 4 'estado civil
                                lblEstCiv.Caption = Resp
                            Case 5 'Nacionalidade
                                lblNacion.Caption = Resp
                            Case 6 'grau de instrução
                                lblGrauInstr.Caption = Resp
                            Case 14 'especialidade (PJ)
                                lblEsp.Caption = Resp
                            Case 18 'Nacionalidade Mae
                                lblNacMae.Caption = Resp
                            Case 21 'Nacionalidade Pai
                                lblNacPai.Caption = Resp
                        End Select
                    End If

                End If
            End If
        End If

    End Sub
	
    ''' <summary>
    ''' These indexes are the state fields filled by PL1_Change, so a typed state code such as "sp"
    ''' is stored as "SP".
    ''' </summary>
    Private Sub txCampo_LostFocus(ByRef Index As Short)

        Select Case Index

            Case 3, 26, 31, 35, 40, 47
                txCampo(Index).Text = UCase(txCampo(Index).Text)
        End Select

    End Sub
	
    ''' <summary>
    ''' A masked field counts as edited only after it has had focus, because only txeCampo_GotFocus
    ''' sets its flag to 0.
    ''' </summary>
    Private Sub txeCampo_Change(ByRef Index As Short)

        If lfloadingMsk(Index) = 0 Then

            If lfModoEdicao <> 1 Then
                lfModoEdicao = 2
            End If
            cmdOper.Item(1).Enabled = True
            cmdOper.Item(2).Enabled = True

            S_Filhacad(0).Status = -1

        End If

    End Sub
	
    ''' <summary>
    ''' Turns on change tracking for this field and applies its input mask. For the document fields,
    ''' the display format from Form_Load is cleared so the raw mask is shown while editing. Dates
    ''' use ##/##/#### and the postal code uses #####-###.
    ''' </summary>
    Private Sub txeCampo_GotFocus(ByRef Index As Short)

        lfloadingMsk(Index) = 0

        Select Case Index
            Case 0, 8 To 11, 13 To 19
                txeCampo(Index).Mask = "##/##/####"
            Case 1
                txeCampo(1).Mask = CgcMask
                txeCampo(1).Format = ""
            Case 2
                txeCampo(2).Mask = CeiMask
                txeCampo(2).Format = ""
            Case 3, 20
                txeCampo(Index).Mask = CpfMask
                txeCampo(Index).Format = ""
            Case 4
                txeCampo(4).Mask = InscrEstmask
                txeCampo(4).Format = ""
            Case 5
                txeCampo(5).Mask = InscrMunmask
                txeCampo(5).Format = ""
            Case 6
                txeCampo(6).Mask = "#####-###"
            Case 7
                txeCampo(7).Mask = DocIdentmask
                txeCampo(7).Format = ""
            Case 12
                txeCampo(12).Mask = NroPismask
                txeCampo(12).Format = ""
        End Select

    End Sub
	
    ''' <summary>
    ''' On Enter, the unmasked CPF or PIS must be exactly 11 characters long and pass its
    ''' check-digit routine. A 10-digit entry fails the length test without calling the routine.
    ''' Either failure shows a message and returns focus to the field.
    ''' </summary>
    Private Sub txeCampo_KeyDown(ByRef Index As Short, ByRef KeyCode As Short, ByRef Shift As Short)
        Dim Resp As String

        Resp = ""

        If KeyCode = 13 Then
            Select Case Index
                Case 3, 20 'cpf
                    Resp = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(Index)))
                    If VB6Methods.Len6(Resp) = 11 Then
                        If (oLib.CR_fCalcDgCPF(Resp) = False) Then
                            oErr.CR_Msg(275, vbInformation, "Crítica")
                            txeCampo(Index).SetFocus()
                        End If
                    Else
                        oErr.CR_Msg(275, vbInformation, "Crítica")
                        txeCampo(Index).SetFocus()
                    End If
                Case 12 'PIS
                    Resp = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(12)))
                    If VB6Methods.Len6(Resp) = 11 Then
                        If (oLib.CR_fCalcDgPIS(Resp) = False) Then
                            oErr.CR_Msg(277, vbCritical, "Crítica")
                            txeCampo(12).SetFocus()
                        End If
                    Else
                        oErr.CR_Msg(277, vbCritical, "Crítica")
                        txeCampo(12).SetFocus()

                    End If
            End Select
        End If

    End Sub
	
    ''' <summary>
    ''' If the unmasked value is empty, the mask and text are removed so that an empty mask is not
    ''' left in the field.
    ''' </summary>
    Private Sub txeCampo_LostFocus(ByRef Index As Short)

        If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(Index)) = "" Then
            txeCampo(Index).Mask = ""
            txeCampo(Index).Text = ""
        End If

    End Sub
	
    Private Sub txUsrID_Change() Handles txUsrID.Change

        If lfLoading = 0 Then
            If lfModoEdicao <> 1 Then
                lfModoEdicao = 2
                cmdOper.Item(1).Enabled = True
                cmdOper.Item(2).Enabled = True
            End If
        End If

    End Sub
	
    ''' <summary>
    ''' Flags a password change for the save logic, but only inside the same check that enables the
    ''' buttons, that is, when lfModoEdicao is not 1.
    ''' </summary>
    Private Sub txUsrPwd_Change() Handles txUsrPwd.Change

        If lfLoading = 0 Then
            If lfModoEdicao <> 1 Then
                lfModoEdicao = 2
                cmdOper.Item(1).Enabled = True
                cmdOper.Item(2).Enabled = True
                AlterouSenha = True
            End If
        End If

    End Sub
End Class
