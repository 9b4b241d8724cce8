' Prints a report of external registrations flagged as candidates (mteCandidato = 1) through a
' report manager object. The filter is narrowed by the company, by a grouping code, optionally by
' one branch and optionally by one job position. Picking a person type in cbTpPess sets the shared
' grouping code. The position options and the pick list set the shared position code and the text
' box. The toolbar's print button then runs sImprime, which reads those shared values and the
' option buttons to build the report's selection formula. Form_Load fills both combos, configures
' the report manager and starts with the all-positions option selected.
Partial Friend Class fCandCargoImp
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Created in the constructor and created again in Form_Load, so the instance used for printing
    ''' is the one given preview settings there.
    ''' </summary>
    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opRelat = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRelat_001, opRelat_000})
        opCargo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCargo_001, opCargo_000})
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_001, optOpc_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cbTpPess_Click() Handles cbTpPess.Click

        Dim iPos As Short
        Dim sDivisao As String = ""

        On Error Resume Next

        ' Entries are read as code, dash, text: for "10-Ativos" iPos is 3 and sDivisao becomes
        ' "10".
        iPos = InStr(cbTpPess.Text, "-")
        sDivisao = Microsoft.VisualBasic.Left(cbTpPess.Text, iPos - 1)
        ' The grouping code in S_ZenbeTra.P_ccrCodAgrupMatr is what sImprime later filters on.
        iPos = CR77Lib.oFAD.CR_fGetAgrupMatricula(sDivisao, S_ZenbeTra.P_ccrCodAgrupMatr)

    End Sub

    Private Sub sImprime()

        On Error GoTo L1

        Dim sSelFor As String = ""
        Dim sSubrep As String = ""

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With Report1

            ' An empty name targets the main report for this logon; the loop below then points at
            ' each subreport in turn.
            .SubreportToChange = ""
            .LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

            ' Doubling single quotes keeps a value such as O'Neil a valid literal inside the
            ' formula.
            sSelFor = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
            sSelFor = sSelFor & " AND {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & Replace(S_ZenbeTra.P_ccrCodAgrupMatr, "'", "''") & "'"
            ' A position record matches when its company equals P_EmpCargo or is empty.
            sSelFor = sSelFor & " AND {MATRICULA_EXTERNA.mteCandidato} = 1 and {CES_CARGO.CodEmpresa} in ['" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "', '']"

            If optOpc(1).Value = True Then
                ' The branch number comes from the ItemData of the selected branch entry.
                sSelFor = sSelFor & "AND {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.ItemData(cbFilial.ListIndex)
            End If

            If opCargo(1).Value = True Then
                sSelFor = sSelFor & " and {CES_CARGO.CodCargo} = '" & Replace(S_ZenbeTra.P_ccrCargo, "'", "''") & "'"
            End If

            .SelectionFormula = sSelFor

            .SetFormula("NomEmpr= '" & Replace(CR77LibLogin.HSIS.NomeEmpresa, "'", "''") & "'", 0)

            ' Option 0 requests the summary layout by setting the second formula slot to 1; any
            ' other choice sets it to 0.
            If opRelat(0).Value = True Then
                .SetFormula("Resumido= 1", 1)
            Else
                .SetFormula("Resumido= 0", 1)
            End If

            .ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rscdcg", False, 0)

            ' Every subreport gets the same credentials; with zero subreports the loop body never
            ' runs.
            For i As Short = 0 To (.GetNSubreports() - 1)

                sSubrep = .GetNthSubreportName(i)
                .SubreportToChange = sSubrep
                .LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

            Next i

            ' A failed run is reported with the manager's own error code and message.
            If Not .Action(1) Then

                CR77Lib.oErr.CR_ExibeErros(.CodErro, .MsgErro, vbCritical, "Impressão", 0)

            End If

        End With

L0:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L1:
        ' Resume L0 clears the error and restores the default pointer.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Impressão", 0)

        Resume L0

    End Sub

    ''' <summary>
    ''' The pointer stays as an hourglass until PL1_Change or PL1_TrapError resets it.
    ''' </summary>
    Private Sub cmdPList_Click() Handles cmdPlist.Click

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With PL1

            .DBClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.DBConexao)
            .Tipo = CRPLst80.crEnumTipoPickList.crTipoCar
            .Titulo = "Cargos"
            .Campo1 = "CodCargo"
            .Campo2 = "Denominacao"
            .Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "' AND Habilitado=0"

            ' Numeric codes are sorted as numbers, using the cast syntax chosen by BDClasse, so
            ' that 2 comes before 10.
            If CR77Lib.oModObj.CR_f76CodCargoNumerico() Then
                If CR77LibLogin.HSIS.BDClasse = 0 Then
                    .SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
                ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then
                    .SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                ElseIf CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then
                    .SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
                Else
                    .SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                End If
            Else
                .SqlOrdCod = "ORDER BY Codcargo ASC"
            End If

            .SqlOrdAlfa = "ORDER BY Denominacao ASC"
            .Ativa()

        End With

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo L1

        ' The key is uppercased, so the button key's letter case does not matter.
        Select Case UCase(Button.Key)
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select

        Exit Sub

L1:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)

        Me.Icon = CR77LibView.FMDI.Icon

        'Configurações do Menu Principal
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        Me.Left = 45
        Me.Top = 45

        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
        CR77Lib.oModObj.CR_sCarregaTpPess(cbTpPess, 4)

        ' Replaces the instance built in the constructor.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

        opCargo(0).Value = True

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub opCargo_Click(ByRef Index As Short)

        ' Option 0 means all positions: the position code is reset to "0" and the pick list is
        ' disabled.
        If opCargo(0).Value = True Then
            txCargo.Text = ""
            S_ZenbeTra.P_ccrCargo = CStr(0)
            cmdPlist.Enabled = False
        Else
            cmdPlist.Enabled = True
        End If

    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' The code and text are taken only when Status is true, so the previous choice survives
        ' when it is false.
        If Status Then
            S_ZenbeTra.P_ccrCargo = PL1.Retorno1
            txCargo.Text = PL1.Retorno2
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Pick list errors are reported, and the pointer is reset because PL1_Change may not
        ' follow.
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

End Class
