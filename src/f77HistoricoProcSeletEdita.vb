''' <summary>
''' Form that shows and edits one person's record in a selection process. The caller sets the
''' write-only CR_ properties before the form loads. Form_Load then connects the two data objects,
''' fills the status combo and calls sMostraTela. sMostraTela either clears the fields for a new
''' entry (P_ModoOperacao = 1) or reads the record keyed by person, process code and recruitment
''' date. The shared lfLoading flag stops the change handlers from updating the toolbar while code
''' fills the fields. Lookup buttons set up the PL1 picklist by index, and PL1_Change writes the
''' chosen code and description back into the matching text box and label.
''' </summary>
Friend Class f77HistoricoProcSeletEdita
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Holds the history record. sMostraTela sets its key fields and then calls MontaSet, and the
    ''' form reads the fields only when Retorno comes back 0.
    ''' </summary>
    Private oHstPSel As New o77PesCandHstSel
    ''' <summary>
    ''' Used only to look up the selection process's Denominacao for lblProcesso after the history
    ''' record is found.
    ''' </summary>
    Private oProcSel As New o76ProcSeletivosNew

    Private lfModoEdicao As Short
    ''' <summary>
    ''' True while code, not the user, is filling controls. Every Change/Click handler checks it
    ''' before calling CR_SetBarra, so loading a record does not look like an edit.
    ''' </summary>
    Private lfLoading As Boolean
    ''' <summary>
    ''' Declared as Object and passed unchanged both to oHstPSel.DataRecrutamento and to the date
    ''' text box.
    ''' </summary>
    Private mDataRecrutamento As Object
    Private mProcSeletivo As String = ""
    Private mCodPessoa As Integer
    Private mMatricula As Integer
    Private mNomePessoa As String = ""
    Private lsUsrPrivInd As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
        AddHandler CRTBAR1.Clicado, AddressOf CRTBAR1_Clicado
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_006, cmdPlist_005, cmdPlist_004, cmdPlist_003, cmdPlist_007})
        CRDater1 = New VBLibrary.VB6ControlArray(Of CRDater80.CRDater)(New CRDater80.CRDater() {CRDater1_001})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Write-only inputs that must be set before the form loads. Form_Load puts mMatricula and
    ''' mNomePessoa in the status bar, and sMostraTela uses mCodPessoa, mProcSeletivo and
    ''' mDataRecrutamento as the record key.
    ''' </summary>
    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal value As Integer)
            mCodPessoa = value
        End Set
    End Property

    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal value As Integer)
            mMatricula = value
        End Set
    End Property

    Public WriteOnly Property CR_NomePessoa() As String
        Set(ByVal value As String)
            mNomePessoa = value
        End Set
    End Property

    Public WriteOnly Property CR_ProcSeletivo() As String
        Set(ByVal value As String)
            mProcSeletivo = value
        End Set
    End Property

    Public WriteOnly Property CR_DataRecrutamento() As Object
        Set(ByVal value As Object)
            mDataRecrutamento = value
        End Set
    End Property

    ''' <summary>
    ''' Any pOper of 1 clears every field for a new entry; any other value loads the existing
    ''' record. Errors jump to L1, which reports and resumes at L0, so the hourglass cursor is reset
    ''' on every path.
    ''' </summary>
    Private Sub sMostraTela(ByVal pOper As Short)
        On Error GoTo L1

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Select Case pOper
            Case 1
                lfModoEdicao = 1
                lfLoading = True
                txCdProcesso.Text = ""
                lblProcesso.Caption = ""
                txTipoSalario.Text = ""
                lblTipoSalario.Caption = ""
                txCodHorario.Text = ""
                lblNomeHorario.Caption = ""
                txSalario.Text = ""
                txeDataRecrutamento.Text = ""
                chkDireitoBaixada.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                chkRequisVaga.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                chkAlojar.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                txTipoAlojamento.Text = ""
                lblNomeTipoAlojamento.Caption = ""
                txCodAlojamento.Text = ""
                lblNomeAlojamento.Caption = ""
                ' Selects the first status item, which depends on Form_Load having already added
                ' the combo items before this call.
                cbSituacao.ListIndex = 0
                txObservacaoVaga.Text = ""

                ' The key fields (process and date) stay editable only for a new entry; the load
                ' path disables them at the end so an existing record's key cannot change.
                txCdProcesso.Enabled = True
                txeDataRecrutamento.Enabled = True

                ' Index 3 is the selection-process lookup button, the first thing to fill in for a
                ' new entry.
                cmdPlist(3).SetFocus()
                ' Leaves lfLoading True here; Form_Load sets it back to False after sMostraTela
                ' returns.
                GoTo L0

            Case Else
                ' lfLoading goes back to False inside this branch only when the record is found
                ' (Retorno = 0); otherwise Form_Load clears it afterwards.
                lfLoading = True
                With oHstPSel
                    .CodPessoa = mCodPessoa
                    .CodProcSeletivo = mProcSeletivo
                    .DataRecrutamento = mDataRecrutamento
                    .TotalSet = False
                    .MontaSet()

                    If .Retorno = 0 Then
                        txCdProcesso.Text = .CodProcSeletivo
                        txeDataRecrutamento.Text = mDataRecrutamento

                        ' The second query is scoped by company and the process code just read,
                        ' and a failed lookup leaves lblProcesso blank from Form_Load.
                        With oProcSel
                            .CodEmpresa = HSIS.CodEmpresa
                            .CodProcSeletivo = oHstPSel.CodProcSeletivo
                            .TotalSet = False
                            .MontaSet()

                            If .Retorno = 0 Then
                                lblProcesso.Caption = .Denominacao
                            End If
                        End With

                        ' The weekday label is computed from the masked box's FormattedText, so it
                        ' uses the date as displayed, not the raw Object value.
                        lblDataRecrutamento.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataRecrutamento.FormattedText, 0)

                        txTipoSalario.Text = .TipoSalario
                        ' The "TIPOSAL" code table is the same one cmdPList_Click index 4 uses, so
                        ' descriptions match the picklist.
                        lblTipoSalario.Caption = oModObj.CR_fGetDescrCarac("TIPOSAL", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.TipoSalario))
                        ' Two decimals with thousands grouping, e.g. 1234.5 shows as 1,234.50
                        ' (separators follow the current culture).
                        txSalario.Text = VBLibrary.VB6Methods.Format6(.Salario, "#,##0.00", 0, 0)
                        txCodHorario.Text = .CodHorario
                        lblNomeHorario.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar, txCodHorario.Text)
                        chkDireitoBaixada.Value = .DireitoBaixada
                        chkRequisVaga.Value = .RequisVaga
                        chkAlojar.Value = .Alojar
                        txTipoAlojamento.Text = .TipoAlojamento
                        lblNomeTipoAlojamento.Caption = oModObj.CR_fGetDescrCarac("TIPOALOJ", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.TipoAlojamento))
                        txCodAlojamento.Text = .CodAlojamento
                        lblNomeAlojamento.Caption = oModObj.CR_f77GetNomeAlojamento(CR77LibLogin.HSIS.CodEmpresa, .CodAlojamento)
                        ' The stored Situacao is used directly as the combo index, so values 0 to
                        ' 8 map to the items in Form_Load order, e.g. 4 shows "Homologado".
                        cbSituacao.ListIndex = .Situacao

                        ' The observation is stored in ten fields joined in order 1 to 10 into one
                        ' text box, with no separator between parts.
                        txObservacaoVaga.Text = .ObservacaoVaga1 & .ObservacaoVaga2 & .ObservacaoVaga3 & .ObservacaoVaga4 & .ObservacaoVaga5
                        txObservacaoVaga.AppendText(.ObservacaoVaga6 & .ObservacaoVaga7 & .ObservacaoVaga8 & .ObservacaoVaga9)
                        txObservacaoVaga.AppendText(.ObservacaoVaga10)

                        txCdProcesso.Enabled = False
                        txeDataRecrutamento.Enabled = False

                        lfLoading = False
                    End If
                End With
        End Select

L0:     MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:     oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição da Tela", 0)
        Resume L0

    End Sub

    ''' <summary>
    ''' This and the other Change/Click handlers below set the same toolbar pattern on any user
    ''' edit, which differs from the "00022" set at load.
    ''' </summary>
    Private Sub cbSituacao_Change() Handles cbSituacao.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    ''' <summary>
    ''' Index chooses which lookup PL1 shows and is stored in PL1.Indice, so PL1_Change can tell
    ''' which field pair to fill. The cases 3 to 7 must match those in PL1_Change.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim stSql As String = ""

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
            .Indice = Index

            Select Case Index
                Case 3
                    .Tipo = CRPLst80.crEnumTipoPickList.crPlistTabela
                    .Titulo = "Processos Seletivos"
                    .Campo1 = "pslCodProcSeletivo"
                    .Campo2 = "pslDenominacao"
                    .Campo3 = "pslDataInicio"
                    .Campo4 = "pslCodEmpresa"
                    .TituloCol3 = "Data Início"
                    .TituloCol4 = "Empresa"

                    ' Every process is listed unless the custom ID is "CST0049" and the user level
                    ' is nonzero. In that case the list is joined to the profile/branch table and
                    ' limited to branches of the current user's profiles, using the upper-cased
                    ' user name with quotes doubled.
                    If (HSIS.CustomID <> "CST0049") Or (HSIS.UsrNivel = 0) Then
                        .Sql = "RES_PROC_SELETIVO"
                    Else
                        stSql = "RES_PROC_SELETIVO, CST_SIS_PERFIL_FILIAL "
                        stSql = stSql & " WHERE pslCodEmpresa = CodEmpresa"
                        stSql = stSql & " AND pslNroFilial = NroFilial"
                        stSql = stSql & " AND CodPerfil IN"
                        stSql = stSql & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"
                        stSql = stSql & " WHERE CodUsuario = '" & Replace(UCase(HSIS.UsrNome), "'", "''") & "')"
                        .Sql = stSql
                    End If

                    .SqlOrdCod = "ORDER BY pslCodProcSeletivo ASC"
                    .SqlOrdAlfa = "ORDER BY pslDenominacao ASC"

                Case 4
                    ' Code-table picklist: Sql names the table key rather than a SQL table.
                    .Tipo = CRPLst80.crEnumTipoPickList.crPlistTabCodigo
                    .Sql = "TIPOSAL"
                    .Titulo = "Tipos de Salário"

                Case 5
                    .Tipo = CRPLst80.crEnumTipoPickList.crPlistTabela
                    .Titulo = "Horários"
                    .Campo1 = "CodHorario"
                    .Campo2 = "Descricao"

                    ' Only schedules for company P_EmpHorar whose Habilitado is 0 or null are
                    ' offered.
                    .Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(P_EmpHorar, "'", "''") & "' AND (Habilitado = 0 OR Habilitado Is Null)"
                    ' When schedule codes are numeric, code order casts the text to a number in
                    ' each database class's dialect: 0 uses Val, 1 and any unlisted class use
                    ' TO_NUMBER, and 2 to 4 use Cast. Otherwise the sort is textual, where "10"
                    ' comes before "9".
                    Select Case oModObj.CR_f76CodHorarioNumerico()
                        Case True
                            If HSIS.BDClasse = 0 Then
                                .SqlOrdCod = "ORDER BY Val(CodHorario) ASC"
                            ElseIf HSIS.BDClasse = 1 Then
                                .SqlOrdCod = "ORDER BY TO_NUMBER(CodHorario) ASC"
                            ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then
                                .SqlOrdCod = "ORDER BY Cast(CodHorario as int) ASC"
                            Else
                                .SqlOrdCod = "ORDER BY TO_NUMBER(CodHorario) ASC"
                            End If
                        Case Else
                            .SqlOrdCod = "ORDER BY CodHorario ASC"
                    End Select
                    .SqlOrdAlfa = "ORDER BY Descricao ASC"

                Case 6
                    .Tipo = CRPLst80.crEnumTipoPickList.crPlistTabCodigo
                    .Sql = "TIPOALOJ"
                    .Titulo = "Tipos de Alojamento"

                Case 7
                    .Tipo = CRPLst80.crEnumTipoPickList.crPlistTabela
                    .Titulo = "Alojamentos"
                    .Campo1 = "alcCodAlojamento"
                    .Campo2 = "alcRazaoSocial"
                    .Sql = "ALJ_CAD_ALOJAMENTO WHERE alcCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
                    .SqlOrdCod = "ORDER BY alcCodAlojamento ASC"
                    .SqlOrdAlfa = "ORDER BY alcRazaoSocial ASC"

            End Select

            ' Shows the picklist; the selection or cancellation comes back through PL1_Change,
            ' which also restores the cursor set to hourglass above.
            .Ativa()

        End With

    End Sub

    Private Sub chkAlojar_Click() Handles chkAlojar.Click
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub chkDireitoBaixada_Click() Handles chkDireitoBaixada.Click
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub chkRequisVaga_Click() Handles chkRequisVaga.Click
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    ''' <summary>
    ''' Only date picker index 1 is handled; its date goes into the recruitment date box, and the
    ''' weekday label updates only when the text parses as a date.
    ''' </summary>
    Private Sub CRDater1_Click(ByRef Index As Short)
        Dim stData As String

        stData = CRDater1(Index).Data

        Select Case Index
            Case 1
                txeDataRecrutamento.Text = stData
                If VBLibrary.VB6Methods.IsDate6(txeDataRecrutamento.FormattedText) Then
                    lblDataRecrutamento.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataRecrutamento.FormattedText, 0)
                End If
            Case Else 'nada
        End Select
    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        ' Runs before the error handler is installed, so a failure here is not routed to L0.
        setaHelpContextID(Me)

        On Error GoTo L0

        lsUsrPrivInd = I_PrivCad
        Icon = FMDI.Icon

        CR_s76CenterForm(Me)

        stBar.Panels(1).Text = "Matrícula: " & mMatricula
        stBar.Panels(2).Text = mNomePessoa

        ' The toolbar pattern for a freshly opened form, before any edit.
        CRTBAR1.CR_SetBarra("00022")

        ' Both data objects get their connection and database class here, before sMostraTela calls
        ' MontaSet on them.
        With oHstPSel
            SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        With oProcSel
            SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        lblProcesso.Caption = ""
        lblTipoSalario.Caption = ""
        lblNomeHorario.Caption = ""
        lblNomeTipoAlojamento.Caption = ""
        lblNomeAlojamento.Caption = ""

        ' Set while the combo is filled so cbSituacao_Change ignores the items added and the
        ' ListIndex set.
        lfLoading = True
        ' The order of these items defines the numeric Situacao values 0 to 8 read and shown by
        ' sMostraTela.
        Call cbSituacao.AddItem("Em Seleção", -1)
        Call cbSituacao.AddItem("Selecionado", -1)
        Call cbSituacao.AddItem("Dispensado", -1)
        Call cbSituacao.AddItem("Ausente", -1)
        Call cbSituacao.AddItem("Homologado", -1)
        Call cbSituacao.AddItem("Não Homologado", -1)
        Call cbSituacao.AddItem("Homolog. Não Realizada", -1)
        Call cbSituacao.AddItem("Desistente", -1)
        Call cbSituacao.AddItem("Stand By", -1)
        cbSituacao.ListIndex = 0

        ' Mode 1 opens a blank new entry; any other mode loads the record given by the CR_
        ' properties.
        If P_ModoOperacao = 1 Then
            Call sMostraTela(1)
        Else
            Call sMostraTela(0)
        End If

        lfLoading = False

        Exit Sub

