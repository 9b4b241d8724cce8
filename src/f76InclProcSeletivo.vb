' Runs a pick-a-person dialog around the CRMATR1 selection control. Form_Load clears the chosen
' person code in S_ZenbeTra, sets the MATRIC filters and starts the selector. CRMATR1_Resposta
' then stores the chosen person and enrollment, or restarts the selection when it fails. The
' toolbar closes the form, and lfCancela tells Form_Unload which return code to write back to
' S_ZenbeTra.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports CRSelMat80
Imports VBLibrary.VBRUN
Partial Friend Class f76InclProcSeletivo
  Inherits VBLibrary.VB6Form

  ''' <summary>
  ''' Set to True on every path that closes without a usable choice. Form_Unload reads it to pick
  ''' the return code.
  ''' </summary>
  Private lfCancela As Short

  <System.Diagnostics.DebuggerNonUserCode()> _
  Public Sub New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub InitializeComponents()
    MyBase.ObjectIsInitializing = True
    InitializeComponent()
    MyBase.ObjectIsInitializing = False
  End Sub

  Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
    Dim liRet As Short
    liRet = oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
  End Sub

  ''' <summary>
  ''' The failure branch restarts the selector with the Form_Load filters, except that Candidato is
  ''' not set again.
  ''' </summary>
  Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
      If Status Then
        S_ZenbeTra.P_pslCodPessoa = CRMATR1.CR_oCodPessoa
        S_ZenbeTra.P_pslMatricula = CRMATR1.CR_oMatricula
      Else
        S_ZenbeTra.P_pslCodPessoa = 0
        With MATRIC
          .Cadastro = CRSelMat80.crEnumTipoCadastro.crEnumCadastroTodos
          .Pessoa = CRSelMat80.crEnumTipoPessoa.crEnumTipoAluno
          .Situacao = CRSelMat80.crEnumUltimaSituacao.crEnumTodasSituacoes
          .PermiteSelecao = True
        End With
      Dim liRet As Short
      liRet = CR_fStartMATRIC(CRMATR1)
    End If
  End Sub

  Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
    On Error GoTo Trata_Erro
    Select Case Button.Key
      Case "SAI"
        lfCancela = True
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub
      ' These keys do nothing, so the form stays open.
      Case "INCLUI", "EDITA", "EXCLUI"
      Case "SALVA"
        ' A person code still at 0, from Form_Load or a failed reply, makes saving count as a
        ' cancel.
        If S_ZenbeTra.P_pslCodPessoa = 0 Then
          lfCancela = True
        End If
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub
      Case "CANCELA"
        lfCancela = True
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub
    End Select
Fim:
    Me.MousePointer = MousePointerConstants.vbDefault
    Exit Sub

Trata_Erro:
    Dim liRet As Short
    liRet = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    Resume Fim

  End Sub

  Private Sub Form_Load() Handles MyBase.Load
  Dim lbRet as boolean
    setaHelpContextID(Me)
    Me.Icon = FMDI.Icon

    CR_s76CenterForm(Me)
    CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
    CRTBAR1.CR_SetBarra("0001100")

    ' The code is cleared first, so Save without a successful reply counts as a cancel.
    S_ZenbeTra.P_pslCodPessoa = 0
    With MATRIC
      .Candidato = ZenbeTra.S_ZenbeTra.P_pslCandidato
      .Cadastro = CRSelMat80.crEnumTipoCadastro.crEnumCadastroTodos
      .Pessoa = CRSelMat80.crEnumTipoPessoa.crEnumTipoAluno
      .Situacao = CRSelMat80.crEnumUltimaSituacao.crEnumTodasSituacoes
      .PermiteSelecao = True
    End With
    lbRet = CR_fStartMATRIC(CRMATR1)
    ' If the selector cannot start, the form closes at once as cancelled.
    If lbRet = False Then
      lfCancela = True
      VBLibrary.VB6Methods.Unload6(Me)
      Exit Sub
    End If
  End Sub

  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next
    ' Cancelling writes a return code of 0, and any other close writes True.
    If lfCancela Then
      S_ZenbeTra.P_pslCodRetorno = 0
      Me.MousePointer = MousePointerConstants.vbHourglass
      Me.MousePointer = MousePointerConstants.vbDefault
    Else
      Me.MousePointer = MousePointerConstants.vbHourglass
      S_ZenbeTra.P_pslCodRetorno = True
      Me.MousePointer = MousePointerConstants.vbDefault
    End If
  End Sub

End Class
