' Drives a data-entry form for a batch ("lote") of admission data. Picklist results and Enter-key
' lookups fill coded text boxes and their description labels. Choosing a person type decides which
' tabs stay enabled, and choosing a benefit plan loads its value bands into cbFaixa. The flag
' lfLoading mutes the change handlers while code fills controls. The first user edit moves
' S_Filhacad(1).Modo to 2 and swaps which operation buttons are visible. Grids are rebuilt each
' time their tab is selected.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class sLoteInfoAdm
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' One flag per mask box, indices 0 to 9. A nonzero value makes txeCampo_Change return at once,
	''' and txeCampo_GotFocus resets it to 0.
	''' </summary>
	Dim lfloadingMsk(9) As Short
	
	Dim Sql As String = ""
	Dim LotacMask As String = ""
	Dim Lotacformat As String = ""
	''' <summary>
	''' Holds the raw code returned by picklist 0, while txCampo(4) shows the same code formatted
	''' with Lotacformat.
	''' </summary>
	Dim lsCodLotac As String = ""
	Dim CtaCorrformat As String = ""
	Dim CtaCorrmask As String = ""
	Dim CtaFGTSformat As String = ""
	Dim CtaFGTSmask As String = ""
	
	Dim lsUsrPrivInd As String = ""
	
    Dim oGratPess As New oGratPess

	Dim oTpPess As New o77TipoPessoa
	
	Dim oLoteInfo As New oLoteInfoAdm
	
    Dim oCmpUsuAdm As New oCmpUsuAdm
	Dim oPlanoValor As New oPlanoValor
	Dim oBnfOpAdm As New oBnfOpAdm
	
	Dim sCodGrupo As String = "" 'DrtMic- 4598
	Dim sCodClasse As String = "" 'DrtMic- 4598
	Dim sCodTabela As String = "" 'DrtMic- 4598
	Dim sCodSindicato As String = "" 'DrtMic- 4598
	Dim sCodCargo As String = "" 'DrtMic- 4598
	''' <summary>
	''' When this holds "1", the cargo picklist branch takes the group code from PL1.Retorno3. Any
	''' other value sends a blank group.
	''' </summary>
	Dim sVincMultplGRupoCargo As String = ""
	Dim sCodGrupoCad As String = ""
    'insira aqui instancias de outras objetos a serem usados
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        ' When Status is False, only indices 7, 8, 12, 20, 25, 26, 27 and 34 fall through and
        ' still copy their returns below. Index 31 runs cmdCancela_Click, and every other index
        ' only restores the cursor.
        If Not Status Then
            Select Case Indice
                Case 7, 8, 12, 20, 25, 26, 27, 34
                Case 31
                    Call cmdCancela_Click()
                    GoTo change
                Case Else
                    GoTo change
            End Select
        End If
        ' Most cases copy Retorno1, the code, into a txCampo and Retorno2, the description, into a
        ' label. The picklist index is not the text box index: picklist 8, for example, fills
        ' txCampo(38).
        Select Case Indice
            Case 0
                lsCodLotac = PL1.Retorno1
                ' In Format6 the leading "!" makes the placeholders of Lotacformat fill from left
                ' to right.
                txCampo(4).Text = Format6(lsCodLotac, "!" & Lotacformat)
                lblLotac.Caption = PL1.Retorno2
            Case 1
                txCampo(15).Text = PL1.Retorno1
                lblTpContr.Caption = PL1.Retorno2
            Case 2
                txCampo(16).Text = PL1.Retorno1
                lblMotivo.Caption = PL1.Retorno2
            Case 3
                txCampo(17).Text = PL1.Retorno1
                lblTpSal.Caption = PL1.Retorno2
            Case 4
                txCampo(18).Text = PL1.Retorno1
                lblCdReceb.Caption = PL1.Retorno2
            Case 5
                txCampo(19).Text = PL1.Retorno1
                lblCdGrps.Caption = PL1.Retorno2
            Case 6
                txCampo(20).Text = PL1.Retorno1
                lblMaoObra.Caption = PL1.Retorno2
            Case 7
                txCampo(21).Text = PL1.Retorno1
                lblBanco.Caption = PL1.Retorno2
            Case 8
                txCampo(38).Text = PL1.Retorno1
                lblRacaCor.Caption = PL1.Retorno2
            Case 10
                txCampo(25).Text = PL1.Retorno1
                lblSind.Caption = PL1.Retorno2
            Case 11
                txCampo(26).Text = PL1.Retorno1
                lblHorar.Caption = PL1.Retorno2
            Case 12
                txCampo(14).Text = PL1.Retorno1
            Case 13 'lote
                sCodLote = PL1.Retorno1
                txCampo(0).Text = PL1.Retorno1
                txCampo(1).Text = PL1.Retorno2
                ' An empty lote code opens the screen with sMostraTela(2); a chosen lote uses
                ' sMostraTela(3).
                If sCodLote = "" Then
                    sMostraTela(2)
                Else
                    sMostraTela(3)
                End If
            Case 14 'Cargo
                ' When P_tbsParGbl4 is 1, a union code in txCampo(25) must come first. Otherwise
                ' message 346 is shown and the cargo is not assigned.
                If (P_tbsParGbl4 = 1) Then
                    If Trim(txCampo(25).Text) = "" Then
                        Call oErr.CR_Msg(346, vbCritical, "Código do Sindicato")
                        Me.MousePointer = vbDefault
                        Exit Sub
                    End If
                End If
                txCampo(28).Text = PL1.Retorno1
                sCodCargo = txCampo(28).Text
                ' iNroNivel is zeroed before sBuscaDadosCargo loads the cargo data for the new
                ' code and group.
                iNroNivel = 0
                If Trim(sVincMultplGRupoCargo) <> "1" Then
                    sCodGrupoCad = "" 'DrtMic- 4652
                    Call sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                Else
                    sCodGrupoCad = PL1.Retorno3 'DRTMIC-4598
                    Call sBuscaDadosCargo(sCodCargo, sCodGrupoCad)
                End If
                
                lblCargo.Caption = PL1.Retorno2
                ' The cargo description is kept in P_crgDenominacao as well as in the label.
                P_crgDenominacao = lblCargo.Caption
            Case 15 'Historico
                txCampo(34).Text = PL1.Retorno1
                lblHistAdm.Caption = PL1.Retorno2
                
            Case 16 'Tipo de Admissao RAIS
                txCampo(35).Text = PL1.Retorno1
                lblTpAdmRAIS.Caption = PL1.Retorno2
            Case 17 'Tipo de Salario RAIS
                txCampo(36).Text = PL1.Retorno1
                lblTpSalRAIS.Caption = PL1.Retorno2
            Case 18 'Vinculo RAIS
                txCampo(37).Text = PL1.Retorno1
                lblVinculo.Caption = PL1.Retorno2
            Case 19 'Tipo de Admissao FGTS
                txCampo(39).Text = PL1.Retorno1
                lblTpAdmFGTS.Caption = PL1.Retorno2
            Case 20 'Codigo do Banco para FGTS
                txCampo(40).Text = PL1.Retorno1
                lblBancoFGTS.Caption = PL1.Retorno2
            Case 21
                txCampo(41).Text = PL1.Retorno1
                lblTpAdmCAGED.Caption = PL1.Retorno2
            Case 22 'empresa
                txCampo(2).Text = PL1.Retorno1
                lblEmpresa.Caption = PL1.Retorno2
            Case 23 'filial
                txCampo(3).Text = PL1.Retorno1
                lblFilial.Caption = PL1.Retorno2
            Case 24 'Tipos de Pessoa
                txCampo(5).Text = PL1.Retorno1
                If txCampo(5).Text = PL1.Retorno1 Then
                    lblTipoPessoa.Caption = PL1.Retorno2
                End If
            Case 25 'Grau de Instrução
                txCampo(8).Text = PL1.Retorno1
                lblGrauInstr.Caption = PL1.Retorno2
            Case 26 'Nacionalidade
                txCampo(7).Text = PL1.Retorno1
                lblNacion.Caption = PL1.Retorno2
            Case 27 'Estado Civil
                txCampo(6).Text = PL1.Retorno1
                lblEstCiv.Caption = PL1.Retorno2
            Case 28 'Conta bancária
                txCampo(22).Text = PL1.Retorno1
            Case 29 'Conta FGTS
                txCampo(24).Text = PL1.Retorno1
            Case 30 'Picklist Beneficios
                txCodBenef.Text = PL1.Retorno1
                lblBenef.Caption = PL1.Retorno2
            Case 31 'Picklist Planos
                txCodPlano.Text = PL1.Retorno1
                lblPlano.Caption = PL1.Retorno2
                ' The band list is rebuilt from scratch for each plan choice. The lookup key is
                ' P_EmpBenef plus the benefit, plan and beneficiary type currently on screen.
                cbFaixa.Enabled = True
                cbFaixa.Clear()
                With oPlanoValor
                    .CodEmpresa = P_EmpBenef
                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text
                    .TipoBeneficiario = txBeneficiario.Text
                    Call .MontaSet(1)
                    ' Retorno 1 means no rows. Message 540 is shown, and lfLoading is set so that
                    ' clearing the screen does not re-enable saving through the change handlers;
                    ' Save is then disabled.
                    If .Retorno = 1 Then
                        Call oErr.CR_Msg(540, vbCritical, "Crítica")
                        lfLoading = True
                        Call sLimpaTela(0)
                        cmdSalva.Enabled = False
                        Me.MousePointer = vbDefault
                        Exit Sub
                    End If
                    ' MontaSet positions on the first row and LeProximo advances, and the loop
                    ' stops at the first nonzero Retorno. A band 2 with value 1234.5 is listed as
                    ' "Faixa 2 - (Valor: 1,234.50000)": five decimals, with separators following
                    ' the locale.
                    While .Retorno = 0
                        'Montando a combo de faixas
                        cbFaixa.AddItem("Faixa " & .NroFaixa & " - (Valor: " & Format6(.Valor, "#,##0.00000") & ")", -1)
                        Call .LeProximo()
                    End While
                    ' Preselects the first band when at least one was read.
                    If cbFaixa.ListCount > 0 Then cbFaixa.ListIndex = 0
                End With
            Case 32 'Picklist Tipo de beneficiario
                txBeneficiario.Text = PL1.Retorno1
                lblBeneficiario.Caption = PL1.Retorno2
            Case 33 'Codigo de Repasse
                ' Picklists 33 and 34 take Retorno2 into the text box, unlike the other cases.
                txRepasse.Text = PL1.Retorno2
            Case 34
                txUnNeg.Text = PL1.Retorno2
        End Select
