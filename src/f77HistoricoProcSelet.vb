''' <summary>
''' Shows one person's selection-process history in the grid grCot and lets the user add, edit or
''' delete entries from the toolbar. The caller sets the person's code, registration number and name
''' through the write-only properties before the form loads. Form_Load prepares the two data
''' objects, the situation list and the grid, then calls sMostraGrid. sMostraGrid reads every
''' history record for the person and looks up that record's process details for the grid. Clicking
''' a row stores its process code and recruitment date in fields that the toolbar's EDITA and EXCLUI
''' cases pass to the edit form or the delete call.
''' </summary>
Friend Class f77HistoricoProcSelet
  Inherits VBLibrary.VB6Form

  'objetos do Form
  Private oHstPSel As New o77PesCandHstSel
  ''' <summary>
  ''' Looked up once for each history row in sMostraGrid to fill the process columns, so its filter
  ''' properties change on every pass.
  ''' </summary>
  Private oProcSel As New o76ProcSeletivosNew

  ''' <summary>
  ''' Nonzero while sMostraGrid is filling the grid. It blocks a second fill from starting, and
  ''' Form_Unload resets it to zero so a fill in progress stops at its next DoEvents check.
  ''' </summary>
  Private lfLoading As Short

  'variáveis de Privilégio de Uso do Programa
  Private lsUsrPrivInd As String = ""

  'variáveis de parâmetros externos
  Private mNomePessoa As String = ""
  Private mCodPessoa As Integer
  Private mMatricula As Integer

  'variáveis internas do programa
  Private sCodProcSeletivo As String = ""
  ''' <summary>
  ''' Holds the text of grid column 2 for the selected row, a dd/mm/yyyy string built by
  ''' sMostraGrid, and hands it unchanged to the edit form.
  ''' </summary>
  Private dDataRecr As Object          'variável data para gravar em registro do tipo DATE no Access

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub InitializeComponents()
    MyBase.ObjectIsInitializing = True
    InitializeComponent()
    MyBase.ObjectIsInitializing = False
  End Sub

  ''' <summary>
  ''' Must be set before the form loads, because Form_Load writes it to the status bar and
  ''' sMostraGrid filters on the person code set alongside it.
  ''' </summary>
  Public WriteOnly Property CR_Matricula() As Integer
    Set(ByVal Value As Integer)
      mMatricula = Value
    End Set
  End Property

  Public WriteOnly Property CR_CodPessoa() As Integer
    Set(ByVal Value As Integer)
      mCodPessoa = Value
    End Set
  End Property

  Public WriteOnly Property CR_NomePessoa() As String
    Set(ByVal Value As String)
      mNomePessoa = Value
    End Set
  End Property

  ''' <summary>
  ''' Form_Load overwrites this field with CR77Lib.I_PrivCad, so a value assigned before loading is
  ''' replaced.
  ''' </summary>
  Public WriteOnly Property Privilegios() As String
    Set(ByVal Value As String)
      lsUsrPrivInd = Value
    End Set
  End Property

  ''' <summary>
  ''' Dispatches on the button key. Each case that changes data first checks the user's privilege
  ''' and leaves silently if the check fails. Errors are shown and then resumed at OK so the mouse
  ''' pointer is always restored.
  ''' </summary>
  Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
    On Error GoTo trata_erro

    Select Case Button.Key
      Case "SAI"
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub

      ' Adding needs the alter privilege, not a separate insert privilege.
      Case "INCLUI"  'Inclusão de um processo seletivo p/colab.

        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then Exit Sub

        ' Mode 1 tells the edit form to create a new record, and mode 0 in EDITA tells it to open
        ' an existing one. The form is shown modal, so the code below runs only after it closes.
        S_ZenbeTra.P_ModoOperacao = 1
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        f77HistoricoProcSeletEdita.CR_CodPessoa = mCodPessoa
        f77HistoricoProcSeletEdita.CR_Matricula = mMatricula
        f77HistoricoProcSeletEdita.CR_NomePessoa = mNomePessoa
        f77HistoricoProcSeletEdita.Show(1, Nothing)

        ' A nonzero return code from the edit form means data may have changed, so the Undo button
        ' is pressed programmatically to reset the screen.
        If S_ZenbeTra.P_CodRetorno <> 0 Then
          CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBUndo)
        End If

      Case "EDITA"
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then Exit Sub

        ' Uses the process code and date captured by the last row click or double-click. If no row
        ' was chosen yet, these still hold their initial or earlier values.
        S_ZenbeTra.P_ModoOperacao = 0
        f77HistoricoProcSeletEdita.CR_CodPessoa = mCodPessoa
        f77HistoricoProcSeletEdita.CR_Matricula = mMatricula
        f77HistoricoProcSeletEdita.CR_NomePessoa = mNomePessoa
        f77HistoricoProcSeletEdita.CR_DataRecrutamento = dDataRecr
        f77HistoricoProcSeletEdita.CR_ProcSeletivo = sCodProcSeletivo
        f77HistoricoProcSeletEdita.Show(1, Nothing)

        If S_ZenbeTra.P_CodRetorno <> 0 Then
          CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBUndo)
        End If

      Case "EXCLUI"
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExcl, 0) Then Exit Sub

        ' Any answer other than Yes skips the delete and only restores the pointer.
        If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") <> MsgBoxResult.Yes Then
          GoTo OK
        End If
        ' A record is identified by person code plus process code, so both are set before Exclui.
        ' The audit entry is written only when Retorno is zero.
        With oHstPSel
          .CodPessoa = mCodPessoa
          .CodProcSeletivo = sCodProcSeletivo
          .Exclui()
          If .Retorno = 0 Then
            CR77Lib.oAudit.CR_Registra("Hist. Proc.Seletivos/Exclui/Matr.: " & mMatricula & "/" & sCodProcSeletivo)
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBUndo)
          End If
        End With

      ' Rebuilds the grid from the database. sMostraGrid also resets the toolbar and clears the
      ' observation box.
      Case "CANCELA"
        sMostraGrid()
    End Select

