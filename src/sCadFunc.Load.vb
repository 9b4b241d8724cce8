' Loading code for the employee registration form: Form_Load connects each data object, adapts
' tabs and frames for reduced registration and legal persons, then opens the pre-registration
' record for the current employee into PFU_ds. When that record's lotação, salary type and receipt
' code are all blank but it carries a lot code, the lot's data is copied into the form controls
' and saved, and the lot's medical exam, benefits, user fields and gratifications are written
' under this employee. The three grids are then built. fSalvaPfu reads the same controls back into
' oPreCadAdm, and Form_Unload closes the recordsets that Form_Load opened.
Option Strict Off
Option Explicit On

Imports VBLibrary
Partial Friend Class sCadFunc
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Disabled in Form_Load, together with frHistSal, for reduced registration of a non-legal
    ''' person; there the tab itself stays enabled.
    ''' </summary>
    Public WithEvents frTabSalarial As VBLibrary.VB6Frame
    Public WithEvents frCargo As VBLibrary.VB6Frame

	
	' As evoluções da tela Cadastros de Funcionários
   
	Private Function fSalvaPfu() As Short
        ' Never assigned here, so Salva receives the Short default 0 as its first argument.
        Dim liModo As Short
        ' Any error, including a conversion error from CShort below, goes to L1, which sets the
        ' return value to 1; otherwise the function returns its default 0.
        On Error GoTo L1

        With oPreCadAdm


            .CodPreCad = lCodPreCad

            'dados do BANCO
            .CodBancoPgto = txCampo.Item(7).Text

            'dados da CONTA CORRENTE
            txeCampo.Item(2).Mask = CtaCorrmask
            ' GetTextBoxValue runs after CtaCorrmask has been applied on the line above, so the
            ' value read depends on that mask.
            If CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo.Item(2)) <> "" Then
                .NroDigCCorrente = CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo.Item(2))
            Else
                .NroDigCCorrente = ""
            End If

            .TipoSalario = txCampo.Item(3).Text
            .CodRecebimento = txCampo.Item(4).Text

            'dados da LOTAÇÃO
            .CodLotacao = lsCodLotac

            'MÃO DE OBRA
            .CodMaoObra = txCampo.Item(6).Text

            'CONTRATO TEMPORÁRIO
            .DtInicioContrato = txeCampo.Item(0).Text
            .TipoContrato = txCampo.Item(1).Text
            .MotivoContrato = txCampo.Item(2).Text

            ' An empty end date is written as "" rather than taken from the masked box.
            If txeCampo.Item(1).Text <> "" Then
                .DtTerminoContrato = txeCampo.Item(1).Text
            Else
                .DtTerminoContrato = ""
            End If

            'GRPS
            .CodGRPS = CShort(txCampo.Item(5).Text)
            ' Trim only decides whether the field counts as empty: "  " becomes "", while any
            ' other text is stored untrimmed, e.g. " A1" stays " A1". Items 39 and 40 follow the
            ' same rule.
            If Trim(txCampo.Item(38).Text) = "" Then
                .CategTrab = ""
            Else
                .CategTrab = txCampo.Item(38).Text
            End If

            If Trim(txCampo.Item(39).Text) = "" Then
                .ClasseContrib = ""
            Else
                .ClasseContrib = txCampo.Item(39).Text
            End If

            If Trim(txCampo.Item(40).Text) = "" Then
                .Ocorrencia = ""
            Else
                .Ocorrencia = txCampo.Item(40).Text
            End If

            .Observacao = txCampo.Item(37).Text

            'Dados do Contrato
            .CodPessoaSuperv = lCodPessoaSup

            ' BuscaChave runs on the values just filled in, before Salva is asked to persist them
            ' with the second argument 4.
            .BuscaChave()
            .Salva(liModo, 4)

        End With

        Exit Function

L0:
        Exit Function

