' Prints a position report for the current company and the chosen grouping of registrations,
' optionally limited to one branch and one position. Choosing a person type stores the grouping in
' P_ecrCodAgrupMatr, and the picklist stores the position code in P_ecrCargo. The toolbar's
' IMPRIME button runs sImprime, which builds a selection formula from that shared state and the
' option buttons, logs the report and each subreport onto the server, then runs it.
Imports VB = Microsoft.VisualBasic

Friend Class fClbCargoImp
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Form_Load replaces this instance with a new one, so sImprime works with that one.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opCargo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opRelat As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_000, optOpc_001})
        opCargo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCargo_000, opCargo_001})
        opRelat = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRelat_000, opRelat_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Takes the text before the first hyphen as the division code (for "3-Staff", iPos is 2 and
    ''' the code is "3") and looks up its grouping. When the text has no hyphen, InStr gives 0 and
    ''' Left gets -1; Resume Next skips that error.
    ''' </summary>
    Private Sub cbTpPess_Click() Handles cbTpPess.Click
        Dim iPos As Short
        Dim sDivisao As String = ""

        On Error Resume Next
        iPos = InStr(cbTpPess.Text, "-")
        sDivisao = VB.Left(cbTpPess.Text, iPos - 1)
        iPos = CR77Lib.oFAD.CR_fGetAgrupMatricula(sDivisao, P_ecrCodAgrupMatr)
    End Sub
    Private Sub sImprime()
        On Error GoTo Trata_Erro

        Dim SelFormula As String = ""
        Dim lSub As String = ""

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'Manda impressão
        Report1.SubreportToChange = ""
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' Company, grouping and mteCandidato = 0 always apply. Text values are quoted, and the
        ' branch number is not.
        SelFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"
        SelFormula &= " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & P_ecrCodAgrupMatr & "'"
        SelFormula &= " and {MATRICULA_EXTERNA.mteCandidato} = 0 "

        If optOpc(1).Value Then
            SelFormula &= " and {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
        End If

        If opCargo(1).Value Then
            SelFormula &= " and {CES_CARGO.CodCargo} = '" & P_ecrCargo & "'"
        End If

        Report1.SelectionFormula = SelFormula
        ' Formula slot 0 holds the company name. Slot 1 holds Resumido, which is 1 when opRelat(0)
        ' is selected and 0 otherwise.
        Report1.SetFormula("NomEmpr= '" & CR77LibLogin.HSIS.NomeEmpresa & "'", 0)
        If opRelat(0).Value Then
            Report1.SetFormula("Resumido= 1", 1)
        Else
            Report1.SetFormula("Resumido= 0", 1)
        End If

        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsclcg", False, 0)

        Dim lNReg As Short
        ' Each subreport needs its own logon. Setting SubreportToChange points LogOnServer at that
        ' subreport.
        For lNReg = 0 To Report1.GetNSubreports - 1
            lSub = Report1.GetNthSubreportName(lNReg)
            Report1.SubreportToChange = lSub

            Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        Next

        ' Action(1) runs the report. A False result shows the manager's own error code and
        ' message.
        If Not Report1.Action(1) Then
            Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical, "Impressão", 0)
        End If

Sai:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' Any error lands here and resumes at Sai, so the cursor is always restored.
Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)
        Resume Sai

    End Sub

    Private Sub cmdPList_Click() Handles cmdPlist.Click

        ' This hourglass is reset in PL1_Change or PL1_TrapError.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crCdDc
        PL1.Titulo = "Cargos"
        PL1.Campo1 = "CodCargo"
        PL1.Campo2 = "Denominacao"
        ' Lists enabled positions of P_EmpCargo. Single quotes are doubled so the value stays
        ' inside the SQL literal.
        PL1.Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"

        ' Numeric codes sort by value, using the function each database class understands: Val for
        ' 0, TO_NUMBER for 1, and Cast for 2 to 4. Any other class falls back to TO_NUMBER.
        If CR77Lib.oModObj.CR_f76CodCargoNumerico() Then
            If CR77LibLogin.HSIS.BDClasse = 0 Then
                PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
            ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then
                PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
            ElseIf CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then
                PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
            Else
                PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
            End If

        Else
            PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
        End If

        PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"

        PL1.Ativa()

    End Sub
    Private Sub CRTBAR1_Clicado(Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo Trata_Erro

        ' Keys other than IMPRIME and SAI are ignored.
        Select Case Button.Key
            Case "IMPRIME"
                sImprime()

            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)

        End Select

        Exit Sub

Trata_Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        Me.Left = 45
        Me.Top = 45

        ' Fills the branch and person-type combos that sImprime and cbTpPess_Click read.
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        CR77Lib.oModObj.CR_sCarregaTpPess(cbTpPess, 4)

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

        Me.opCargo(0).Value = True

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Option 0 means all positions, so it clears the chosen position and disables the picklist
    ''' button. Option 1 enables the button.
    ''' </summary>
    Private Sub opCargo_Click(ByRef Index As Short)
        If Me.opCargo(0).Value = True Then
            txCargo.Text = ""
            P_ecrCargo = 0
            cmdPlist.Enabled = False
        Else
            cmdPlist.Enabled = True
        End If
    End Sub

    Private Sub PL1_Change(Indice As Short, Status As Boolean) Handles PL1.Change
        ' Status is true only when a pick was made. Retorno1 is the code and Retorno2 the
        ' description shown.
        If Status Then
            P_ecrCargo = PL1.Retorno1
            txCargo.Text = PL1.Retorno2

        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub


    ''' <summary>
    ''' Reports the picklist failure and restores the cursor left as an hourglass by cmdPList_Click.
    ''' </summary>
    Private Sub PL1_TrapError(Tipo As Short, CodErro As Integer, Descricao As String, OndeOcorreu As String) Handles PL1.TrapError
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

End Class