' Reached by every path of the handler except the early Exit Sub calls, so the cursor is reset
' here.
change:
        Me.MousePointer = vbDefault
    End Sub
    
    ''' <summary>
    ''' Picklist failures are passed to oErr.CR_TrataErros with 16 and the "Picklist" context, then
    ''' the cursor is restored.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = vbDefault
    End Sub
    
    
    ''' <summary>
    ''' Tabs 5, 8 and 9 rebuild their grids on every selection, so they show current data rather
    ''' than a cached view.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        If SSTab1.Tab = 5 Then
            Call sMontaGrid()
        End If

        If SSTab1.Tab = 8 Then
            Call sMostraGrid()
        End If
        'Bloco de instruções a serem executados quando a guia é selecionada.
        If SSTab1.Tab = 9 Then 'grid de beneficios
            Call sMostraGridBenef()
        End If
    End Sub

    ''' <summary>
    ''' A beneficiary type entered in edit mode (lfModoEdicao = 1) enables the benefit picklist,
    ''' button 30. txCodBenef_Change then enables the plan picklist in turn.
    ''' </summary>
    Private Sub txBeneficiario_Change() Handles txBeneficiario.Change
        If Not lfLoading Then
            If lfModoEdicao = 1 Then
                cmdPlist(30).Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0, the lote box, never counts as an edit here. Changes made while lfLoading or lfTbVz
    ''' is set are ignored.
    ''' </summary>
    Private Sub txCampo_Change(ByRef Index As Short)
        Dim ChaveCad As String
        ChaveCad = ""
        If Index = 0 Then
            Exit Sub
        End If
        If lfLoading Or lfTbVz Then Exit Sub
        ' On the first edit outside mode 1, the mode becomes 2, buttons 1 and 2 are hidden and
        ' buttons 3 and 4 are shown.
        If S_Filhacad(1).Modo <> 1 Then
            S_Filhacad(1).Modo = 2
            Me.cmdoper(2).Visible = False
            Me.cmdoper(4).Visible = True
            Me.cmdoper(1).Visible = False
            Me.cmdoper(3).Visible = True
        End If
        ' Emptying a code box also blanks its description label. Boxes 19 and 40 have no label to
        ' clear.
        If Trim(txCampo(Index).Text) = "" Then
            'Pies de Tela
            Select Case Index
                Case 19, 40 'COD GRPS ou TP ADM FGTS
                Case 15
                    lblTpContr.Caption = ""
                Case 16
                    lblMotivo.Caption = ""
                Case 17
                    lblTpSal.Caption = ""
                Case 18
                    lblCdReceb.Caption = ""
                Case 20
                    lblMaoObra.Caption = ""
                Case 35 'Tipo de Admissao RAIS
                    lblTpAdmRAIS.Caption = ""
                Case 36 'Tipo de Salario RAIS
                    lblTpSalRAIS.Caption = ""
                Case 37 'Vinculo RAIS
                    lblVinculo.Caption = ""
                Case 39 'Tipo de Admissao FGTS
                    lblTpAdmFGTS.Caption = ""
                Case 41
                    lblTpAdmCAGED.Caption = ""
                Case 38
                    lblRacaCor.Caption = ""
            End Select
        End If
        If Index = 5 Then
            ChaveCad = txCampo(5).Text
            ' The error trap covers only the person-type lookup. Failures jump to erro, which
            ' reports under "Busca".
            On Error GoTo erro
            MousePointer = vbHourglass
            oTpPess.SetTotal = False
            oTpPess.CodTipoPessoa = ChaveCad
            oTpPess.MontaSet()
            If oTpPess.Retorno = 0 Then
                P_colCodAgrupMatr = oTpPess.CodAgrupMatr
                P_colTipoPessoa = oTpPess.CodTipoPessoa
                P_colPesFisJur = oTpPess.TipoFisJur
                P_colPesFisCadastro = oTpPess.PesFisCadastro
                ' A person type whose TipoFisJur is 2 always counts as PesFisCadastro 2. The check
                ' below then rejects it for this screen.
                If P_colPesFisJur = 2 Then
                    P_colPesFisCadastro = 2
                End If
                P_colTpPesExt = oTpPess.CodTipoPessoa & "-" & oTpPess.Denominacao
            Else
                Call oErr.CR_Msg(45, vbCritical, "Tipo de Pessoa")
                MousePointer = vbDefault
                Exit Sub
            End If
            MousePointer = vbDefault

            'verifica se pessoa juridica
            If P_colPesFisJur = 2 Then
                ' The type is rejected with a message, and operation 3 is run with lfLoading
                ' cleared.
                MsgBox6("Pessoa Juridica não é contemplada por esta rotina", MsgBoxStyle.Information, "Admissão em Massa")
                lfLoading = False
                Call cmdOper_Click(3)
                Exit Sub
            End If


            ' For PesFisCadastro 2, tabs 6 and 7 and the salary frames are disabled. Otherwise
            ' tabs 0 to 7 and those frames are all re-enabled, undoing any earlier choice.
            If P_colPesFisCadastro = 2 Then
                If P_colPesFisJur = 2 Then
                    Me.SSTab1.TabEnabled(2) = False
                Else
                    Me.SSTab1.TabEnabled(3) = False
                    frEmprGer.Enabled = False
                End If

                'verificação para definir se o tab 3 estara disponível
                'VCS - 6437
                If P_colPesFisJur = 2 Then
                    Me.SSTab1.TabEnabled(3) = False
                Else
                    txCampo(33).Enabled = False
                    frTabSalarial.Enabled = False
                    frHistSal.Enabled = False
                End If

                Me.SSTab1.TabEnabled(6) = False
                Me.SSTab1.TabEnabled(7) = False

            Else
                'faz o tabs ter as opcoes de interface do cadastro
                SSTab1.TabEnabled(0) = True
                Me.SSTab1.TabEnabled(1) = True
                Me.SSTab1.TabEnabled(2) = True
                Me.SSTab1.TabEnabled(3) = True
                Me.SSTab1.TabEnabled(4) = True
                Me.SSTab1.TabEnabled(5) = True
                Me.SSTab1.TabEnabled(6) = True
                Me.SSTab1.TabEnabled(7) = True
                frEmprGer.Enabled = True
                If P_colPesFisJur = 2 Then
                    Me.SSTab1.TabEnabled(3) = True
                Else
                    frTabSalarial.Enabled = True
                    txCampo(33).Enabled = True
                    frHistSal.Enabled = True
                End If
            End If

            ' Lets pending window messages run before P_colCodPessoa is copied into lCodPessoa.
            Call DoEvents6()
            lCodPessoa = P_colCodPessoa

            Me.Caption = "Lote de Informações "

        End If

        ' Keeps the normal path from falling into the error label.
        Exit Sub