' The error is reported under the caption "Atualização" and the function returns 1. Resume L0
' clears the error state before leaving.
L1:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização")
        fSalvaPfu = 1
        Resume L0
	End Function
	
	
	''' <summary>
	''' Returns bcoTipoBancoAgencia for the given bank code, or 0 when no row matches or the query
	''' fails.
	''' </summary>
	Private Function fBuscaTipoBanco(ByVal pCodBanco As Object) As Short
		
		
		Dim mSql As String
		Dim rs As ADODB.Recordset
		
		mSql = ""
        On Error GoTo L1
        mSql = "SELECT bcoTipoBancoAgencia FROM BANCO_AGENCIA"
		
		' Single quotes are doubled so the value stays inside the SQL literal, e.g. O'B becomes
		' 'O''B'. The concatenation with "" turns a Nothing argument into an empty string.
		mSql = mSql & " WHERE bcoCodBancoAgencia='" & Replace(pCodBanco & "", "'", "''") & "'"
		
		rs = CR77LibLogin.HSIS.BDConexao.Execute(mSql)
		
		If rs.EOF Then
			fBuscaTipoBanco = 0
		Else
			fBuscaTipoBanco = rs.Fields("bcoTipoBancoAgencia").Value
		End If
		
' Reached both after success and after an error. rs is tested first because it stays Nothing if
' Execute itself failed.
L0: 
		If Not rs Is Nothing Then
			rs.Close()
		End If
		
		rs = Nothing
		
		Exit Function
