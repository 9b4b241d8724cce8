' Shows the phases scheduled for one candidate in a selection process as a tree and lets the user
' add, edit or delete a phase. sCarregaFases fills the tree by reading records from oFases, and a
' node click reloads that phase into the edit frame through sMostraTela. Toolbar clicks validate
' the fields and save or delete through the same oFases object, then press the toolbar's refresh
' button. Picklist PL1 fills the code fields, and PL1_Change uses the index set in cmdPList_Click
' to choose the target field. lfLoading and lfModoEdicao are state shared by all these handlers.
Option Explicit On

Imports VBLibrary

Friend Class f76AgendaFases
	Inherits VBLibrary.VB6Form

  ''' <summary>
  ''' Shared by listing, display, save and delete. Each caller sets CodPessoa and CodProcSeletivo
  ''' again before use, because the object keeps whatever values the last caller left.
  ''' </summary>
  Private oFases As New o76FasesSelecao()
	''' <summary>
	''' True while code fills the fields, so the Change handlers do not switch the toolbar into its
	''' edited state.
	''' </summary>
	Dim lfLoading As Boolean
	Dim lsUsrPrivInd As String = ""
	''' <summary>
	''' Set to 1 by INCLUI and to 0 after a phase is shown or an edit is cancelled. It is passed to
	''' Salva and also chooses the audit text and the CANCELA path.
	''' </summary>
	Dim lfModoEdicao As Short
  ''' <summary>
  ''' Index 0 (cmdPList_001) opens the phase picklist and index 1 (cmdPList_000) opens the opinion
  ''' picklist. The array order in InitializeComponents fixes this mapping.
  ''' </summary>
  Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    MyBase.New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub InitializeComponents()
    Me.ObjectIsInitializing = True
    InitializeComponent()
    cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_001, cmdPList_000})
    Me.ObjectIsInitializing = False
  End Sub

	''' <summary>
	''' Raises lfLoading while blanking the fields so the Change handlers stay silent, and leaves
	''' both picklist buttons disabled.
	''' </summary>
	Private Sub sLimpaTela()
	  lfLoading = True
    txCdFase.Text = ""
    txeDataInicio.Text = ""
    txeDataFim.Text = ""
    txCdParecer.Text = ""
    lblFase.Caption = ""
    lblParecer.Caption = ""
    txObservacao.Text = ""
    cmdPList(0).Enabled = False
    cmdPList(1).Enabled = False
    frEdicao.Caption = "<>"
    lfLoading = False
  End Sub


  ''' <summary>
  ''' Stores Index in PL1.Indice so that PL1_Change knows which field to fill. The hourglass set
  ''' here is reset by PL1_Change or PL1_TrapError.
  ''' </summary>
  Private Sub cmdPList_Click(ByRef Index As Short)
    Dim lsCodigo As String = ""
    Dim lsStrsql As String = ""
    Dim lsCodigos1 As String = ""
    Dim lsCodigos2 As String = ""
    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
    PL1.DBClasse = HSIS.BDClasse
    Call SetaConexao(PL1.DBConexao)
    PL1.Indice = Index
    PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLSEL
    Select Case Index
      Case 0
        PL1.Sql = "FASESSEL"
      Case 1
        lsStrsql = "PARECMED "
        PL1.Sql = lsStrsql
        lsCodigo = ""
        Call oFAD.CR_fGetOpcaoModulo(7, 6, lsCodigo)
        If lsCodigo <> "" Then
          ' Turns the module option list into a quoted SQL list. For example, "A,B," loses its
          ' trailing comma, becomes "A','B", and is wrapped as "'A','B'" inside "not in (...)". An
          ' empty option keeps the unfiltered query.
          If Strings.Right(lsCodigo, 1) = "," Then lsCodigo = Mid(lsCodigo, 1, VB6Methods.Len6(lsCodigo) - 1)
          lsCodigos1 = ","
          lsCodigos2 = "','"
          lsCodigo = Replace(lsCodigo, lsCodigos1, lsCodigos2)
          lsCodigo = "'" & lsCodigo & "'"
          lsStrsql = lsStrsql & " WHERE cadCodDetAssunto not in ("
          PL1.Sql = lsStrsql & lsCodigo & " )"
        End If
    End Select
    PL1.Ativa()
  End Sub

  Private Sub CRTBAR1_Clicado(Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
    Dim lsDataFim As String = ""
    ' Any runtime error shows a message and resumes at Saida, which restores the mouse pointer.
    On Error GoTo TrataErro
    Select Case Button.Key
      Case "SAI"
        VB6Methods.Unload6(Me)
        Exit Sub
      Case "INCLUI"
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINCLUI, 0) = False Then Exit Sub
        Call sLimpaTela()
        frEdicao.Enabled = True
        frEdicao.Caption = "Inclusão"
        lfModoEdicao = 1
        CRTBAR1.CR_SetBarra("20221")
        cmdPList(0).Enabled = True
        cmdPList(1).Enabled = True
        cmdPList(0).SetFocus()
      Case "EXCLUI"
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEXCLUI, 0) = False Then Exit Sub
        If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With oFases
          .CodPessoa = P_cnpCodPessoa
          .CodProcSeletivo = P_pslCodProcesso
          ' Deletes by the phase code in the field. A refresh is requested only when Retorno is 0.
          .CodFase = txCdFase.Text
          .Exclui()
          If .Retorno = 0 Then CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crRFSH)
        End With
      Case "SALVA"
        ' Saving checks the insert privilege for both insert and edit.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINCLUI, 0) = False Then Exit Sub
        ' Checks run in a fixed order: the phase code is required, the start date must be valid,
        ' and the end date is optional. When an end date is given, it must be valid and not
        ' earlier than the start date.
        If txCdFase.Text = "" Then
          Call oErr.CR_Msg(14, 16, "Crítica")
          txCdFase.SetFocus()
          Exit Sub
        ElseIf VB6Methods.IsDate6(txeDataInicio.FormattedText) = False Then
          Call oErr.CR_Msg(22, 16, "Crítica")
          txeDataInicio.SetFocus()
          Exit Sub
        ElseIf CRLib80.CRBiblioteca.GetTextBoxValue(txeDataFim) <> "" Then
          If VB6Methods.IsDate6(txeDataFim.FormattedText) = False Then
            Call oErr.CR_Msg(22, 16, "Crítica")
            txeDataFim.SetFocus()
            Exit Sub
          ElseIf VB6VariantMethods.DateDiff6("d", txeDataInicio.FormattedText, txeDataFim.FormattedText) < 0 Then
            Call oErr.CR_Msg(238, 16, "Crítica")
            txeDataFim.SetFocus()
            Exit Sub
          Else
            lsDataFim = txeDataFim.FormattedText
          End If
        Else
          lsDataFim = ""
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With oFases
          .CodPessoa = P_cnpCodPessoa
          .CodProcSeletivo = P_pslCodProcesso
          .CodFase = txCdFase.Text
          .DataInicio = txeDataInicio.FormattedText
          .DataTermino = lsDataFim
          .Status = txCdParecer.Text
          ' Splits the observation into four slices: characters 1-250, 251-500, 501-750, and
          ' everything from 751 on. A 600-character text gives 250, 250, 100 and "".
          .Observacao1 = Strings.Left(txObservacao.Text, 250)
          .Observacao2 = Mid(txObservacao.Text, 251, 250)
          .Observacao3 = Mid(txObservacao.Text, 501, 250)
          .Observacao4 = Mid(txObservacao.Text, 751)
          .Salva(lfModoEdicao)
          If .Retorno = 0 Then
            ' The audit entry is written only after a successful save.
            oAudit.CR_Registra("Fases Proc. Seletivo/" & If(lfModoEdicao = 1, "Inclui", "Edita") & "/Proc-Fase: " & P_pslCodProcesso & "-" & txCdFase.Text)
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crRFSH)
          End If
        End With

      Case "CANCELA"
        ' The code is captured before sLimpaTela blanks it. Cancelling an insert reloads the whole
        ' tree, while cancelling an edit re-reads that phase.
        Dim lsCodFase As String = txCdFase.Text
        Call sLimpaTela()
        CRTBAR1.CR_SetBarra("10222")
        frEdicao.Enabled = False
        frEdicao.Caption = "<>"
        If lfModoEdicao = 1 Then
          Call sCarregaFases()
        Else
          txCdFase.Text = lsCodFase
          Call sMostraTela()
        End If
        lfModoEdicao = 0
    End Select
