Imports VBLibrary

Friend Class fEdAtributo
  Inherits VB6Form
  ''' <summary>
  ''' Set to True by the exit and cancel buttons and by any unload not started from code;
  ''' Form_Unload uses it to decide whether results are written back.
  ''' </summary>
  Private lfCancela As Short

  Public chkParent As VB6ControlArray(Of VB6CheckBox)

  Public optLig As VB6ControlArray(Of VB6OptionButton)

  ''' <summary>
  ''' Attribute metadata read back from CR_f76GetAtributo. Tipo 0, 1 and 2 are shown as character,
  ''' number and date; a Plst above zero enables the value picklist button.
  ''' </summary>
  Private Tipo As Short
  Private tam As Short
  Private Dec As Short
  Private Leg As String = ""
  Private Plst As Short

  <System.Diagnostics.DebuggerNonUserCode()>
  Public Sub New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub InitializeComponents()
    Me.ObjectIsInitializing = True
    InitializeComponent()
    chkParent = New VB6ControlArray(Of VB6CheckBox)(New VB6CheckBox() {chkParent_001, chkParent_000})
    optLig = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {optLig_002, optLig_001, optLig_000})
    Me.ObjectIsInitializing = False
  End Sub

  Private Sub cbCond_Click() Handles cbCond.Click
    ' Stores the condition from ItemData, not ListIndex; Form_Load gives each item an ItemData
    ' equal to its position (0 to 7), so both hold the same number.
    P_praCondicao = CShort(cbCond.ItemData(cbCond.ListIndex))
  End Sub

  ''' <summary>
  ''' Keeps the parentheses exclusive: checking the opening one clears and disables the closing one,
  ''' and the reverse. Only when both are unchecked are both enabled again.
  ''' </summary>
  Private Sub chkParent_Click(ByRef Index As Short)
    If chkParent(0).Value = VBRUN.CheckBoxConstants.vbChecked Then
      chkParent(1).Value = VBRUN.CheckBoxConstants.vbUnchecked
      chkParent(1).Enabled = False
    Else
      If chkParent(1).Value = VBRUN.CheckBoxConstants.vbChecked Then
        chkParent(0).Value = VBRUN.CheckBoxConstants.vbUnchecked
        chkParent(0).Enabled = False
      Else
        chkParent(0).Value = VBRUN.CheckBoxConstants.vbUnchecked
        chkParent(0).Enabled = True
        chkParent(1).Value = VBRUN.CheckBoxConstants.vbUnchecked
        chkParent(1).Enabled = True
      End If
    End If

  End Sub

  ''' <summary>
  ''' Opens the picklist of attributes (all but code 38) with Indice 0, so PL1_Change treats the
  ''' pick as a new attribute. Value and legend are cleared first because they belong to the
  ''' previous attribute.
  ''' </summary>
  Private Sub cmdPList_Click() Handles cmdPlist.Click

    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

    txValor.Text = ""
    lblLegenda.Caption = ""

    PL1.DBClasse = HSIS.BDClasse
    SetaConexao(PL1.DBConexao)
    PL1.Indice = 0
    PL1.Tipo = 0
    PL1.Titulo = "Atributos"
    PL1.Campo1 = "atrCodAtributo"
    PL1.Campo2 = "atrDenominacao"
    PL1.Sql = "TRN_ATRIBUTO WHERE atrCodAtributo <> 38"
    PL1.SqlOrdCod = "ORDER BY atrCodAtributo ASC"
    PL1.SqlOrdAlfa = "ORDER BY atrDenominacao ASC"
    PL1.Ativa()

  End Sub

  ''' <summary>
  ''' Opens the value picklist for the current attribute. Indice is set to Plst, so PL1_Change takes
  ''' the pick as a value and puts Retorno1 into txValor.
  ''' </summary>
  Private Sub cmdPLstAtr_Click() Handles cmdPLstAtr.Click

    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

    PL1.DBClasse = HSIS.BDClasse
    SetaConexao(PL1.DBConexao)


    PL1.Tipo = 0



    PL1.Indice = Plst

    Select Case Plst

      Case 1, 6, 7, 14 'Cargos
        PL1.Titulo = "Cargos"
        PL1.Campo1 = "CodCargo"
        PL1.Campo2 = "Denominacao"
        ' Company filters double any single quote in the code, so a value such as O'X becomes O''X
        ' inside the SQL literal.
        PL1.Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"
        ' With numeric cargo codes the code ordering casts to a number per database class, so "10"
        ' sorts after "9" instead of between "1" and "2".
        If oModObj.CR_f76CodCargoNumerico Then
          If HSIS.BDClasse = 0 Then
            PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
          ElseIf HSIS.BDClasse = 1 Then
            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
          ElseIf HSIS.BDClasse = 2 Or
             HSIS.BDClasse = 3 Or
             HSIS.BDClasse = 4 Or
             HSIS.BDClasse = 4 Then
            PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC" ' No SQLite o campo codcargo é char 
          Else
            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
          End If
        Else
          PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
        End If
        PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"

      Case 2 'Lotação
        PL1.Titulo = "Lotação"
        PL1.Campo1 = "lotCodLotacao"
        PL1.Campo2 = "lotDenominacao"
        PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
        PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
        PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

      Case 3 'Estado Civil
        ' Tipo 1 cases give only a table name and title, with no fields or ordering.
        PL1.Tipo = 1
        PL1.Titulo = "Estado Civil"
        PL1.Sql = "ESTCIVIL"

      Case 4 'Nacionalidade
        PL1.Tipo = 1
        PL1.Titulo = "Nacionalidade"
        PL1.Sql = "NACIONAL"

      Case 5 'Grau Instrução
        PL1.Tipo = 1
        PL1.Titulo = "Grau Instrução"
        PL1.Sql = "GRAUINST"

      Case 8 'Níveis de Cursos
        PL1.Tipo = 1
        PL1.Sql = "NIVELCUR"
        PL1.Titulo = "Níveis de Cursos"

      Case 9, 10, 13 'Áreas de Cursos/Experiência/Interesse
        PL1.Tipo = 1
        PL1.Sql = "AREA"
        PL1.Titulo = "Áreas de Cursos/Experiência/Interesse"

      Case 11
        PL1.Titulo = "Conceitos"
        PL1.Campo1 = "conCodConceito"
        PL1.Campo2 = "conDenominacao"
        PL1.Sql = "TRN_CONCEITO"
        PL1.SqlOrdCod = "ORDER BY conCodConceito ASC"
        PL1.SqlOrdAlfa = ""

      Case 12 'Estado
        PL1.Tipo = 1
        PL1.Titulo = "Estados do País"
        PL1.Sql = "ESTADO"

      Case 15 'Cursos
        PL1.Tipo = 0
        PL1.Titulo = "Cursos"
        PL1.Campo1 = "crsCodCurso"
        PL1.Campo2 = "crsTituloCurso"
        PL1.Sql = "TRN_CURSO WHERE crsCodEmpresa='" & Replace(P_EmpCurso, "'", "''") & "'"
        PL1.SqlOrdCod = "ORDER BY crsCodCurso ASC"
        PL1.SqlOrdAlfa = "ORDER BY crsTituloCurso ASC"

      Case 16
        PL1.Tipo = 16
        PL1.Titulo = "Tipo de Deficiência"
        PL1.Sql = "TPDEFIC"

      Case 18
        PL1.Tipo = 5
        PL1.Titulo = "CEP´s"
        PL1.Campo1 = "pesEndCEP"
        PL1.Campo2 = "pesEndCidade"
        ' Unlike the other cases, Sql here is a complete SELECT DISTINCT statement, used with Tipo
        ' 5.
        PL1.Sql = "Select Distinct pesEndCEP, pesEndCidade FROM PESSOA_PESS"
        PL1.SqlOrdCod = "ORDER BY pesEndCEP ASC"

      Case 19
        PL1.Tipo = 0
        PL1.Titulo = "Tipos de Pessoa"
        PL1.Campo1 = "tppCodTipoPessoa"
        PL1.Campo2 = "tppDenominacao"
        PL1.Sql = "TIPO_PESSOA"
        PL1.SqlOrdCod = "ORDER BY tppCodTipoPessoa ASC"
        PL1.SqlOrdAlfa = "ORDER BY tppDenominacao ASC"

      Case 20
        PL1.Tipo = 20 ' Forma diferente de ler as complementares
        PL1.Titulo = "Tipo de Conhecimento Específico"
        PL1.Sql = "TPCONHEN"
    End Select

    PL1.Ativa()

  End Sub

  Private Sub CRTBAR1_Clicado(Button As VB6Button) Handles CRTBAR1.Clicado

    On Error GoTo Erro

    Select Case Button.Key

      Case "SAI"
        lfCancela = True
        VB6Methods.Unload6(Me)
        Exit Sub

      ' These toolbar keys need no handling in this dialog.
      Case "INCLUI", "EDITA", "EXCLUI"

      Case "SALVA"

        ' Save checks run in order and stop at the first failure: code present, sequence numeric,
        ' then the value by Tipo (1 numeric, 2 a date, otherwise not blank).
        If txCdAtrib.Text = "" Then
          oErr.CR_Msg(426, vbCritical, "Crítica")
          cmdPlist.SetFocus()
          Exit Sub
        ElseIf VB6Methods.IsNumeric6(txNroSeq.Text) = False Then
          oErr.CR_Msg(168, vbCritical, "Crítica")
          txNroSeq.SetFocus()
          Exit Sub
        ElseIf Tipo = 1 Then
          If VB6Methods.IsNumeric6(txValor.Text) = False Then
            oErr.CR_Msg(168, vbCritical, "Crítica")
            txValor.SetFocus()
            Exit Sub
          End If
        ElseIf Tipo = 2 Then
          If VB6Methods.IsDate6(txValor.Text) = False Then
            oErr.CR_Msg(22, vbCritical, "Crítica")
            txValor.SetFocus()
            Exit Sub
          End If
        Else
          If Trim(txValor.Text) = "" Then
            oErr.CR_Msg(24, vbCritical, "Crítica")
            txValor.SetFocus()
            Exit Sub
          End If
        End If

        ' Character attributes refuse conditions 1 to 4 (greater or less comparisons). Number and
        ' date attributes refuse 6 and 7 (starts with, contains).
        Select Case P_praTipoAtrib
          Case 0
            Select Case cbCond.ItemData(cbCond.ListIndex)
              Case 1, 2, 3, 4
                VB6Methods.MsgBox6("A condição selecionada não pode ser vinculada para este tipo de atributo!", vbCritical, "Crítica")
                Exit Sub
              Case Else
            End Select
          Case 1, 2
            Select Case cbCond.ItemData(cbCond.ListIndex)
              Case 6, 7
                VB6Methods.MsgBox6("A condição selecionada não pode ser vinculada para este tipo de atributo!", vbCritical, "Crítica")
                Exit Sub
              Case Else
            End Select
          Case Else
        End Select
        ' lfCancela stays False on this path, so Form_Unload writes the values back and returns
        ' -1.
        VB6Methods.Unload6(Me)
        Exit Sub

      Case "CANCELA"
        lfCancela = True
        VB6Methods.Unload6(Me)
        Exit Sub

      Case Else

    End Select

' Reached only after an error, through Resume Fim; it restores the pointer set by the picklist
' buttons.
Fim:
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    Exit Sub

Erro:
    oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
    Resume Fim

  End Sub

  Private Sub Form_Load() Handles MyBase.Load
    setaHelpContextID(Me)
    Me.Icon = FMDI.Icon

    Me.Top = (VisualBasic6_Support.Screen6.Height - Me.Height) / 2
    Me.Left = (VisualBasic6_Support.Screen6.Width - Me.Width) / 2

    CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)

    CRTBAR1.CR_SetBarra("0001100")
    Me.Icon = FMDI.Icon

    ' Each item's ItemData matches its position, which lets the edit branch below set ListIndex
    ' straight from P_praCondicao.
    cbCond.AddItem("Igual a", -1)
    cbCond.ItemData(cbCond.NewIndex) = 0
    cbCond.AddItem("Maior que", -1)
    cbCond.ItemData(cbCond.NewIndex) = 1
    cbCond.AddItem("Menor que", -1)
    cbCond.ItemData(cbCond.NewIndex) = 2
    cbCond.AddItem("Maior ou igual a", -1)
    cbCond.ItemData(cbCond.NewIndex) = 3
    cbCond.AddItem("Menor ou igual a", -1)
    cbCond.ItemData(cbCond.NewIndex) = 4
    cbCond.AddItem("Diferente de", -1)
    cbCond.ItemData(cbCond.NewIndex) = 5
    cbCond.AddItem("Começa com", -1)
    cbCond.ItemData(cbCond.NewIndex) = 6
    cbCond.AddItem("Contém em", -1)
    cbCond.ItemData(cbCond.NewIndex) = 7

    chkParent(0).Value = VBRUN.CheckBoxConstants.vbUnchecked
    chkParent(1).Value = VBRUN.CheckBoxConstants.vbUnchecked

    lblAtrib.Caption = ""
    lblTipoAtr.Caption = ""

    lfCancela = False
    txNroSeq.Text = CStr(P_praNroSeq)

    ' Mode 0 edits an existing condition: code and sequence are locked and the stored values are
    ' loaded; any other mode adds a new one with the first link and "Igual a" preselected.
    If P_pflModoOperacao = 0 Then

      Me.Caption = "Edita atributo"

      cmdPlist.Enabled = False
      txNroSeq.Enabled = False

      txCdAtrib.Text = CStr(P_praCodAtributo)
      lblAtrib.Caption = P_pflDenom
      ' P_praLigacao is used as an index, so it must be 0, 1 or 2.
      optLig(P_praLigacao).Value = True
      oModObj.CR_f76GetAtributo(CShort(txCdAtrib.Text), Tipo, tam, Dec, Leg, Plst)

      P_praTipoAtrib = Tipo
      Select Case P_praTipoAtrib
        Case 0
          lblTipoAtr.Caption = "Caracter"
          ' Width is 1.2 × width of "A" × tam, clamped to 520–4515. If "A" is 100 wide and tam is
          ' 10 the width is 1200; with tam 50 it would be 6000, so it is clamped to 4515.
          txValor.Width = 1.2 * Me.TextWidth("A") * tam
          If txValor.Width < 520 Then txValor.Width = 520
          If txValor.Width > 4515 Then txValor.Width = 4515

        Case 1
          lblTipoAtr.Caption = "Número"
          txValor.Width = 1455

        Case 2
          lblTipoAtr.Caption = "Data"
          txValor.Width = 1455

      End Select
      lblLegenda.Caption = Leg
      If Plst > 0 Then
        cmdPLstAtr.Visible = True
        ' Places the picklist button 165 to the right of the value box's width.
        cmdPLstAtr.Left = txValor.Width + 165
      Else
        cmdPLstAtr.Visible = False
      End If
      cbCond.ListIndex = P_praCondicao
      txValor.Text = P_praValor
      If P_praAbreParent = 1 Then chkParent(0).Value = VBRUN.CheckBoxConstants.vbChecked
      If P_praFechaParent = 1 Then chkParent(1).Value = VBRUN.CheckBoxConstants.vbChecked

    Else

      Me.Caption = "Inclui atributo"
      cmdPlist.Enabled = True
      txNroSeq.Enabled = True
      optLig(0).Value = True
      cbCond.ListIndex = 0

    End If

  End Sub

  Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
    ' UnloadMode 1 is an unload started from code. Closing the window any other way counts as
    ' cancel.
    If UnloadMode <> 1 Then lfCancela = True
  End Sub

  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    If lfCancela Then
      P_pflRetorno = 0
    Else
      P_pflRetorno = -1
      ' CShort relies on the save checks having run, since a cancelled unload never reaches here.
      P_praCodAtributo = CShort(txCdAtrib.Text)
      P_praNroSeq = CShort(txNroSeq.Text)
      If Tipo = 2 Then
        ' Dates are stored as dd/mm/yyyy text. Numbers with decimals always use two decimals with
        ' a thousands separator. Integers are zero-padded to tam digits: with tam 5, "42" becomes
        ' "00042".
        P_praValor = VB6Methods.Format6(txValor.Text, "dd/mm/yyyy", 0, 0)
      ElseIf Tipo = 1 Then
        If Dec > 0 Then
          P_praValor = VB6Methods.Format6(txValor.Text, "#,##0.00", 0, 0)
        Else
          P_praValor = VB6Methods.Format6(txValor.Text, VB6Methods.String6(tam, "0"), 0, 0)
        End If
      Else
        P_praValor = txValor.Text
      End If
      If chkParent(0).Value = VBRUN.CheckBoxConstants.vbChecked Then P_praAbreParent = 1 Else P_praAbreParent = 0
      If chkParent(1).Value = VBRUN.CheckBoxConstants.vbChecked Then P_praFechaParent = 1 Else P_praFechaParent = 0

    End If
  End Sub

  ''' <summary>
  ''' Maps the selected link button (0, 1 or 2) straight to P_praLigacao.
  ''' </summary>
  Private Sub optLig_Click(ByRef Index As Short)
    If optLig(0).Value = True Then
      P_praLigacao = 0
    ElseIf optLig(1).Value = True Then
      P_praLigacao = 1
    Else
      P_praLigacao = 2
    End If
  End Sub

  Private Sub PL1_Change(Indice As Short, Status As Boolean) Handles PL1.Change

    ' A False Status means nothing was chosen: only the hourglass set before Ativa is cleared.
    If Status = False Then
      Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
      Exit Sub
    End If

    Select Case Indice

      Case 0
        Dim nTipo As Short, nTam As Short, nDec As Short, nLeg As String = "", nPlst As Short
        ' An attribute whose picklist code is 20 is accepted only if column SitValidade exists in
        ' CRL_FORMACAO_ESCOLAR. Otherwise the pick is dropped and the current attribute is kept.
        If oModObj.CR_f76GetAtributo(CShort(PL1.Retorno1), nTipo, nTam, nDec, nLeg, nPlst) AndAlso nPlst = 20 Then ' Picklist de tipos de conhecimento específico
          'Proteção - validando se o SP de atualização 643 e 644 foi executado e se o coluna SitValidade existe
          If oModObj.CR_f77ExisteColunaTabela("CRL_FORMACAO_ESCOLAR", "SitValidade") = False Then
            VB6Methods.MsgBox6("Execute o serviço de atualização 643!", vbCritical, "Crítica")
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
          End If
        End If
        txCdAtrib.Text = PL1.Retorno1
        lblAtrib.Caption = PL1.Retorno2
        ' Reloads the metadata for the chosen attribute and resizes the value box and picklist
        ' button just as the edit branch of Form_Load does.
        If oModObj.CR_f76GetAtributo(CShort(txCdAtrib.Text), Tipo, tam, Dec, Leg, Plst) Then

          P_praTipoAtrib = Tipo
          lblLegenda.Caption = Leg

          Select Case Tipo

            Case 0
              lblTipoAtr.Caption = "Caracter"
              txValor.Width = 1.2 * Me.TextWidth("A") * tam
              If txValor.Width < 520 Then txValor.Width = 520
              If txValor.Width > 4515 Then txValor.Width = 4515

            Case 1
              lblTipoAtr.Caption = "Número"
              txValor.Width = 1455

            Case 2
              lblTipoAtr.Caption = "Data"
              txValor.Width = 1455

          End Select

          If Plst > 0 Then
            cmdPLstAtr.Visible = True
            cmdPLstAtr.Left = txValor.Width + 165
          Else
            cmdPLstAtr.Visible = False
          End If

        End If

      ' Any non-zero index comes from the value picklist, so the chosen code becomes the condition
      ' value.
      Case Else
        txValor.Text = PL1.Retorno1

    End Select

    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

  End Sub

  ''' <summary>
  ''' Reports picklist errors through oErr and clears the hourglass that the picklist buttons set
  ''' before calling Ativa.
  ''' </summary>
  Private Sub PL1_TrapError(Tipo As Short, CodErro As Integer, Descricao As String, OndeOcorreu As String) Handles PL1.TrapError
    oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
  End Sub
End Class