L1: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Bancos: tipo de Banco")
		Resume L0
		
	End Function
	
	
    ''' <summary>
    ''' Order matters here. P_colPesFisCadastro is read at two points to choose the reduced layout
    ''' and is then forced to 1, and PFU_ds stays open at form level until Form_Unload.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Dim liInd As Short
        Dim lfCodRecVz, lfLotacVz, lfTpSalVz, lfCamposVz As Boolean


        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon

        Me.Top = 45
        Me.Left = 45
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'SAS10210-3416-27/10/2016
        With oPreCadAdm
            ' Each data object gets the shared connection and the database class before any of
            ' them is queried or saved below. oTpPess receives only the connection.
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'SAS10223-3424-01/12/2016
        With oLoteInfoAdm
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'SAS10234-4783-06/06/2017
        With oBnfOpAdm
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'SAS33234-19945-03/06/2019
        With oTipoDepend
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'SAS33235-19971-04/06/2019
        With oCmpUsuAdm
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'SASocial-552-03/02/2021
        With oGratPess
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With
        With oExMedAdm
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With
        With oTpPess
            CR77LibLogin.SetaConexao(.BD)
        End With

        'SAS10329-23784-04/03/2020
        lsUsrPrivInd = S_ZenbeTra.P_colUsrPrivInd
        nroTab = 0

        ' A value of 2 selects the reduced layout. Tabs 4 to 7 are always disabled. For a legal
        ' person (P_colPesFisJur = 2) tabs 2 and 3 are disabled as well. For anyone else those
        ' tabs stay usable, but the employer frame and the cargo, salary-table and salary-history
        ' frames are disabled.
        If S_ZenbeTra.P_colPesFisCadastro = 2 Then
            stBar.Panels.Item(5).Text = "Reduzido"
            If S_ZenbeTra.P_colPesFisJur = 2 Then
                SSTab1.TabEnabled(2) = False
            Else
                frEmprGer.Caption = "Somente Colaboradores de Cadastro Normal"
                frEmprGer.Enabled = False
            End If
            If S_ZenbeTra.P_colPesFisJur = 2 Then
                SSTab1.TabEnabled(3) = False
            Else
                frCargo.Enabled = False
                frTabSalarial.Enabled = False
                frHistSal.Enabled = False
            End If
            SSTab1.TabEnabled(4) = False
            SSTab1.TabEnabled(5) = False
            SSTab1.TabEnabled(6) = False
            SSTab1.TabEnabled(7) = False
        Else
            stBar.Panels.Item(5).Text = "Normal"
        End If

        ' Lets pending window messages be processed, so the status bar and tab changes are painted
        ' before the slower loading that follows.
        VBLibrary.VB6Methods.DoEvents6()

        'SAS31025-9219-20/10/2018
        If S_ZenbeTra.P_colPesFisJur = 2 Then
            stBar.Panels.Item(4).Text = "Jurídica"
        Else
            stBar.Panels.Item(4).Text = "Física"
        End If

        lCodPreCad = S_ZenbeTra.P_CodPreCad

        Me.Caption = Me.Caption & " de [" & S_ZenbeTra.P_colNroMatric & "] - " & S_ZenbeTra.P_colNomePessoa
        stBar.Panels.Item(2).Text = S_ZenbeTra.P_colNroFilial
        stBar.Panels.Item(3).Text = S_ZenbeTra.P_colTpPesExt

        ' From here on, an error jumps to L0, which reports it and restores the pointer but leaves
        ' the form open.
        On Error GoTo L0

        'Inicializa Arrary de Loading para Masked Edit Boxes
        lfTbVz = True
        lfLoading = True
        ' Ten entries, indices 0 to 9, so lfloadingMsk must have at least ten elements.
        For liInd = 0 To 9
            lfloadingMsk(liInd) = True
        Next

        'Formata Máscara da MaskEditBox de Lotação do Controle de Rh
        If CR77Lib.oModObj.CR_fGetMascEdicao(9, "global", LotacMask, Lotacformat) > 0 Then
            CR77Lib.oErr.CR_Msg(33, 16, "Crítica")
            Me.cmdOper.Item(0).Enabled = False
            GoTo Fim
        Else
            Me.cmdOper.Item(0).Enabled = True
        End If

        'Carrega vBola se módulo Gestão de Cargos dos Funcionários está habilitado
        If CR77Lib.oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo) Then
        End If
        ' The condition's result above is ignored. In reduced registration sVincMultplGRupoCargo
        ' is forced to "0", which makes the lot import below clear sCodGrupoCad instead of taking
        ' the lot's salary table.
        If S_ZenbeTra.P_colPesFisCadastro = 2 Then
            sVincMultplGRupoCargo = "0"
        End If

        If CR77Lib.oFAD.CR_fGetParametrosSistema(0, "", 0, 4, CR77Lib.I_sArgRet) Then
        End If
        ' An empty return gives 0. Otherwise Val takes the leading number, e.g. "12abc" gives 12.
        If CR77Lib.I_sArgRet <> "" Then
            CRObsoletas.P_tbsParGbl4 = Val(CR77Lib.I_sArgRet)
        Else
            CRObsoletas.P_tbsParGbl4 = 0
        End If

        'Testes de matrículas
        With CRLibMatric.MATRIC
            .Cadastro = 1 'cadFuncTodos
            .Pessoa = 1 'cadFisica
            .Situacao = 0 'ultInativo
            .Candidato = 0
            .PermiteSelecao = True
        End With

        If CRLibMatric.CR_fStartMATRIC(Me.CRMATR1) Then
        End If

        ' Assigning 0 to the Boolean flag sets it to False.
        lfLoading = 0
        S_ZenbeTra.P_colCandidato = 0
        ' Resetting to 1 here means the reduced-layout checks above must stay before this line.
        S_ZenbeTra.P_colPesFisCadastro = 1

        'Select Verifica se existe carga de funcionário para uma Filial
        'Verifica se este funcionário já foi efetivado
        sMontaSql()

        ' Sql is filled by sMontaSql just above. The resulting recordset is kept in PFU_ds and
        ' closed in Form_Unload.
        PFU_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql)

        ' With no row, sMostraTela gets 2. With a row, it gets 0.
        If PFU_ds.EOF Then
            sMostraTela(2)
        Else
            sMostraTela(0)
        End If

        'Se houver carga de dados de funcionários

        'Verifica se determinados campos estão preenchidos

        If Not PFU_ds.EOF AndAlso IsDBNull(PFU_ds.Fields("prcCodLotacao").Value) = False Then
            ' A field counts as empty when there is no row, when it is NULL, or when it is blank
            ' after Trim, e.g. "  " gives lfLotacVz = True.
            If Trim(CStr(PFU_ds.Fields("prcCodLotacao").Value)) <> "" Then
                lfLotacVz = False
            Else
                lfLotacVz = True
            End If
        Else
            lfLotacVz = True
        End If

        If Not PFU_ds.EOF AndAlso IsDBNull(PFU_ds.Fields("prcTipoSalario").Value) = False Then
            If Trim(CStr(PFU_ds.Fields("prcTipoSalario").Value)) <> "" Then
                lfTpSalVz = False
            Else
                lfTpSalVz = True
            End If
        Else
            lfTpSalVz = True
        End If

        If Not PFU_ds.EOF AndAlso IsDBNull(PFU_ds.Fields("prcCodRecebimento").Value) = False Then
            If Trim(CStr(PFU_ds.Fields("prcCodRecebimento").Value)) <> "" Then
                lfCodRecVz = False
            Else
                lfCodRecVz = True
            End If
        Else
            lfCodRecVz = True
        End If

        ' The lot import below runs only when all three fields are empty, so a record where any of
        ' them has already been filled is not overwritten from the lot.
        If lfLotacVz And lfTpSalVz And lfCodRecVz Then
            lfCamposVz = True
        Else
            lfCamposVz = False
        End If
        S_ZenbeTra.sCodLote = ""

        If Not PFU_ds.EOF AndAlso IsDBNull(PFU_ds.Fields("prcCodLote").Value) = False Then
            If Trim(CStr(PFU_ds.Fields("prcCodLote").Value)) <> "" Then
                S_ZenbeTra.sCodLote = PFU_ds.Fields("prcCodLote").Value
            End If
        End If

        'Trata a movimentação
        If lfCamposVz And S_ZenbeTra.sCodLote <> "" Then
            With Me.oLoteInfoAdm
                'CodPreCad
                S_ZenbeTra.P_Incluir = 0
                .CodLote = S_ZenbeTra.sCodLote
                ' MontaSet loads the lot's data into the object's properties, which are then
                ' copied one by one into the form controls.
                .MontaSet()
                txCampo.Item(1).Text = .TipoContrato
                txCampo.Item(2).Text = .MotivoContrato
                txCampo.Item(3).Text = .TipoSalario
                txCampo.Item(4).Text = .CodRecebimento
                txCampo.Item(5).Text = .CodGRPS
                txCampo.Item(6).Text = .CodMaoObra
                txCampo.Item(7).Text = .CodBancoPgto
                txeCampo.Item(0).Text = .DtInicioContrato
                txeCampo.Item(1).Text = .DtTerminoContrato
                txCampo.Item(38).Text = .CategTrab
                txCampo.Item(39).Text = .ClasseContrib
                txCampo.Item(40).Text = .Ocorrencia
                txCampo.Item(0).Text = .CodLotacao
                lsCodLotac = txCampo.Item(0).Text
                txeCampo.Item(3).Text = .DtInicioContrato
                txCampo.Item(10).Text = .CodSindicato
                txCampo.Item(11).Text = .CodHorario
                ' The day type is always set to 1, whatever the lot contains.
                txCampo.Item(9).Text = 1 'tipo de dia
                txCampo.Item(14).Text = .DiasVlTransp
                txCampo.Item(41).Text = .NroPontosBeneficio
                txCampo.Item(16).Text = .CodCargo

                ' Any value other than "1", including "0" forced for reduced registration, clears
                ' the group code before the cargo data is loaded. "1" takes the lot's
                ' CodTabSalarial as the group.
                If Trim(sVincMultplGRupoCargo) <> "1" Then
                    sCodGrupoCad = ""
                    sBuscaDadosCargo(txCampo.Item(16).Text, sCodGrupoCad)
                Else
                    sCodGrupoCad = .CodTabSalarial
                    sBuscaDadosCargo(txCampo.Item(16).Text, sCodGrupoCad)
                End If

                iNroNivel = .NivelSalarial
                txCampo.Item(21).Text = .ValorSalario
                txCampo.Item(22).Text = .MotivoHistSalario
                'Participa da RAIS
                If .RAISPartcipa = 1 Then
                    chkOpc.Item(3).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                End If
                'Comissionado da RAIS
                If .RAISComissao = 1 Then
                    opOpc.Item(2).Value = True
                End If
                If .RAISComissao = 2 Then
                    opOpc.Item(3).Value = True
                End If
                If .RAISComissao = 3 Then
                    opOpc.Item(4).Value = True
                End If
                'Tipo de admissão na RAIS
                txCampo.Item(26).Text = .RAISTpAdmissao
                'Tipo de Salário da RAIS
                txCampo.Item(27).Text = .RAISTpSalario
                'Tipo de Vínculo da RAIS
                txCampo.Item(28).Text = .RAISTpVinculo
                'SAS12929-8674-23/03/2016
                txCampo.Item(43).Text = .RacaCor
                'FGTS
                txeCampo.Item(5).Text = .DtInicioContrato
                txCampo.Item(29).Text = .FGTSTpAdmissao
                txCampo.Item(30).Text = .FGTSCodBanco
                'CAGEDTpAdmissão
                txCampo.Item(31).Text = .CAGEDTpAdmissao
                'Define o código da pessoa superveisora da matrícula
                lCodPessoaSup = .CodPessoaSuperv


                ' The main record is saved through the same handler as the save button, before the
                ' exam, benefit, user-field and gratification records below are written under
                ' P_CodPreCad.
                cmdOper_Click(1) 'Chama o salvar para salvar o questionário inicial
            End With


            'EXAME MÉDICO

            With Me.oExMedAdm
                .CodPreCad = S_ZenbeTra.P_CodPreCad
                .DataExame = Me.oLoteInfoAdm.DtInicioContrato
                .CodExameMedico = "001" 'Admissional
                .Parecer = 1 'Apto
                .Observacao = " "
                .BuscaChave()
                ' Saves first with mode 1. Only when Retorno comes back as 15 is the save repeated
                ' with mode 0.
                .Salva(1)    'exame médico admissional (sempre inclusão)
                If .Retorno = 15 Then
                    .Salva(0)
                End If
            End With

            'BENEFÍCIOS OP COM FILHOS
            With Me.oBnfOpAdm
                ' Starts by reading the lot's rows (CodPreCad 0, keyed by CodLote). Each row with
                ' TipoBeneficiario "1" is re-keyed to this employee with lot 0, then saved with
                ' mode 1 before moving on with LeProximo.
                .CodPreCad = 0
                .NroDependente = 0
                .CodLote = Me.oLoteInfoAdm.CodLote
                .TotalSet = True
                .MontaSet()

                Do While .Retorno = 0
                    If "1" = .TipoBeneficiario Then
                        .CodPreCad = S_ZenbeTra.P_CodPreCad
                        .NroDependente = 0
                        .CodLote = 0
                        .BuscaChave()
                        .Salva(1)
                    End If
                    .LeProximo()
                Loop
            End With

            'LOOP CAMPOS DO USUÁRIO

            With Me.oCmpUsuAdm
                .CodPreCad = 0
                .CodLote = S_ZenbeTra.sCodLote
                .MontaSetCmpUsuAdm()

                ' The user fields stored for the lot are copied to this employee one at a time.
                ' Decimals are taken from the field structure only when UsuTipoCampo is 2 and are
                ' 0 for any other type.
                Do While .RetornoVcu = 0
                    S_ZenbeTra.P_colNroSeql = .UsuNroSeql
                    Me.oCmpUsuAdm.BuscaEstrut((S_ZenbeTra.P_colNroSeql))
                    S_ZenbeTra.P_colTipoCampo = Me.oCmpUsuAdm.UsuTipoCampo
                    S_ZenbeTra.P_colTamCampo = Me.oCmpUsuAdm.UsuTamanhoCampo
                    If Me.oCmpUsuAdm.UsuTipoCampo = 2 Then
                        S_ZenbeTra.P_colDecimais = Me.oCmpUsuAdm.UsuDecimais
                    Else
                        S_ZenbeTra.P_colDecimais = 0
                    End If
                    .UsuDecimais = S_ZenbeTra.P_colDecimais
                    .UsuTipoCampo = S_ZenbeTra.P_colTipoCampo

                    .VcuString = .VcuString
                    .VcuData = .VcuData
                    .VcuValorInt = .VcuValorInt
                    .VcuValorDbl = .VcuValorDbl
                    .SalvaValorCmpUsr(S_ZenbeTra.P_CodPreCad, S_ZenbeTra.P_colNroSeql, 0)
                    .LeProxCmpUsuAdm()
                Loop
            End With

            'GRATIFICAÇÃO DE PESSOA
            With Me.oGratPess
                .CodPreCad = 0
                .CodLote = S_ZenbeTra.sCodLote
                .CodEmpresa = CR77Lib.P_EmpTabSalar
                .MontaSet()
                ' Runs only when the lot has at least one gratification. Existing rows for this
                ' employee are first removed with Exclui(0). Then each lot row is re-keyed to the
                ' employee: BuscaChave returning False saves it with mode 1, a match saves it with
                ' mode 2.
                If .Retorno = 0 Then
                    .CodPreCad = S_ZenbeTra.P_CodPreCad
                    .CodLote = 0
                    .Exclui(0)
                    Do While .Retorno = 0
                        .CodPreCad = S_ZenbeTra.P_CodPreCad
                        .CodLote = 0
                        If .BuscaChave() = False Then  'Inclui
                            .Salva(1)
                        Else 'Altera
                            .Salva(2)
                        End If
                        .LeProximo()
                    Loop
                End If
            End With
        End If

        ' Sets the child-form entry at index 1 to mode 1. Form_Unload sets it back to 0.
        S_ZenbeTra.S_Filhacad(1).Status = False
        S_ZenbeTra.S_Filhacad(1).Modo = 1
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        With oGratPess
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'GRID: .GRATIFICAÇÃO DE PESSOA

        grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        grCot.FixedCols = 0
        grCot.Cols = 5
        ' The row count follows the control height, e.g. a height of 2850 gives 10 rows. CInt
        ' rounds, so 2992 / 285 = 10.5 also gives 10.
        grCot.Rows = CInt(grCot.Height / 285)

        grCot.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)

        grCot.set_ColWidth(0, 960)
        grCot.set_ColWidth(1, 1500)
        grCot.set_ColWidth(2, 960)
        grCot.set_ColWidth(3, 1215)

        grCot.set_ColWidth(4, 600)

        ' Row 0 holds the headers. Columns 0 to 3 are read back by grCot_Click in this order:
        ' code, value, table, competence date.
        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Gratif."
        grCot.Col = 1
        grCot.Text = "Valor"
        grCot.Col = 2
        grCot.Text = "Tabela"
        grCot.Col = 3
        grCot.Text = "Vigencia"
        grCot.Col = 4
        grCot.Text = "Rubr."
        ' sMontaGrid fills the data rows below the header row.
        Call sMontaGrid()


        'GRID: CAMPOS DO USUÁRIO
        'SAS55-18659-12/09/2018
        With Me.oCmpUsuAdm
            CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
        End With

        'SAS55-18659-12/09/2018
        lsUsrPrivInd = S_ZenbeTra.P_colUsrPrivInd

        grCua.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        grCua.FixedCols = 0
        grCua.Cols = 3
        ' This grid uses 230 per row, e.g. a height of 2300 gives 10 rows.
        grCua.Rows = CInt(grCua.Height / 230)

        grCua.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCua.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCua.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)

        grCua.set_ColWidth(0, 750)
        grCua.set_ColWidth(1, 2500)
        grCua.set_ColWidth(2, 3750)
        grCua.Row = 0

        grCua.Col = 0
        grCua.Text = "#"
        grCua.Col = 1
        grCua.Text = "Nome do Campo"
        grCua.Col = 2
        grCua.Text = "Conteúdo"
        Call sMostraGrid()

        'GRID: BENEFÍCIOS OP

        With grDepend
            ' FixedRows = 1 keeps row 0 as the header row that the loop of assignments below
            ' fills. sMostraGrDep then fills the data rows.
            .Rows = CInt(.Height / 230)
            .Cols = 5
            .FixedRows = 1
            .FixedCols = 0

            .Row = 0
            .Col = 0
            .set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(0, 450)
            .Text = "#"

            .Col = 1
            .set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(1, 3200)
            .Text = "Nome do Beneficiário"

            .Col = 2
            .set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(2, 450)
            .Text = "Cód."

            .Col = 3
            .set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(3, 1865)
            .Text = "Tipo Beneficiário"

            .Col = 4
            .set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(4, 1865)
            .Text = "Relação"

            Call sMostraGrDep()

        End With
        Exit Sub

' Error exit for Form_Load: the error is reported under "Busca", the pointer is restored and the
' form stays loaded.
L0:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub
        Resume
' Reached only from the mask check above: the pointer is restored and the form is unloaded.
Fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault 'Normal
        VBLibrary.VB6Methods.Unload6(Me)

    End Sub
    ''' <summary>
    ''' When the save button is enabled, the user is asked through message 1. On vbYes, closing is
    ''' cancelled (Cancel = -1), sPessAcesso is minimized and the save handler runs. Any other
    ''' answer lets the form close.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
        On Error Resume Next
        If Me.cmdOper.Item(1).Enabled Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
            If CR77Lib.oErr.CR_Msg(1, 36, "Saída") = vbYes Then
                sPessAcesso.WindowState = System.Windows.Forms.FormWindowState.Minimized
                Cancel = -1
                cmdOper_Click(1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Errors are ignored throughout, so each cleanup step runs even if an earlier one fails.
    ''' Err.Number is cleared at the end so nothing is left for the caller.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        If Not PFU_ds Is Nothing Then
            PFU_ds.Close()
        End If
        PFU_ds = Nothing

        If Not PFF_ds Is Nothing Then
            PFF_ds.Close()
        End If
        PFF_ds = Nothing

        Sql = ""

        ' Undoes the mode 1 set on the same child-form entry in Form_Load.
        S_ZenbeTra.S_Filhacad(1).Modo = 0

        ' sPessAcesso is restored to normal only when P_colOperacao is 0.
        If S_ZenbeTra.P_colOperacao = 0 Then
            sPessAcesso.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Err.Number = 0

    End Sub

    ''' <summary>
    ''' An empty code in column 0 means an empty row was clicked. That runs the cancel handler and
    ''' stores nothing.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click

        grCot.Col = 0
        If grCot.Text = "" Then
            cmdCancel_Click()
            Exit Sub
        Else
            S_ZenbeTra.P_gpsCodGratif = grCot.Text
        End If
        ' Column 1 is converted with CDbl. Columns 2 and 3 are stored as they appear.
        grCot.Col = 1
        S_ZenbeTra.P_gpsValor = CDbl(grCot.Text)
        grCot.Col = 2
        S_ZenbeTra.P_gpsCodTabGtf = grCot.Text
        grCot.Col = 3
        S_ZenbeTra.P_gpsDtCompetencia = grCot.Text
        'Botões compatíveis com o MSFlexGrid
        cmdExclui.Enabled = True
        cmdCancel.Enabled = True
        cmdInclui.Enabled = False
    End Sub

End Class
