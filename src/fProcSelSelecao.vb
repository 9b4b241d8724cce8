' Form for picking a candidate search list, showing the people it returns and registering the
' chosen ones as candidates of the process whose code is in S_ZenbeTra.P_pslCodProcesso. Form_Load
' connects the three data objects and loads that process. The picklist choice or an option button
' then calls sMontaLista, which fills List1 and keeps each person code in ItemData.
' cmdRegistra_Click reads those codes back for the selected rows, saves each one and writes a
' single audit entry.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Partial Friend Class fProcSelSelecao
	Inherits VB6Form

  Dim oPesqCand As New oPesqCandidato
  Dim oCandProc As New oCandProcSel
  Dim oProcSel As New o76ProcSeletivos

  <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
    MyBase.New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
    Me.ObjectIsInitializing = True
    InitializeComponent()
    OptEmp = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {OptEmp_001, OptEmp_000})
    cmdPlist = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlist_000})
    Me.ObjectIsInitializing = False
  End Sub
	
  Private Sub sMontaLista()
    Dim vDtBase As Object
    
    ' The base date is 90 days before the process start date. For example, a start of 1 April in a
    ' non-leap year gives 1 January. It is passed as text to the check for other recent processes.
    vDtBase = VB6VariantMethods.DateAdd6("d", -90, oProcSel.DataInicio)
    
    With oPesqCand
      
      .CodEmpresa = HSIS.CodEmpresa
      .CodPesq = txCdIdent.Text
      ' The first option button sets OpcEmp to 1, and any other state sets 2.
      If OptEmp(0).Value Then 'Empresa
        .OpcEmp = 1
      Else
        .OpcEmp = 2
      End If
      .MontaSet()
      
      ' A nonzero Retorno clears the earlier list and disables the Registra button before leaving.
      If .Retorno Then
        List1.Clear()
        cmdRegistra.Enabled = False
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
      End If
      
      List1.Clear()
      ' Retorno is zero on entry, so at least one row is added. LeProximo advances until Retorno
      ' turns nonzero.
      Do While .Retorno = 0
        ' A true result only appends the "< 90 dias" marker to the text. The row can still be
        ' selected and registered.
        If Not oModObj.CR_f76PartOutrProcSeletivo(oProcSel.CodProcSeletivo, CStr(vDtBase), .CodPessoa, oProcSel.CodLotacao, oProcSel.CodCargo) Then
          List1.AddItem("Emp.: " & .CodEmpresa & "/" & .MatrExterna & " - " & .NomePessoa, -1)
        Else
          List1.AddItem("Emp.: " & .CodEmpresa & "/" & .MatrExterna & " - " & .NomePessoa & "  <<< Proc. Seletivo < 90 dias", -1)
        End If
        ' ItemData keeps the person code that cmdRegistra_Click saves. Every row starts
        ' unselected.
        List1.ItemData(List1.NewIndex) = .CodPessoa
        List1.Selected(List1.NewIndex) = False
        .LeProximo()
      Loop
      cmdRegistra.Enabled = True
    End With
  End Sub

  Private Sub cmdDesTodos_Click() Handles cmdDesTodos.Click
    Dim i As Short
    For i = 0 To List1.ListCount - 1
      List1.Selected(i) = False
    Next
  End Sub

  Private Sub cmdPlist_Click(ByRef Index As Short)
    MousePointer = VBRUN.MousePointerConstants.vbHourglass
    PL1.DBClasse = HSIS.BDClasse
    With PL1
      SetaConexao(.DBConexao)
    End With
    PL1.Tipo = CRPLst80.crEnumTipoPickList.crListCodigo
    PL1.Titulo = "Pesquisas"
    PL1.Campo1 = "idsCodIdent"
    PL1.Campo2 = "idsDescricao"

    ' Doubling single quotes keeps the company code inside the SQL literal. A choice made in the
    ' picklist arrives in PL1_Change.
    PL1.Sql = "RES_IDENTIFICACAO WHERE idsCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "'"
    PL1.SqlOrdCod = "ORDER BY idsCodIdent ASC"
    PL1.SqlOrdAlfa = "ORDER BY idsDescricao ASC"

    PL1.Ativa()
  End Sub

  Private Sub cmdRegistra_Click() Handles cmdRegistra.Click
    Dim lCt As Short
    ' With Resume Next, an error in Salva moves on to the next row, and the audit entry is still
    ' written.
    On Error Resume Next
    MousePointer = VBRUN.MousePointerConstants.vbHourglass
    
    For lCt = 0 To List1.ListCount - 1
      If List1.Selected(lCt) Then
        With oCandProc
          .CodEmpresa = HSIS.CodEmpresa
          .CodProcesso = S_ZenbeTra.P_pslCodProcesso
          .CodPessoa = List1.ItemData(lCt)
          .Status = 0
          .Salva(1)
          ' A Retorno of 2 stops the loop, so selected rows below it are not saved.
          If .Retorno = 2 Then
            Exit For
          End If
        End With
      End If
    Next
    ' One entry is written per click. It names the process and the list code, not each person.
    oAudit.CR_Registra("Agenda Proc. Seletivos/Regiistra Candidatos/Processo: " & S_ZenbeTra.P_pslCodProcesso & "/Lista: " & txCdIdent.Text)
        
    MousePointer = VBRUN.MousePointerConstants.vbDefault
  End Sub

  Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
    Dim i As Short
    For i = 0 To List1.ListCount - 1
      List1.Selected(i) = True
    Next
  End Sub

  Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
    ' Errors jump to L1, which shows them and resumes at L0 to reset the pointer. Only the "SAI"
    ' key is handled.
    On Error GoTo L1

    Select Case Button.Key
      Case "SAI"
        VB6Methods.Unload6(Me)
    End Select