OK:
    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    Exit Sub

' Shows the error with the caption "Operação" and resumes at OK, so a failed modal call still
' resets the pointer.
trata_erro:
    CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    Resume OK
  End Sub

  Private Sub Form_Load() Handles MyBase.Load
    CR77Lib.setaHelpContextID(Me)
    ' Privileges come from the shared library here, whatever the Privilegios property received
    ' earlier.
    lsUsrPrivInd = CR77Lib.I_PrivCad
    Me.Icon = CR77LibView.FMDI.Icon
    CR77LibView.CR_s76CenterForm(Me)
    CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
    CRTBAR1.CR_SetBarra("1220200")

    '=== joga título do programa e módulo
    stBar.Panels(1).Text = "Matrícula: " & mMatricula
    stBar.Panels(2).Text = mNomePessoa

    ' Both data objects get their connection and database class before any query. sMostraGrid
    ' relies on this order.
    With oHstPSel
      CR77LibLogin.SetaConexao(.BDConexao)
      .BDClasse = CR77LibLogin.HSIS.BDClasse
    End With

    With oProcSel
      CR77LibLogin.SetaConexao(.BDConexao)
      .BDClasse = CR77LibLogin.HSIS.BDClasse
    End With

    ' The order of these items matters: sMostraGrid uses each record's Situacao as a zero-based
    ' index into this list, so Situacao 1 shows "Selecionado" and 8 shows "Stand By".
    cbSituacao.AddItem("Em Seleção", -1)
    cbSituacao.AddItem("Selecionado", -1)
    cbSituacao.AddItem("Dispensado", -1)
    cbSituacao.AddItem("Ausente", -1)
    cbSituacao.AddItem("Homologado", -1)
    cbSituacao.AddItem("Não Homologado", -1)
    cbSituacao.AddItem("Homolog. Não Realizada", -1)
    cbSituacao.AddItem("Desistente", -1)
    cbSituacao.AddItem("Stand By", -1)
    cbSituacao.ListIndex = 0 'Default

    With grCot
      .Cols = 18
      ' Sizes the row count to the visible height at 230 twips per row. For example, a height of
      ' 2300 gives 10 rows: the header plus 9 empty lines.
      .Rows = grCot.Height / 230

      .set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(9, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(10, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(11, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(12, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(13, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(14, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(15, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(16, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
      .set_FixedAlignment(17, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)

      .set_ColWidth(0, 1000)
      .set_ColWidth(1, 2500)
      .set_ColWidth(2, 1200)
      .set_ColWidth(3, 1500)
      .set_ColWidth(4, 2000)
      .set_ColWidth(5, 600)
      .set_ColWidth(6, 2000)
      .set_ColWidth(7, 2500)
      .set_ColWidth(8, 1500)
      .set_ColWidth(9, 2000)
      .set_ColWidth(10, 1500)
      .set_ColWidth(11, 1100)
      .set_ColWidth(12, 1100)
      .set_ColWidth(13, 1000)
      ' Width 0 hides the accommodation-type column while its text stays in the grid.
      .set_ColWidth(14, 0)
      .set_ColWidth(15, 2000)
      .set_ColWidth(16, 1500)
      ' Column 17 is also hidden. It holds the joined observation text, which a row click copies
      ' into txObservacaoVaga.
      .set_ColWidth(17, 0)

      ' Row 0 is the fixed header, so its text becomes the column titles.
      grCot.Row = 0

      grCot.Col = 0
      grCot.Text = "Código"

      grCot.Col = 1
      grCot.Text = "Denominação Processo"

      grCot.Col = 2
      grCot.Text = "Data Recrut."

      grCot.Col = 3
      grCot.Text = "Vaga"

      grCot.Col = 4
      grCot.Text = "Cargo"

      grCot.Col = 5
      grCot.Text = "Filial"

      grCot.Col = 6
      grCot.Text = "Lotação"

      grCot.Col = 7
      grCot.Text = "Requisitante"

      grCot.Col = 8
      grCot.Text = "Tipo Salário"

      grCot.Col = 9
      grCot.Text = "Horário"

      grCot.Col = 10
      grCot.Text = "Salário"

      grCot.Col = 11
      grCot.Text = "Dir.Baixada"

      grCot.Col = 12
      grCot.Text = "Requis.Vaga"

      grCot.Col = 13
      grCot.Text = "Alojado"

      grCot.Col = 14
      grCot.Text = "Tipo Alojamento"

      grCot.Col = 15
      grCot.Text = "Nome Alojamento"

      grCot.Col = 16
      grCot.Text = "Situação"

      grCot.Col = 17
      grCot.Text = "" 'Observação
    End With

    sMostraGrid()
  End Sub

  ''' <summary>
  ''' If the OK button is still enabled, the user is asked to confirm. On Yes the close is cancelled
  ''' and OK is pressed instead, so pending data goes through the normal save path.
  ''' </summary>
  Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
    If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBOK) Then
      If CR77Lib.oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = vbYes Then
        Cancel = True
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBOK)
      End If
    End If
  End Sub

  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next

    ' Zeroing the flag makes any running sMostraGrid loop exit at its next check after DoEvents.
    lfLoading = 0

    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
  End Sub

  ''' <summary>
  ''' Column 0 holds the process code. A blank code means an empty filler row, which resets the
  ''' screen through Undo instead of selecting anything.
  ''' </summary>
  Private Sub grCot_Click() Handles grCot.Click

    With grCot
      .Col = 0
      If Trim(.Text) = "" Then
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBUndo)
      Else
        sCodProcSeletivo = .Text

        .Col = 2
        ' The date is kept as displayed text, not converted, and passed on to the edit form.
        dDataRecr = .Text

        .Col = 17
        txObservacaoVaga.Text = .Text

        .Col = 0
        ' Extends the selection from column 0 to the last column so the whole row appears
        ' highlighted.
        .ColSel = .Cols - 1

        ' Switches the toolbar to its row-selected button state. sMostraGrid restores the other
        ' state string after each fill.
        CRTBAR1.CR_SetBarra("2110100")
      End If
    End With
  End Sub

  ''' <summary>
  ''' Does the same as a click without loading the observation, then presses the Edit button
  ''' programmatically. The privilege is checked first, so a user without the alter right gets no
  ''' selection change.
  ''' </summary>
  Private Sub grCot_DblClick() Handles grCot.DblClick
    On Error GoTo trata_erro

    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then Exit Sub

    With grCot
      .Col = 0
      If Trim(.Text) = "" Then
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBUndo)
      Else
        sCodProcSeletivo = .Text

        .Col = 2
        dDataRecr = .Text

        .Col = 0
        .ColSel = .Cols - 1

        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEdita)
      End If
    End With

OK:
    Exit Sub

trata_erro:
    CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Atualização", 0)

    Resume OK
  End Sub

  ''' <summary>
  ''' Rebuilds the whole grid for mCodPessoa. The history object walks its records through MontaSet
  ''' and LeProximo while Retorno stays zero, and each record triggers a separate oProcSel lookup by
  ''' company and process code.
  ''' </summary>
  Private Sub sMostraGrid()

    ' Re-entry guard. DoEvents inside the loop lets other events run, and without this check a
    ' second fill could start partway through the first.
    If lfLoading <> 0 Then Exit Sub
    lfLoading = 1

    On Error GoTo trata_erro

    With grCot
      ' Shrinking to one row clears all earlier data rows before restoring the height-based row
      ' count.
      .Rows = 1
      .Rows = grCot.Height / 230

      Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

      oHstPSel.CodPessoa = mCodPessoa
      ' TotalSet True asks for all of the person's records to be stepped through. The per-row
      ' oProcSel lookup sets it to False.
      oHstPSel.TotalSet = True
      oHstPSel.MontaSet()
      If oHstPSel.Retorno = 0 Then

        Dim lnIncr As Short = 1
        With oHstPSel
          Do While .Retorno = 0
            grCot.Row = lnIncr

            '===ProcSeletivo
            grCot.Col = 0
            grCot.set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            grCot.Text = .CodProcSeletivo

            ' If this lookup fails, columns 1 to 7 stay blank for the row, and the history columns
            ' from 8 on are still filled.
            With oProcSel
              .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
              .CodProcSeletivo = oHstPSel.CodProcSeletivo
              .TotalSet = False
              .MontaSet()
              If .Retorno = 0 Then
                '===Denominação Processo
                grCot.Col = 1
                grCot.set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                grCot.Text = .Denominacao

                '=== Data Recrut.
                grCot.Col = 2
                grCot.set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                ' Formats the recruitment date to dd/mm/yyyy. grCot_Click later reads this same
                ' text back into dDataRecr.
                grCot.Text = VBLibrary.VB6Methods.Format6(oHstPSel.DataRecrutamento, "dd/mm/yyyy", 0, 0)

                '=== Vaga
                grCot.Col = 3
                grCot.set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                ' Period 1 shows "Diurna", 2 shows "Noturna", and any other value leaves the cell
                ' empty.
                If .Periodo = 1 Then
                  grCot.Text = "Diurna"
                ElseIf .Periodo = 2 Then
                  grCot.Text = "Noturna"
                Else
                  grCot.Text = ""
                End If

                '=== Cargo
                grCot.Col = 4
                grCot.set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                grCot.Text = .CodCargo & "-" & CR77Lib.oModObj.CR_f76GetNomeCargo(CR77Lib.P_EmpCargo, .CodCargo)

                '=== Filial
                grCot.Col = 5
                grCot.set_ColAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                grCot.Text = .NroFilial

                '=== Lotação
                grCot.Col = 6
                grCot.set_ColAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                grCot.Text = .CodLotacao & "-" & CR77Lib.oModObj.CR_fGetNomeLotacao(CR77Lib.P_EmpLotac, .CodLotacao)

                '=== Requisitante
                grCot.Col = 7
                grCot.set_ColAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                ' The requester is filled only for a positive code. The lookup stores its result
                ' in CR_retMatricula and CR_retNomePessoa, which are read right after the call.
                If .CodRequisitante > 0 Then
                  CR77Lib.oModObj.CR_fGetNomePessoa(.CodRequisitante)
                  grCot.Text = CR77Lib.oModObj.CR_retMatricula & " - " & CR77Lib.oModObj.CR_retNomePessoa
                End If
              End If
            End With

            '=== Tipo Salário
            grCot.Col = 8
            grCot.set_ColAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            grCot.Text = oHstPSel.TipoSalario & "-" & CR77Lib.oModObj.CR_fGetDescrCarac("TIPOSAL", VBLibrary.VB6SpecialMethods.ByVal6(oHstPSel.TipoSalario))

            '=== Horário
            grCot.Col = 9
            grCot.set_ColAlignment(9, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            grCot.Text = oHstPSel.CodHorario & "-" & CR77Lib.oModObj.CR_f76GetDescHorario(CR77Lib.P_EmpHorar, oHstPSel.CodHorario)

            '=== Salário
            grCot.Col = 10
            grCot.set_ColAlignment(10, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignRightCenter)
            grCot.Text = VBLibrary.VB6Methods.Format6(oHstPSel.Salario, "#,##0.00", 0, 0)

            '=== Dir.Baixada
            grCot.Col = 11
            grCot.set_ColAlignment(11, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            If oHstPSel.DireitoBaixada = 1 Then
              grCot.Text = "Sim"
            Else
              grCot.Text = "Não"
            End If

            '=== Requis.Vaga
            grCot.Col = 12
            grCot.set_ColAlignment(12, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            If oHstPSel.RequisVaga = 1 Then
              grCot.Text = "Sim"
            Else
              grCot.Text = "Não"
            End If

            '=== Alojado
            grCot.Col = 13
            grCot.set_ColAlignment(13, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            If oHstPSel.Alojar = 1 Then
              grCot.Text = "Sim"
            Else
              grCot.Text = "Não"
            End If

            '=== Tipo alojamento
            grCot.Col = 14
            grCot.set_ColAlignment(14, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            grCot.Text = oHstPSel.TipoAlojamento & "-" & CR77Lib.oModObj.CR_fGetDescrCarac("TIPOALOJ", VBLibrary.VB6SpecialMethods.ByVal6(oHstPSel.TipoAlojamento))

            '=== Nome do alojameno
            grCot.Col = 15
            grCot.set_ColAlignment(15, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            grCot.Text = oHstPSel.CodAlojamento & "-" & CR77Lib.oModObj.CR_f77GetNomeAlojamento(CR77LibLogin.HSIS.CodEmpresa, oHstPSel.CodAlojamento)

            ' Situação
            grCot.Col = 16
            grCot.set_ColAlignment(16, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
            ' Indexes the situation list filled in Form_Load, so the stored value must fall within
            ' its nine entries.
            grCot.Text = cbSituacao.List(oHstPSel.Situacao)

            ' Observação
            grCot.Col = 17
            ' Joins the ten observation parts in order into one hidden cell.
            grCot.Text = oHstPSel.ObservacaoVaga1 & oHstPSel.ObservacaoVaga2 & oHstPSel.ObservacaoVaga3 & oHstPSel.ObservacaoVaga4 & oHstPSel.ObservacaoVaga5
            grCot.Text &= oHstPSel.ObservacaoVaga6 & oHstPSel.ObservacaoVaga7 & oHstPSel.ObservacaoVaga8 & oHstPSel.ObservacaoVaga9
            grCot.Text &= oHstPSel.ObservacaoVaga10

            lnIncr = lnIncr + 1
            ' Keeps one row ready ahead of the next record. With 10 rows, after row 9 is written
            ' lnIncr becomes 10, which exceeds 9, so Rows grows to 11.
            If lnIncr > (grCot.Rows - 1) Then
              grCot.Rows = lnIncr + 1
            End If

            ' Moves to the next history record. A nonzero Retorno afterwards ends the loop.
            .LeProximo()

            ' Keeps the form responsive during long fills. If Form_Unload cleared the flag
            ' meanwhile, the method returns at once.
            VBLibrary.VB6Methods.DoEvents6()
            If lfLoading = 0 Then Exit Sub
          Loop
        End With
      End If
    End With

    ' After a complete fill the toolbar goes back to its no-selection state and the observation
    ' box is emptied, since no row is selected.
    CRTBAR1.CR_SetBarra("1220200")

    txObservacaoVaga.Text = ""

    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    lfLoading = 0
    Exit Sub

' Clears the guard flag first so a later call to sMostraGrid can run again after an error.
trata_erro:
    lfLoading = 0
    CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)

    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
  End Sub
End Class
