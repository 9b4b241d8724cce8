' Shows one person's situation history in one selection process and launches changes to it. The
' caller fills the CR_ properties before the form loads. Form_Load shows them in the status bars,
' connects oHstPSel, fills cbSituacao as a code-to-text lookup, sizes the grid and calls
' sMostraGrid. A grid click stores the row's date in dDataSit. The toolbar handler then opens
' f77HistoricoSitProcSeletEdita modally, or deletes through oHstPSel, and clicks Refresh so the
' grid is rebuilt.
Partial Friend Class f77HistoricoSitProcSelet
  Inherits VBLibrary.VB6Form

  ''' <summary>
  ''' Used by sMostraGrid to walk the history rows and by EXCLUI to delete one. Its connection is
  ''' set in Form_Load, before either can run.
  ''' </summary>
  Private oHstPSel As New o77PesCandHstSit
  ''' <summary>
  ''' Nonzero while sMostraGrid is filling the grid. Form_Unload sets it to 0, which ends the fill
  ''' loop at its next check after DoEvents6.
  ''' </summary>
  Private lfLoading As Short
  Private lsUsrPrivInd As String = ""
  Private mNomePessoa As String = ""
  Private mCodPessoa As Integer
  Private mMatricula As Integer
  Private mNomeProcSeletivo As String = ""
  Private mCodProcSeletivo As String = ""
  ''' <summary>
  ''' Set from mCodProcSeletivo only in grid click. EXCLUI sends it as the process code of the row
  ''' to delete.
  ''' </summary>
  Private sCodProcSeletivo As String = ""
  ''' <summary>
  ''' Untyped. It holds the column 0 text of the selected row, a date formatted dd/mm/yyyy by
  ''' sMostraGrid, and is passed on as the row's date key.
  ''' </summary>
  Private dDataSit

  ''' <summary>
  ''' These write-only values must be set before the form loads, because Form_Load copies them into
  ''' the status bars only once.
  ''' </summary>
  Public WriteOnly Property CR_Matricula() As Integer
    Set(value As Integer)
      mMatricula = value
    End Set
  End Property
  Public WriteOnly Property CR_CodPessoa() As Integer
    Set(value As Integer)
      mCodPessoa = value
    End Set
  End Property
  Public WriteOnly Property CR_NomePessoa() As String
    Set(value As String)
      mNomePessoa = value
    End Set
  End Property
  Public WriteOnly Property CR_NomeProcSeletivo() As String
    Set(value As String)
      mNomeProcSeletivo = value
    End Set
  End Property
  Public WriteOnly Property CR_CodProcSeletivo() As String
    Set(value As String)
      mCodProcSeletivo = value
    End Set
  End Property

  ''' <summary>
  ''' Form_Load overwrites this with CR77Lib.I_PrivCad, so a value set before loading does not last.
  ''' </summary>
  Public WriteOnly Property Privilegios As String
    Set(value As String)
      lsUsrPrivInd = value
    End Set
  End Property
  Private Sub CRTBAR1_Clicado(Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
    On Error GoTo TrataErro

    With Button
      Select Case .Key
        Case "SAI"
          VBLibrary.VB6Methods.Unload6(Me)
          Exit Sub
        Case "INCLUI"
          If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivEdicao, 0) Then
            Exit Sub
          End If
          ' S_ZenbeTra carries the mode to the edit form: 1 here for insert, 0 in EDITA.
          S_ZenbeTra.P_ModoOperacao = 1
          Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
          f77HistoricoSitProcSeletEdita.CR_CodPessoa = mCodPessoa
          f77HistoricoSitProcSeletEdita.CR_Matricula = mMatricula
          f77HistoricoSitProcSeletEdita.CR_NomePessoa = mNomePessoa
          f77HistoricoSitProcSeletEdita.CR_CodProcSeletivo = mCodProcSeletivo
          f77HistoricoSitProcSeletEdita.CR_NomeProcSeletivo = mNomeProcSeletivo
          ' A modal Show, so the check below runs only after the edit form closes. A P_CodRetorno
          ' of 0 skips the refresh.
          f77HistoricoSitProcSeletEdita.Show(1, Nothing)

          If S_ZenbeTra.P_CodRetorno = 0 Then Exit Select
          Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBRefresh)
        Case "EDITA"
          If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivEdicao, 0) Then
            Exit Sub
          End If
          S_ZenbeTra.P_ModoOperacao = 0
          f77HistoricoSitProcSeletEdita.CR_CodPessoa = mCodPessoa
          f77HistoricoSitProcSeletEdita.CR_Matricula = mMatricula
          f77HistoricoSitProcSeletEdita.CR_NomePessoa = mNomePessoa
          f77HistoricoSitProcSeletEdita.CR_CodProcSeletivo = mCodProcSeletivo
          f77HistoricoSitProcSeletEdita.CR_NomeProcSeletivo = mNomeProcSeletivo
          ' Unlike INCLUI, EDITA also passes the selected row's date so the edit form gets the
          ' row's key.
          f77HistoricoSitProcSeletEdita.CR_DataSituacao = dDataSit
          f77HistoricoSitProcSeletEdita.Show(1, Nothing)

          If S_ZenbeTra.P_CodRetorno = 0 Then Exit Select
          Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBRefresh)
        Case "EXCLUI"
          If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivExclusao, 0) Then
            Exit Sub
          End If
          ' Any answer other than Yes leaves the row untouched.
          If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") <> MsgBoxResult.Yes Then
            Exit Select
          End If
          ' Person, process code and date together name the row to delete.
          With oHstPSel
            .CodPessoa = mCodPessoa
            .CodProcSeletivo = sCodProcSeletivo
            .DataSituacao = dDataSit
            .Exclui()
            If .Retorno <> 0 Then
              Exit Select
            End If
            ' Written only after a successful delete, for example "…/Exclui/Matr.: 123/" followed
            ' by the process code and date.
            CR77Lib.oAudit.CR_Registra("Hist. SituaçãoProc.Seletivos/Exclui/Matr.: " & mMatricula & "/" & sCodProcSeletivo & "/" & dDataSit)
            Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBRefresh)
          End With
        Case "CANCELA"
          ' The redraw also resets the toolbar to the pattern set in Form_Load, dropping the row
          ' selection.
          sMostraGrid()
      End Select
    End With

' Every path through the handler ends here, which clears the hourglass set by INCLUI.
TrataSaida:
    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    Exit Sub

TrataErro:
    ' The error is shown and the dialog's answer is ignored.
    Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
      Case Else
    End Select
    Resume TrataSaida
  End Sub

  Private Sub Form_Load() Handles MyBase.Load
    CR77Lib.setaHelpContextID(Me)
    Me.Icon = CR77LibView.FMDI.Icon
    CR77LibView.CR_s76CenterForm(Me)
    lsUsrPrivInd = CR77Lib.I_PrivCad
    Me.CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
    ' sMostraGrid restores this same pattern, and a grid click switches it to "2110100".
    Me.CRTBAR1.CR_SetBarra("1220200")

    Me.StatusBar2.Panels(1).Text = "Proc.Seletivo: " & mCodProcSeletivo & "-" & mNomeProcSeletivo
    Me.StatusBar1.Panels(1).Text = "Matrícula: " & mMatricula
    Me.StatusBar1.Panels(2).Text = mNomePessoa
    With oHstPSel
      CR77LibLogin.SetaConexao(.BDConexao)
      .BDClasse = CR77LibLogin.HSIS.BDClasse
    End With

    ' The order of these items matters. sMostraGrid uses a record's Situacao value as a List
    ' index, so code 0 shows "Em Seleção" and code 4 shows "Homologado".
    Me.cbSituacao.AddItem("Em Seleção", -1)
    Me.cbSituacao.AddItem("Selecionado", -1)
    Me.cbSituacao.AddItem("Dispensado", -1)
    Me.cbSituacao.AddItem("Ausente", -1)
    Me.cbSituacao.AddItem("Homologado", -1)
    Me.cbSituacao.AddItem("Não Homologado", -1)
    Me.cbSituacao.AddItem("Homolog. Não Realizada", -1)
    Me.cbSituacao.AddItem("Desistente", -1)
    Me.cbSituacao.AddItem("Stand By", -1)
    Me.cbSituacao.ListIndex = 0


    Me.grCot.Cols = 2
    With Me.grCot
      ' Enough rows are added to fill the visible height, for example 2300 / 230 = 10. Rows
      ' without data stay blank.
      .Rows = Me.grCot.Height / 230
      .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
      Me.grCot.ColWidth(0) = 1600
      Me.grCot.ColWidth(1) = 4000
    End With
    With Me.grCot
      .Row = 0 : .Col = 0
      .Text = "Data"
      .Col = 1
      .Text = "Situação"
    End With
    sMostraGrid()


  End Sub

  Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
    ' If an OK action is still pending, a Yes answer cancels the unload and runs OK instead.
    If Me.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crEnumTBOk) Then
      If CR77Lib.oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.Yes Then
        Cancel = -1
        Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBOk)
      End If
    End If
  End Sub

  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next
    ' Clearing the flag stops a grid fill that is still running under DoEvents6.
    lfLoading = 0
    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
  End Sub

  Private Sub grCot_Click() Handles grCot.Click
    With Me.grCot
      .Col = 0
      ' A blank date means a padding row, so the click only refreshes the grid instead of
      ' selecting.
      If Trim(.Text) = "" Then
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBRefresh)
        Exit Sub
      End If
      sCodProcSeletivo = mCodProcSeletivo
      dDataSit = .Text
      .Col = 0
      ' Extends the selection across all columns to highlight the whole row.
      .ColSel = .Cols - 1
      Me.CRTBAR1.CR_SetBarra("2110100")
    End With
  End Sub

  Private Sub grCot_DblClick() Handles grCot.DblClick
    On Error GoTo TrataErro
    If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivEdicao, 0) Then
      Exit Sub
    End If
    With Me.grCot
      .Col = 0
      If Trim(.Text) = "" Then
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBRefresh)
        Exit Sub
      End If
      dDataSit = .Text
      .ColSel = .Cols - 1
      ' Goes through the toolbar so the double-click follows the same EDITA path as the button.
      CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crEnumTBEdita)
    End With

TrataSaida:
    Exit Sub

TrataErro:
    Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Atualização", 0)
      Case Else
    End Select
    Resume TrataSaida
  End Sub

  Private Sub sMostraGrid()
    ' Guards against re-entry, since DoEvents6 in the loop can let another refresh event arrive.
    If lfLoading <> 0 Then Exit Sub
    lfLoading = 1
    On Error GoTo TrataErro
    With Me.grCot
      ' Setting Rows to 1 clears all data rows. The next line adds back the blank rows that fill
      ' the height.
      .Rows = 1
      .Rows = Me.grCot.Height / 230
      Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
      oHstPSel.CodPessoa = mCodPessoa
      oHstPSel.CodProcSeletivo = mCodProcSeletivo
      oHstPSel.TotalSet = True
      ' MontaSet opens the set for this person and process. Retorno 0 means a record is current,
      ' and LeProximo moves on until Retorno becomes nonzero.
      oHstPSel.MontaSet()
      If oHstPSel.Retorno = 0 Then
        Dim iCont As Short = 1
        With oHstPSel
          Do While .Retorno = 0
            Me.grCot.Row = iCont : Me.grCot.Col = 0
            Me.grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            Me.grCot.Text = VBLibrary.VB6Methods.Format6(.DataSituacao, "dd/mm/yyyy", 0, 0)
            Me.grCot.Col = 1
            Me.grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            Me.grCot.Text = cbSituacao.List(.Situacao)

            iCont += 1
            ' Grows the grid when the data overflows it. With 10 rows (0–9), after filling row 9
            ' iCont is 10, which is more than 9, so Rows becomes 11.
            If iCont > Me.grCot.Rows - 1 Then
              Me.grCot.Rows = iCont + 1
            End If
            .LeProximo()
            VBLibrary.VB6Methods.DoEvents6()
            ' This exit skips TrataSaida, so the pointer and toolbar are not reset here.
            If lfLoading = 0 Then Exit Sub
          Loop
        End With
      End If
      Me.CRTBAR1.CR_SetBarra("1220200")
    End With

TrataSaida:
    lfLoading = 0
    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    Exit Sub

TrataErro:
    ' After the message, TrataSaida clears lfLoading so that a later refresh can run.
    Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
      Case Else
    End Select
    GoTo TrataSaida
  End Sub
End Class