Saida:
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    Exit Sub
TrataErro:
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    Resume Saida
  End Sub

	Private Sub Form_Load() Handles MyBase.Load
    Call setaHelpContextID(Me)
    Call CR_s76CenterForm(Me)
    With oFases
      Call SetaConexao(.BD)
      .TipoBanco = HSIS.BDClasse
    End With
    Call CRTBAR1.CR_SetBarra("10222")
    lsUsrPrivInd = P_pslUsrPriv
    stBar.Panels(1).Text = P_pslCodProcesso
    stBar.Panels(2).Text = CStr(P_cnpMatrCand)
    stBar.Panels(3).Text = P_cnpNomeCand
    lblFase.Caption = ""
    lblParecer.Caption = ""
    Call sCarregaFases()
    ' A nonzero situation locks editing for the life of the form. The node-click and display code
    ' also test this value before enabling anything.
    If P_pslSituacao <> 0 Then
      frEdicao.Enabled = False
      txObservacao.Enabled = False
      CRTBAR1.CR_SetBarra("20222")
    End If
  End Sub

  ''' <summary>
  ''' Builds a root node and one child per phase, keyed "F" plus the code, with the code in Tag for
  ''' TWFases_NodeClick. With TotalSet True, MontaSet opens the full set, which is walked with
  ''' LeProximo.
  ''' </summary>
  Private Sub sCarregaFases()
    On Error GoTo TrataErro
    Call sLimpaTela()
    With TWFases
      .Nodes.Clear()
      .Indentation = 2
      .Style = MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
      .ImageList = MDIZenbeTra.ImageList1
      .LabelEdit = MSComctlLib.LabelEditConstants.tvwManual

      With .Nodes.Add(Nothing, 2, "Root", "Fases do Processo", 0, 0)
        .Expanded = True
        .Image = 10
      End With

      Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
      With oFases
        .CodPessoa = P_cnpCodPessoa
        .CodProcSeletivo = P_pslCodProcesso
        .TotalSet = True
        Call .MontaSet()
        ' The loop ends on the first nonzero Retorno. Without LeProximo it would never end.
        While .Retorno = 0
          With TWFases.Nodes.Add("Root", 4, "F" & .CodFase, .CodFase & " - " & .Denominacao, 0, 0) 'Fase agendada
            .Tag = oFases.CodFase
            .Expanded = True
            .Image = 11
          End With
          .LeProximo()
        End While
      End With

      ' Node 1 is the root, so node 2 is the first phase and is selected only if at least one
      ' phase exists.
      If TWFases.Nodes.Count > 1 Then
        TWFases.SelectedItem = TWFases.Nodes.Item(2)
      End If
      TWFases.SetFocus()
    End With
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    Exit Sub
TrataErro:
    oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Montagem da Lista")
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
  End Sub

  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next

  End Sub

	Private Sub PL1_Change(Indice As Short, Status As Boolean) Handles PL1.Change
    ' When Status is False, nothing is copied and only the pointer is reset.
    If Status = False Then
      Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
      Exit Sub
    End If
    Select Case Indice
      Case 0
        txCdFase.Text = PL1.Retorno1
        lblFase.Caption = PL1.Retorno2
      Case 1
        txCdParecer.Text = PL1.Retorno1
        lblParecer.Caption = PL1.Retorno2
    End Select
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

  End Sub

  Private Sub PL1_TrapError(Tipo As Short, CodErro As Integer, Descricao As String, OndeOcorreu As String) Handles PL1.TrapError
    oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

  End Sub

  ''' <summary>
  ''' Clicking the root clears the frame. Clicking a phase loads it by its Tag code. The toolbar
  ''' changes only while the process situation is 0.
  ''' </summary>
  Private Sub TWFases_NodeClick(Node As VBLibrary.VB6Node) Handles TWFases.NodeClick
	  On Error Resume Next
	  If (Node.Parent Is Nothing) Then
	    sLimpaTela()
	    If P_pslSituacao = 0 Then
	      CRTBAR1.CR_SetBarra("10222")
	    End If
	  Else
	    txCdFase.Text = CStr(Node.Tag)
	    Call sMostraTela()
	    If P_pslSituacao = 0 Then
	      CRTBAR1.CR_SetBarra("20121")
	    End If
	  End If
	End Sub
	''' <summary>
	''' With TotalSet False, reads the single phase named in txCdFase. Errors are ignored, so a
	''' failed read leaves the fields as they were. The phase picklist stays disabled because the
	''' code identifies the existing record.
	''' </summary>
	Private Sub sMostraTela()
	  On Error Resume Next
	  Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
	  With oFases
	    .CodPessoa = P_cnpCodPessoa
	    .CodProcSeletivo = P_pslCodProcesso
	    .CodFase = txCdFase.Text
	    .TotalSet = False
	    Call .MontaSet()
	    If .Retorno = 0 Then
	      lfLoading = True
	      lblFase.Caption = .Denominacao
	      txeDataInicio.Text = .DataInicio
	      txeDataFim.Text = .DataTermino
	      txCdParecer.Text = .Status
        ' Only the opinion code is stored, so its description is looked up again here.
        lblParecer.Caption = oModObj.CR_fGetDescrCarac("PARECMED", txCdParecer.Text)
        ' Joins the four stored slices back into the single text the save splits.
        txObservacao.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4
	      frEdicao.Caption = "Edição"
	      If P_pslSituacao = 0 Then
	        frEdicao.Enabled = True
	        cmdPList(1).Enabled = True
	      End If
	      cmdPList(0).Enabled = False
	      lfLoading = False
	      lfModoEdicao = 0
	    End If
	  End With
	  Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub


  ''' <summary>
  ''' A user edit moves the toolbar into its edited state. Changes made by code are skipped through
  ''' lfLoading.
  ''' </summary>
  Private Sub txCdParecer_Change() Handles txCdParecer.Change
    If lfLoading Then Exit Sub
    CRTBAR1.CR_SetBarra("20211")
  End Sub

  Private Sub txeDataFim_Change() Handles txeDataFim.Change
    If lfLoading Then Exit Sub
    CRTBAR1.CR_SetBarra("20211")
  End Sub

  Private Sub txeDataInicio_Change() Handles txeDataInicio.Change
    If lfLoading Then Exit Sub
    CRTBAR1.CR_SetBarra("20211")
  End Sub

  Private Sub txObservacao_Change() Handles txObservacao.Change
    If lfLoading Then Exit Sub
    CRTBAR1.CR_SetBarra("20211")
  End Sub
End Class