' Any load error is reported and the form is closed instead of being shown half-filled.
L0:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Abertura", 0)
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    ''' <summary>
    ''' An active Undo button means there are unsaved edits. If the user answers Yes, Cancel = -1
    ''' keeps the form open and Undo is clicked through the toolbar; any other answer lets the form
    ''' close.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBDesfazer) Then
            If oErr.CR_ExibeErros(1, "", vbQuestion + vbYesNo, "Confirmação", 1) = MsgBoxResult.Yes Then
                Cancel = -1
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBDesfazer)
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Status False means nothing was chosen, so the code and description for that Indice are both
    ''' cleared. Otherwise Retorno1 (code) and Retorno2 (description) fill them. The text changes
    ''' fire the Change handlers, which mark the form as edited.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            Select Case Indice
                Case 3
                    txCdProcesso.Text = ""
                    lblProcesso.Caption = ""
                Case 4
                    txTipoSalario.Text = ""
                    lblTipoSalario.Caption = ""
                Case 5
                    txCodHorario.Text = ""
                    lblNomeHorario.Caption = ""
                Case 6
                    txTipoAlojamento.Text = ""
                    lblNomeTipoAlojamento.Caption = ""
                Case 7
                    txCodAlojamento.Text = ""
                    lblNomeAlojamento.Caption = ""
            End Select

            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 3
                txCdProcesso.Text = PL1.Retorno1
                lblProcesso.Caption = PL1.Retorno2
            Case 4
                txTipoSalario.Text = PL1.Retorno1
                lblTipoSalario.Caption = PL1.Retorno2
            Case 5
                txCodHorario.Text = PL1.Retorno1
                lblNomeHorario.Caption = PL1.Retorno2
            Case 6
                txTipoAlojamento.Text = PL1.Retorno1
                lblNomeTipoAlojamento.Caption = PL1.Retorno2
            Case 7
                txCodAlojamento.Text = PL1.Retorno1
                lblNomeAlojamento.Caption = PL1.Retorno2
        End Select

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Picklist errors go through the shared error handler with a "Picklist" title.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
    End Sub

    Private Sub txCdProcesso_Change() Handles txCdProcesso.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub txCodAlojamento_Change() Handles txCodAlojamento.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub txCodHorario_Change() Handles txCodHorario.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    ''' <summary>
    ''' When the date box is emptied the weekday label is cleared too, so it never shows a day for a
    ''' blank date.
    ''' </summary>
    Private Sub txeDataRecrutamento_Change() Handles txeDataRecrutamento.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
            If oModObj.GetTextBoxValue(txeDataRecrutamento) = "" Then
                lblDataRecrutamento.Caption = ""
            End If
        End If
    End Sub

    Private Sub txeDataRecrutamento_KeyPress(ByRef KeyAscii As Short) Handles txeDataRecrutamento.KeyPress
        ' Enter (13) recomputes the weekday label, but only for text that parses as a date.
        If KeyAscii = 13 Then
            If VBLibrary.VB6Methods.IsDate6(txeDataRecrutamento.FormattedText) Then
                lblDataRecrutamento.Caption = oModObj.CR_f76GetDiaSemana(P_EmpHorar, txeDataRecrutamento.FormattedText, 0)
            End If
        End If
    End Sub

    Private Sub txObservacaoVaga_Change() Handles txObservacaoVaga.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub txSalario_Change() Handles txSalario.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub txTipoAlojamento_Change() Handles txTipoAlojamento.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

    Private Sub txTipoSalario_Change() Handles txTipoSalario.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBarra("00011")
        End If
    End Sub

End Class