L0:
    MousePointer = VBRUN.MousePointerConstants.vbDefault
    Exit Sub
L1:
    Dim iRetorno As Short
    iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    Resume L0
  End Sub

  Private Sub Form_Load() Handles MyBase.Load
    setaHelpContextID(Me)
    Me.Icon = FMDI.Icon
    
    CR_s76CenterForm(Me)

    CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
    CRTBAR1.CR_SetBarra("0000000")
    
    lblDenom.Caption = ""
    With oPesqCand
      SetaConexao(.BD)
    End With
    With oCandProc
      SetaConexao(.BD)
    End With

    stBar.Panels.Item(1).Text = S_ZenbeTra.P_pslCodProcesso
    stBar.Panels.Item(2).Text = S_ZenbeTra.P_pslDenominacao
    
    ' oProcSel must be loaded here, because sMontaLista reads DataInicio, CodLotacao and CodCargo
    ' from it.
    With oProcSel
      SetaConexao(.BDConexao)
      .BDClasse = HSIS.BDClasse
    End With
    With oProcSel
      .CodEmpresa = HSIS.CodEmpresa
      .CodProcSeletivo = S_ZenbeTra.P_pslCodProcesso
      .TotalSet = False
      .MontaSet()
    End With

  End Sub

  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next
  End Sub

  Private Sub List1_Click() Handles List1.Click
    Dim i As Integer, sCandidatos As String
    
    i = List1.ListIndex
    sCandidatos = List1.ItemData(i)

  End Sub

  ''' <summary>
  ''' Each option button rebuilds the list from the list code currently in txCdIdent.
  ''' </summary>
  Private Sub OptEmp_Click(ByRef Index As Short) 'OptEmp
    sMontaLista()
  End Sub

  Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
    ' The code is copied into txCdIdent before sMontaLista reads it. Both branches end the
    ' hourglass set in cmdPlist_Click.
    If Status Then
      txCdIdent.Text = PL1.Retorno1
      lblDenom.Caption = PL1.Retorno2
      sMontaLista()
      MousePointer = VBRUN.MousePointerConstants.vbDefault
    Else
      MousePointer = VBRUN.MousePointerConstants.vbDefault
    End If
  End Sub

  Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
    'Tratamento da picklist
    oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
    MousePointer = VBRUN.MousePointerConstants.vbDefault
  End Sub

End Class