erro:   oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
        Me.MousePointer = vbDefault
    End Sub
    
    
    ''' <summary>
    ''' Enter (KeyAscii 13) validates a code. A box whose Tag is set has its text upper-cased, so
    ''' "ab" becomes "AB", and looked up using the Tag value. An empty description shows message 24
    ''' and returns focus to the box.
    ''' </summary>
    Private Sub txCampo_KeyPress(ByRef Index As Short, ByRef KeyAscii As Short)
        Dim S_Desc As String
        S_Desc = ""
        If KeyAscii = 13 Then
            If Me.txCampo(Index).Tag <> "" Then
                If Trim(txCampo(Index).Text) <> "" Then
                    txCampo(Index).Text = UCase(txCampo(Index).Text)
                    S_Desc = oModObj.CR_fGetDescrCarac(VBLibrary.VB6SpecialMethods.ByVal6(Me.txCampo(Index).Tag), txCampo(Index).Text)
                    If S_Desc = "" Then
                        Call oErr.CR_Msg(24, vbCritical, "Crítica")
                        txCampo(Index).SetFocus()
                    Else
                        Select Case Index
                            Case 6
                                lblEstCiv.Caption = S_Desc
                            Case 7 'Nacionalidade
                                lblNacion.Caption = S_Desc
                            Case 8 'Grau de Instrução
                                lblGrauInstr.Caption = S_Desc
                            Case 15 'codContrato
                                lblTpContr.Caption = S_Desc
                            Case 16 'codMotivo2000
                                lblMotivo.Caption = S_Desc
                            Case 17 'TpSalario
                                lblTpSal.Caption = S_Desc
                            Case 18 'Cod Recebimento
                                lblCdReceb.Caption = S_Desc
                            Case 20 'Mao de Obra
                                lblMaoObra.Caption = S_Desc
                            Case 34 'Historico
                                lblHistAdm.Caption = S_Desc
                            Case 35 'Tipo de Admissao RAIS
                                lblTpAdmRAIS.Caption = S_Desc
                            Case 36 'Tipo de Salario RAIS
                                lblTpSalRAIS.Caption = S_Desc
                            Case 37 'Tipo de Vinculo RAIS
                                lblVinculo.Caption = S_Desc
                            Case 38 'Tipo de Co/Raça
                                lblRacaCor.Caption = S_Desc
                            Case 39 'Tipo de Admissao FGTS
                                lblTpAdmFGTS.Caption = S_Desc
                            Case 41
                                lblTpAdmCAGED.Caption = S_Desc
                        End Select
                    End If
                End If
            Else
                ' For boxes 14, 21 and 41 with no Tag, Enter is swallowed by setting KeyAscii to
                ' 0. Box 41 also appears in the lookup list above, so which path it takes depends
                ' on its Tag.
                If Index = 14 Or Index = 21 Or Index = 41 Then 'VCS - 15499
                    KeyAscii = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' On leaving the lote box with a code, the lote is looked up by key. A Retorno above 0 shows
    ''' message 15 and calls sMostraTela(3). An empty code is not checked.
    ''' </summary>
    Private Sub txCampo_LostFocus(ByRef Index As Short)
        If Index = 0 Then 'Lote
            sCodLote = txCampo(0).Text
            If sCodLote <> "" Then
                With oLoteInfo
                    .CodLote = sCodLote
                    Call .BuscaChave()
                    If .Retorno > 0 Then
                        Call oErr.CR_Msg(15, vbCritical, "Salva")
                        Call sMostraTela(3)
                    End If
                End With
            End If
        End If
    End Sub

    Private Sub txCodBenef_Change() Handles txCodBenef.Change
        If Not lfLoading Then
            If lfModoEdicao = 1 Then
                cmdPlist(31).Enabled = True
            End If
        End If

        ' Benefit code "001" sets txRepasse to "272", and "013" or "015" copy the benefit code
        ' itself. Other codes leave txRepasse unchanged. Setting txRepasse in turn enables Save
        ' and Cancel when not loading.
        If txCodBenef.Text = "001" Then
            txRepasse.Text = "272"
        End If

        If txCodBenef.Text = "013" Or txCodBenef.Text = "015" Then
            txRepasse.Text = txCodBenef.Text
        End If
    End Sub

    ''' <summary>
    ''' Plan, repasse and business-unit edits enable Save and Cancel only when the change does not
    ''' come from code filling the screen.
    ''' </summary>
    Private Sub txCodPlano_Change() Handles txCodPlano.Change
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txeCampo_Change(ByRef Index As Short)

        ' The same edit-mode switch as txCampo_Change, plus S_Filhacad(1).Status = -1. The mask is
        ' reapplied on each change: box 0 shows 12345678 as 12345-678, and boxes 1 and 2 use a
        ' day/month/year date mask.
        If lfloadingMsk(Index) <> 0 Then Exit Sub
        If S_Filhacad(1).Modo <> 1 Then
            S_Filhacad(1).Modo = 2
            Me.cmdoper(2).Visible = False
            Me.cmdoper(4).Visible = True
            Me.cmdoper(1).Visible = False
            Me.cmdoper(3).Visible = True
        End If
        S_Filhacad(1).Status = -1
        Select Case Index
            Case 0
                txeCampo(Index).Mask = "#####-###"
            Case 1, 2
                txeCampo(Index).Mask = "##/##/####"
            Case Else
        End Select
    End Sub

    Private Sub txeCampo_GotFocus(ByRef Index As Short)
        ' Clearing the flag on focus means only edits made after the user enters the box are
        ' treated as changes. The mask is reapplied at the same time.
        lfloadingMsk(Index) = 0
        Select Case Index
            Case 0
                txeCampo(Index).Mask = "#####-###"
            Case 1, 2
                txeCampo(Index).Mask = "##/##/####"
            Case Else
        End Select
    End Sub

    Private Sub txRepasse_Change() Handles txRepasse.Change
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txUnNeg_Change() Handles txUnNeg.Change
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

#Region "Windows Form Designer generated code "
	''' <summary>
	''' Runs InitializeComponents, which creates the designer controls and groups them into the
	''' indexed arrays (txCampo, cmdPlist, cmdoper and others) used by the handlers above.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdoper = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(cmdoper_005, cmdoper_002, cmdoper_001, cmdoper_003, cmdoper_004, cmdoper_000)
        txCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(txCampo_028, txCampo_033, txCampo_009, txCampo_010, txCampo_011, txCampo_012, txCampo_013, txCampo_014, txCampo_008, txCampo_007, txCampo_006, txCampo_038, txCampo_036, txCampo_035, txCampo_037, txCampo_041, txCampo_040, txCampo_039, txCampo_024, txCampo_023, txCampo_022, txCampo_017, txCampo_018, txCampo_020, txCampo_015, txCampo_016, txCampo_021, txCampo_019, txCampo_005, txCampo_004, txCampo_003, txCampo_002, txCampo_001, txCampo_000, txCampo_042, txCampo_027, txCampo_026, txCampo_025, txCampo_034)
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(cmdPlist_014, cmdPlist_033, cmdPlist_034, cmdPlist_032, cmdPlist_031, cmdPlist_030, cmdPlist_012, cmdPlist_027, cmdPlist_026, cmdPlist_025, cmdPlist_008, cmdPlist_016, cmdPlist_017, cmdPlist_018, cmdPlist_019, cmdPlist_020, cmdPlist_021, cmdPlist_029, cmdPlist_028, cmdPlist_007, cmdPlist_006, cmdPlist_005, cmdPlist_004, cmdPlist_003, cmdPlist_002, cmdPlist_001, cmdPlist_024, cmdPlist_000, cmdPlist_023, cmdPlist_022, cmdPlist_013, cmdPlist_010, cmdPlist_011, cmdPlist_015)
        chkOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(chkOpc_001, chkOpc_002, chkOpc_000)
        txeCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(txeCampo_000, txeCampo_002, txeCampo_001)
        opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(opOpc_000, opOpc_001, opOpc_004, opOpc_005, opOpc_006)
        MyBase.ObjectIsInitializing = False
    End Sub

	'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Owned components are disposed only when Disposing is True. The base Dispose sits in
		' Finally, so it still runs if that throws.
		Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
	End Sub
#End Region

End Class
