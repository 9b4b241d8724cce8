' Event handlers for a record-editing form that span several tabs and grids. Picklist results,
' typed codes and grid clicks write codes into the txCampo text boxes, descriptions into labels,
' and the selected row's values into shared S_ZenbeTra properties. Any edit outside loading
' enables the save and delete buttons and sets S_ZenbeTra.S_Filhacad(1).Status to -1. When the
' bank or FGTS bank code changes, the account masks are fetched into CtaCorrmask and CtaFGTSmask,
' and the masked boxes only apply them when they receive focus. The lfLoading and lfloadingMsk
' flags keep changes made by code from counting as user edits.
#Region " Form sCadFunc "


Partial Friend Class sCadFunc
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' One flag per masked box, indexed by the txeCampo index. txeCampo_GotFocus sets a box's flag
    ''' to 0, and txeCampo_Change only reacts to a box whose flag is 0.
    ''' </summary>
    Private lfloadingMsk(9) As Short
    Private Sql As String = ""
    Private LotacMask As String = ""
    ''' <summary>
    ''' Format for lotação codes; PL1_Change applies it with a leading "!" so the placeholders fill
    ''' from the left.
    ''' </summary>
    Private Lotacformat As String = ""
    ''' <summary>
    ''' The unformatted lotação code from the picklist, kept apart from the formatted text shown in
    ''' txCampo(0).
    ''' </summary>
    Private lsCodLotac As String = ""
    ''' <summary>
    ''' Filled by CR_fGetMascEdicao (type 3) when the bank code in txCampo(7) changes, and applied
    ''' to txeCampo(2) in txeCampo_GotFocus.
    ''' </summary>
    Private CtaCorrformat As String = ""
    Private CtaCorrmask As String = ""
    ''' <summary>
    ''' Filled by CR_fGetMascEdicao (type 15) when the FGTS bank code in txCampo(30) changes, and
    ''' applied to txeCampo(6) in txeCampo_GotFocus.
    ''' </summary>
    Private CtaFGTSformat As String = ""
    Private CtaFGTSmask As String = ""
    ''' <summary>
    ''' Passed to the privilege check that must pass before a grid row can be opened for editing.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    Private oPreCadAdm As New oPreCadAdm
    Private oGratPess As New oGratPess
    Private oCmpUsuAdm As New oCmpUsuAdm
    Private oLoteInfoAdm As New oLoteInfoAdm
    Private oPlanoValor As New oPlanoValor
    Private oBnfOpAdm As New oBnfOpAdm
    Private oTipoDepend As New oTipoDepend
    Private oTpPess As New o77TipoPessoa
    Private oExMedAdm As New oExMedAdm
    Private sCodGrupo As String = ""
    Private sCodClasse As String = ""
    Private sCodTabela As String = ""
    Private sCodSindicato As String = ""
    Private sCodCargo As String = ""
    ''' <summary>
    ''' When this trims to "1", the cargo picklist's third return value is used as the group for
    ''' sBuscaDadosCargo; any other value sends an empty group.
    ''' </summary>
    Private sVincMultplGRupoCargo As String = ""
    Private sCodGrupoCad As String = ""

    'Exigido pelo Windows Form Designer

    Friend WithEvents cmdOper As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Friend WithEvents cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Friend WithEvents txCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Friend WithEvents opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Friend WithEvents chkOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Friend WithEvents txeCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)


    ''' <summary>
    ''' Opens the row under the cursor in sEdCadCmpus. The sequence number (column 0) and name
    ''' (column 1) go into S_ZenbeTra, and the field type, size and decimals come from
    ''' oCmpUsuAdm.BuscaEstrut.
    ''' </summary>
    Private Sub GrCua_DblClick() Handles grCua.DblClick
        grCua.Col = 0
        ' A blank row in column 0 opens nothing, before any privilege check or cursor change.
        If Trim(grCua.Text) = "" Then Exit Sub
        On Error GoTo L0
        ' The privilege check runs before the hourglass is set, so a denied user leaves the cursor
        ' unchanged.
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then Exit Sub

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        S_ZenbeTra.P_colNroSeql = grCua.Text

        grCua.Col = 1
        S_ZenbeTra.P_colNomeParam = grCua.Text

        grCua.Col = 2
        ' The extra parentheses pass the value rather than the property, so BuscaEstrut cannot
        ' write back into P_colNroSeql.
        oCmpUsuAdm.BuscaEstrut((S_ZenbeTra.P_colNroSeql))

        S_ZenbeTra.P_colTipoCampo = oCmpUsuAdm.UsuTipoCampo
        S_ZenbeTra.P_colTamCampo = oCmpUsuAdm.UsuTamanhoCampo

        'Se for NUMERICO, armazena o número de decimais em P_colDecimais
        If oCmpUsuAdm.UsuTipoCampo = 2 Then
            S_ZenbeTra.P_colDecimais = oCmpUsuAdm.UsuDecimais
        Else
            S_ZenbeTra.P_colDecimais = 0
        End If

        'Como neste tela usamos o codLote em getDados para setar o grid de pchave
        'esta variave fica com ela
        S_ZenbeTra.sCodLote = 0

        ' Show with 1 is modal, so the refresh and the sMostraGrid reload below run only after the
        ' editor closes and show what it saved.
        sEdCadCmpus.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()

        Refresh()
        sMostraGrid()
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' Errors from the lookup or the dialog end up here; the cursor is reset because the normal exit
' path is skipped.
L0:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Copies the selected dependent's number, name, type and type description into S_ZenbeTra and
    ''' enables the list button. An empty row disables it instead, so the list cannot run without a
    ''' selection.
    ''' </summary>
    Private Sub grDepend_Click() Handles grDepend.Click
        grDepend.Col = 0
        If grDepend.Text = "" Then
            cmdListaBenefs.Enabled = False
            Exit Sub
        End If
        ' CShort needs column 0 to hold a number within Short range.
        lNroDepend = CShort(grDepend.Text)
        S_ZenbeTra.P_opcNroBeneficiario = lNroDepend
        grDepend.Col = 1
        S_ZenbeTra.P_opcNomeBenef = grDepend.Text
        grDepend.Col = 2
        S_ZenbeTra.P_opcTipoBeneficiario = grDepend.Text
        grDepend.Col = 3
        S_ZenbeTra.P_opcDescrTpBenef = grDepend.Text
        cmdListaBenefs.Enabled = True
    End Sub


    ''' <summary>
    ''' Same row capture as a single click, without column 3, then runs the list button's handler
    ''' directly. A row with an empty type column stops before the list opens.
    ''' </summary>
    Private Sub grDepend_DblClick() Handles grDepend.DblClick
        '*************************************************************************************
        'Parametros: nenhum
        'Retorno:    nenhum
        '**********************************************************************************
        grDepend.Col = 0
        If grDepend.Text = "" Then Exit Sub
        lNroDepend = CShort(grDepend.Text)
        S_ZenbeTra.P_opcNroBeneficiario = lNroDepend
        grDepend.Col = 1
        S_ZenbeTra.P_opcNomeBenef = grDepend.Text

        grDepend.Col = 2
        If grDepend.Text = "" Then Exit Sub
        S_ZenbeTra.P_opcTipoBeneficiario = grDepend.Text
        cmdListaBenefs_Click()

    End Sub


    ''' <summary>
    ''' Any option change after loading marks the record as edited, in the same way txCampo_Change
    ''' does.
    ''' </summary>
    Private Sub opOpc_Click(ByRef Index As Short)
        If lfLoading = 0 Then
            cmdOper(1).Enabled = True ' gravar
            cmdOper(2).Enabled = True ' excluir
            S_ZenbeTra.S_Filhacad(1).Status = -1
        End If
    End Sub

    ''' <summary>
    ''' Receives picklist results. Indice selects the button, which is not always the index of the
    ''' target box: 8 fills txCampo(43), 12 fills txCampo(9) and 14 fills txCampo(16). Retorno1 is
    ''' the code and Retorno2 the description.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' When Status is False, only indices 28 and 29 still copy Retorno1, untrimmed; every other
        ' index returns after resetting the cursor.
        If Not Status Then
            Select Case Indice
                Case 28
                    txCampo(38).Text = PL1.Retorno1
                Case 29
                    txCampo(40).Text = PL1.Retorno1
            End Select
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0
                lsCodLotac = PL1.Retorno1
                txCampo(0).Text = VBLibrary.VB6Methods.Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
                lblLotac.Caption = PL1.Retorno2
            Case 1
                txCampo(1).Text = PL1.Retorno1
                lblTpContr.Caption = PL1.Retorno2
            Case 2
                txCampo(2).Text = PL1.Retorno1
                lblMotivo.Caption = PL1.Retorno2
            Case 3
                txCampo(3).Text = PL1.Retorno1
                lblTpSal.Caption = PL1.Retorno2
            Case 4
                txCampo(4).Text = PL1.Retorno1
                lblCdReceb.Caption = PL1.Retorno2
            Case 5
                txCampo(5).Text = PL1.Retorno1
                lblCdGrps.Caption = PL1.Retorno2
            Case 6
                txCampo(6).Text = PL1.Retorno1
                lblMaoObra.Caption = PL1.Retorno2
            Case 7
                txCampo(7).Text = PL1.Retorno1
                lblBanco.Caption = PL1.Retorno2
                ' Only bank type 1 uses an account box. Other types disable and clear it,
                ' including its mask, so no account text stays behind for a bank without one.
                If fBuscaTipoBanco(txCampo(7)) = 1 Then
                    txeCampo(2).Enabled = True
                    txeCampo(2).BackColor = Color.White
                    txeCampo(2).SetFocus()
                Else
                    txeCampo(2).Enabled = False
                    txeCampo(2).BackColor = Color.Silver
                    txeCampo(2).Mask = ""
                    txeCampo(2).Text = ""
                End If

            Case 8
                txCampo(43).Text = PL1.Retorno1
                lblRacaCor.Caption = PL1.Retorno2

            Case 10
                txCampo(10).Text = PL1.Retorno1
                lblSind.Caption = PL1.Retorno2
            Case 11
                txCampo(11).Text = PL1.Retorno1
                lblHorar.Caption = PL1.Retorno2
            Case 12
                txCampo(9).Text = PL1.Retorno1
                lblTpBenef.Caption = PL1.Retorno2
            Case 14
                ' When P_tbsParGbl4 is 1, a sindicato code must be present before a cargo is
                ' accepted; otherwise message 346 is shown and the picked cargo is dropped.
                If CRObsoletas.P_tbsParGbl4 = 1 Then
                    If Trim(txCampo(10).Text) = "" Then
                        CR77Lib.oErr.CR_Msg(346, 16, "Código do Sindicato")
                        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    End If
                End If
                txCampo(16).Text = PL1.Retorno1
                sCodCargo = txCampo(16).Text

                ' Resets the level count before sBuscaDadosCargo loads the cargo data.
                iNroNivel = 0

                If Trim(sVincMultplGRupoCargo) <> "1" Then
                    sCodGrupoCad = ""
                    sBuscaDadosCargo(sCodCargo, sCodGrupoCad)

                Else
                    sCodGrupoCad = PL1.Retorno3
                    sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                End If
                S_ZenbeTra.P_crgCodCargo = txCampo(16).Text
                lblCargo.Caption = PL1.Retorno2
                S_ZenbeTra.P_crgDenominacao = lblCargo.Caption
            Case 15
                txCampo(22).Text = PL1.Retorno1
                lblHistAdm.Caption = PL1.Retorno2
            Case 16
                txCampo(26).Text = PL1.Retorno1
                lblTpAdmRAIS.Caption = PL1.Retorno2
            Case 17
                txCampo(27).Text = PL1.Retorno1
                lblTpSalRAIS.Caption = PL1.Retorno2
            Case 18
                txCampo(28).Text = PL1.Retorno1
                lblVinculo.Caption = PL1.Retorno2
            Case 19
                txCampo(29).Text = PL1.Retorno1
                lblTpAdmFGTS.Caption = PL1.Retorno2
            Case 20
                txCampo(30).Text = PL1.Retorno1
                lblBancoFGTS.Caption = PL1.Retorno2
                ' Choosing an FGTS bank enables the FGTS account box and moves focus to it. Its
                ' mask is applied in txeCampo_GotFocus, using the value txCampo_Change fetched for
                ' the new code.
                txeCampo(6).Enabled = True
                txeCampo(6).SetFocus()
            Case 21
                txCampo(31).Text = PL1.Retorno1
                lblTpAdmCAGED.Caption = PL1.Retorno2
            Case 27
                ' This index takes the third return value, not the code.
                txCampo(12).Text = PL1.Retorno3
            Case 28
                txCampo(38).Text = Trim(PL1.Retorno1)
            Case 29
                txCampo(40).Text = Trim(PL1.Retorno1)
        End Select

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Reports any picklist error under the "Picklist" caption and resets the cursor, which may
    ''' have been left as an hourglass.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Grids load only when their tab is selected: tab 4 builds one, tab 8 shows the grid that
    ''' GrCua_DblClick edits, and tab 9 shows dependents.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        If SSTab1.Tab = 4 Then sMontaGrid()
        If SSTab1.Tab = 8 Then sMostraGrid()
        If SSTab1.Tab = 9 Then sMostraGrDep()
    End Sub

    ''' <summary>
    ''' Skipped while lfLoading is nonzero, so values filled in by code do not enable save and
    ''' delete.
    ''' </summary>
    Private Sub txCampo_Change(ByRef Index As Short)
        If lfLoading = 0 Then
            cmdOper(1).Enabled = True
            cmdOper(2).Enabled = True
            S_ZenbeTra.S_Filhacad(1).Status = -1
            If Index = 0 Then
                If S_ZenbeTra.P_colPesFisCadastro = 1 Then
                    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                    VBLibrary.VB6Methods.DoEvents6()
                    Refresh()
                    MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                End If
            ElseIf Index = 7 Then
                If Trim(txCampo(7).Text) <> "" Then
                    txeCampo(2).Enabled = True
                    ' The mask is looked up for the typed bank code first, then with "global".
                    ' Only if both lookups return nonzero does message 28 appear and the handler
                    ' stop, before any label is cleared.
                    If CR77Lib.oModObj.CR_fGetMascEdicao(3, txCampo(7).Text, CtaCorrmask, CtaCorrformat) <> 0 Then
                        If CR77Lib.oModObj.CR_fGetMascEdicao(3, "global", CtaCorrmask, CtaCorrformat) <> 0 Then
                            CR77Lib.oErr.CR_Msg(28, 16, "Crítica")
                            Exit Sub
                        End If
                    End If
                End If
            ElseIf Index = 30 Then
                ' Same two-step lookup for the FGTS bank with mask type 15, but the message uses
                ' style 64 instead of 16.
                If Trim(txCampo(30).Text) <> "" Then
                    txeCampo(6).Enabled = True
                    If CR77Lib.oModObj.CR_fGetMascEdicao(15, txCampo(30).Text, CtaFGTSmask, CtaFGTSformat) <> 0 Then
                        If CR77Lib.oModObj.CR_fGetMascEdicao(15, "global", CtaFGTSmask, CtaFGTSformat) <> 0 Then
                            CR77Lib.oErr.CR_Msg(28, 64, "Crítica")
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' Emptying a code box blanks its description label. Indices 5, 7, 8 and 30 are listed
            ' but leave their labels unchanged.
            If Trim(txCampo(Index).Text) = "" Then
                Select Case Index
                    Case 5, 7, 8, 30
                        'Sai fora
                    Case 1
                        lblTpContr.Caption = ""
                    Case 2
                        lblMotivo.Caption = ""
                    Case 3
                        lblTpSal.Caption = ""
                    Case 4
                        lblCdReceb.Caption = ""
                    Case 6
                        lblMaoObra.Caption = ""
                    Case 9
                        lblTpBenef.Caption = ""
                    Case 26
                        lblTpAdmRAIS.Caption = ""
                    Case 27
                        lblTpSalRAIS.Caption = ""
                    Case 28
                        lblVinculo.Caption = ""
                    Case 29
                        lblTpAdmFGTS.Caption = ""
                    Case 31
                        lblTpAdmCAGED.Caption = ""
                    Case 43
                        lblRacaCor.Caption = ""
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter validates table-backed boxes, those with a nonempty Tag, by using the Tag as the table
    ''' for CR_fGetDescrCarac.
    ''' </summary>
    Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Dim lsDescr As String = ""

        If KeyAscii = 13 Then
            If txCampo(Index).Tag <> "" Then ' tabelas
                If Trim(txCampo(Index).Text) = "" Then
                    ' For boxes 14, 21 and 41, Enter is swallowed when the box is empty or has no
                    ' Tag, but a filled table-backed box lets it through.
                    If Index = 14 Or Index = 21 Or Index = 41 Then
                        KeyAscii = 0
                    End If
                    Exit Sub
                End If
                ' The code is uppercased before lookup, so a lowercase entry is matched and shown
                ' in uppercase.
                txCampo(Index).Text = UCase(txCampo(Index).Text)
                lsDescr = CR77Lib.oModObj.CR_fGetDescrCarac(VBLibrary.VB6SpecialMethods.ByVal6(txCampo(Index).Tag), txCampo(Index).Text)
                ' An empty description means the code was not found; focus returns to the box and
                ' the label keeps its old text.
                If lsDescr = "" Then
                    CR77Lib.oErr.CR_Msg(24, 16, "Crítica")
                    txCampo(Index).SetFocus()
                    Exit Sub
                End If
                Select Case Index
                    Case 5, 7, 8, 30
                        'Sai fora
                    Case 1
                        lblTpContr.Caption = lsDescr
                    Case 2
                        lblMotivo.Caption = lsDescr
                    Case 3
                        lblTpSal.Caption = lsDescr
                    Case 4
                        lblCdReceb.Caption = lsDescr
                    Case 6
                        lblMaoObra.Caption = lsDescr
                    Case 9
                        lblTpBenef.Caption = lsDescr
                    Case 26
                        lblTpAdmRAIS.Caption = lsDescr
                    Case 27
                        lblTpSalRAIS.Caption = lsDescr
                    Case 28
                        lblVinculo.Caption = lsDescr
                    Case 43
                        lblRacaCor.Caption = lsDescr
                    Case 29
                        lblTpAdmFGTS.Caption = lsDescr
                    Case 31
                        lblTpAdmCAGED.Caption = lsDescr
                End Select
            Else
                If Index = 14 Or Index = 21 Or Index = 41 Then
                    KeyAscii = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Date box 0 drives boxes 3 and 5. When either does not hold a valid date, it takes box 0's
    ''' value.
    ''' </summary>
    Private Sub txeCampo_Change(ByRef Index As Short)

        'FLOW -> Necessário para evitar o LOOP.

        If lfloadingMsk(Index) = 0 Then
            cmdOper(1).Enabled = True 'Enabled ->True
            cmdOper(2).Enabled = True
            S_ZenbeTra.S_Filhacad(1).Status = -1
            If Index = 0 Then 'DtDemis

                'FLOW -> Necessário para se evitar o LOOP. Pois essa rotina independete do teste acima
                'força a troca da máscara e FORMATO, provocando a leitura destes campos.

                txeCampo(3).Mask = "##/##/####"
                txeCampo(5).Mask = "##/##/####"

                'FLOW -> Aqui testamos a LEITURA de um CAMPO com um VALOR MASCARADO, gerando o LOOP.

                If Not VBLibrary.VB6Methods.IsDate6(txeCampo(3).Text) Then ' Dtvincfim
                    ' The mask is cleared before the copy so the value from box 0 is stored as
                    ' given, then restored so the box keeps its date layout.
                    txeCampo(3).Mask = ""
                    txeCampo(3).Text = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(0))
                    txeCampo(3).Mask = "##/##/####"
                End If


                If Not VBLibrary.VB6Methods.IsDate6(txeCampo(5).Text) Then ' Dtvincfim
                    txeCampo(5).Mask = ""
                    txeCampo(5).Text = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(0))
                    txeCampo(5).Mask = "##/##/####"
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing the flag here means change events count as edits only after the user enters a box.
    ''' </summary>
    Private Sub txeCampo_GotFocus(ByRef Index As Short)

        'FLOW -> Devido a estratégia da formatação da mascara por código, se faz necessário 
        'o recurso de FLAG. Veja na Ajuda o item da formatação por código.

        lfloadingMsk(Index) = 0 'off

        Select Case Index
            Case 0, 1, 3, 4, 5, 7, 8 ' campos data
                txeCampo(Index).Mask = "##/##/####"
            ' Uses the mask last fetched for the bank code. Clearing Format lets the raw masked
            ' value be edited without display formatting.
            Case 2 ' Mascara da conta corrente
                txeCampo(2).Mask = CtaCorrmask
                txeCampo(2).Format = ""
            Case 6 ' Mascara da conta FGTS
                txeCampo(6).Mask = CtaFGTSmask
                txeCampo(6).Format = ""
        End Select

    End Sub

    ''' <summary>
    ''' Runs the base constructor and then InitializeComponents, which builds the control arrays the
    ''' handlers index into.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdOper = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdOper_002, cmdOper_001, cmdOper_000})
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_015, cmdPlist_014, cmdPlist_018, cmdPlist_017, cmdPlist_016, cmdPlist_008, cmdPlist_021, cmdPlist_020, cmdPlist_019, cmdPlist_000, cmdPlist_011, cmdPlist_010, cmdPlist_012, cmdPlist_027, cmdPlist_029, cmdPlist_028, cmdPlist_007, cmdPlist_006, cmdPlist_005, cmdPlist_004, cmdPlist_003, cmdPlist_002, cmdPlist_001})
        txCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txCampo_022, txCampo_021, txCampo_016, txCampo_037, txCampo_028, txCampo_026, txCampo_027, txCampo_023, txCampo_024, txCampo_025, txCampo_043, txCampo_029, txCampo_030, txCampo_031, txCampo_036, txCampo_035, txCampo_034, txCampo_033, txCampo_032, txCampo_000, txCampo_010, txCampo_011, txCampo_008, txCampo_013, txCampo_012, txCampo_009, txCampo_014, txCampo_041, txCampo_040, txCampo_039, txCampo_038, txCampo_003, txCampo_004, txCampo_006, txCampo_001, txCampo_002, txCampo_007, txCampo_005})
        opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_004, opOpc_003, opOpc_002})
        chkOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkOpc_003, chkOpc_000})
        txeCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txeCampo_003, txeCampo_004, txeCampo_002, txeCampo_001, txeCampo_000, txeCampo_007, txeCampo_008, txeCampo_005, txeCampo_006})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released first, and the base Dispose runs in Finally even if
        ' that throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
#End Region
