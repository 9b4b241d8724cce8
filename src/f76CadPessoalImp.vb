''' <summary>
''' Lets the user print a personnel register report for persons, either as collaborators or as
''' candidates, through a report manager object. The caller fills the write-only CR_ properties with
''' the person, filial, grouping and person-kind values, then calls CR_Exibe, which adapts the form
''' for candidates and shows it. The toolbar print button runs sImprime. It loads the edit masks and
''' turns them into print masks, then builds a selection formula from the chosen option button and
''' the stored values, and finally runs the report file picked by person kind. The stored values are
''' read only at print time, so they must be set before the user prints.
''' </summary>
Friend Class f76CadPessoalImp
	Inherits VBLibrary.VB6Form
	Private CgcFormat As String = "" '** Formato da mascara de edição
	Private CgcMask As String = ""
	Private CEIFormat As String = "" '** Formato da mascara de edição
	Private CeiMask As String = ""
    Private CPFFormat As String = "" '** Formato da mascara de edição
    Private CpfMask As String = ""
    Private InscrEstFormat As String = "" '** Formato da mascara de edição
    Private InscrEstmask As String = ""
    Private InscrMunFormat As String = "" '** Formato da mascara de edição
    Private InscrMunmask As String = ""
    Private DocIdentmask As String = ""
    Private DocIdentFormat As String = ""
    Private NroPismask As String = ""
    Private NroPisFormat As String = ""
    ''' <summary>
    ''' Form_Load replaces this instance and sets its preview title; sImprime then logs it on to the
    ''' server, sets its selection and formulas, picks the file and runs it.
    ''' </summary>
    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Filled by the caller through the CR_ properties and read only inside sImprime; any left
    ''' unset stay 0 or empty and go into the selection formula as such.
    ''' </summary>
    Private mCodPessoa As Integer
    ''' <summary>
    ''' A value of 2 selects the legal-person report and takes priority over mPesFisCadastro, whose
    ''' value 1 selects the register report; any other combination falls to the third report.
    ''' </summary>
    Private mPesFisJur As Short
    Private mPesFisCadastro As Short
    Private mNroFilial As Short
    Private mCodAgrupMatr As String = ""
    ''' <summary>
    ''' 1 puts the form in candidate mode; 0 adds the lotação restriction and the collaborators
    ''' title. The number is also written into the selection formula.
    ''' </summary>
    Private mCandidato As Short
    Private RegIdentCivilmask As String = ""
    Private RegIdentCivilFormat As String = ""


    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Each setter only stores its value; nothing is checked or used until sImprime runs.
    ''' </summary>
    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property

    Public WriteOnly Property CR_PesFisJur() As Short
        Set(ByVal Value As Short)
            mPesFisJur = Value
        End Set
    End Property

    Public WriteOnly Property CR_PesFisCadastro() As Short
        Set(ByVal Value As Short)
            mPesFisCadastro = Value
        End Set
    End Property

    Public WriteOnly Property CR_Candidato() As Short
        Set(ByVal Value As Short)
            mCandidato = Value
        End Set
    End Property

    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal Value As Short)
            mNroFilial = Value
        End Set
    End Property

    Public WriteOnly Property CR_CodAgrupMatr() As String
        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set
    End Property


    ''' <summary>
    ''' Returns True once the form is shown, or False if any step raises an error, which oErr
    ''' reports first. Show(0) opens the form modeless, so the function returns while the form stays
    ''' open.
    ''' </summary>
    Public Function CR_Exibe() As Boolean
        On Error GoTo Erro_CR_Exibe

        ' In candidate mode the third option is relabelled for the current candidate and the
        ' active-only box is hidden; otherwise the designer captions stay.
        If mCandidato = 1 Then
            optOpc(2).Caption = "Candidato Corrente"
            chkAtivos.Visible = False
        End If

        CR_Exibe = True

        Me.Show(0)

Final_CR_Exibe:
        Exit Function

Erro_CR_Exibe:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
        CR_Exibe = False
        Resume Final_CR_Exibe

    End Function

    ''' <summary>
    ''' Dispatches on the toolbar button key: SAI unloads the form and IMPRIME prints; other keys do
    ''' nothing. Errors from either path are shown under the Operação caption.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Erro_CRTBAR1_Clicado

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)

            Case "IMPRIME"
                sImprime()

        End Select
        Exit Sub

Erro_CRTBAR1_Clicado:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub

    ''' <summary>
    ''' Help context, centring, toolbar title and button set are applied before the report object is
    ''' replaced and given its preview title.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        CR_s76CenterForm(Me)

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")


        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, "Cadastro de Colaboradores")

    End Sub

    Private Sub sImprime()
        On Error GoTo Erro_sImprime

        Dim I As Short
        Dim TmpMaskImpFil As String = ""
        Dim TmpMaskImpCei As String = ""
        Dim TmpMaskImpCPF As String = ""
        Dim TmpMaskImpInscrEst As String = ""
        Dim TmpMaskImpInscrMun As String = ""
        Dim TmpMaskImpIdent As String = ""
        Dim TmpMaskImpPIS As String = ""
        Dim TmpMaskImpRIC As String = ""
        Dim TmpSelectionFormulae As String = ""
        Dim TmpRestricaoLotacao As String = ""

        ' Every exit, including a failed mask lookup or a trapped error, passes through
        ' Final_sImprime, which restores the default pointer.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Each lookup supplies a mask and format pair. A result above 0 shows its own message and
        ' abandons printing before the report is touched. So one failed lookup blocks every
        ' report, even one that never uses that mask.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then
            oErr.CR_Msg(30, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then
            oErr.CR_Msg(31, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
            oErr.CR_Msg(32, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(7, "global", InscrEstmask, InscrEstFormat) > 0 Then
            oErr.CR_Msg(33, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(8, "global", InscrMunmask, InscrMunFormat) > 0 Then
            oErr.CR_Msg(34, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat) > 0 Then
            oErr.CR_Msg(34, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(14, "global", NroPismask, NroPisFormat) > 0 Then
            oErr.CR_Msg(34, 16, "Crítica")
            GoTo Final_sImprime
        End If
        If oModObj.CR_fGetMascEdicao(19, "global", RegIdentCivilmask, RegIdentCivilFormat) > 0 Then
            oErr.CR_Msg(754, 16, "Crítica")
            GoTo Final_sImprime
        End If

        ' Turns an edit format into a print mask: each @ becomes X, each backslash is dropped and
        ' the next character is handled normally, and the first space ends the mask. Only the
        ' first 30 characters are scanned; past the end Mid returns an empty string, so a shorter
        ' format just stops growing. Example: format @@.@@@\-@@ gives XX.XXX-XX.
        For I = 1 To 30
            Select Case Mid(CgcFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpFil = TmpMaskImpFil & "X"
                Case "\"
                Case Else
                    TmpMaskImpFil = TmpMaskImpFil & Mid(CgcFormat, I, 1)
            End Select
        Next
        ' Same conversion for the CEI format; the following loops repeat it for CPF, InscrEst,
        ' InscrMun, identity, PIS and RIC.
        For I = 1 To 30
            Select Case Mid(CEIFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpCei = TmpMaskImpCei & "X"
                Case "\"
                Case Else
                    TmpMaskImpCei = TmpMaskImpCei & Mid(CEIFormat, I, 1)
            End Select
        Next
        For I = 1 To 30
            Select Case Mid(CPFFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpCPF = TmpMaskImpCPF & "X"
                Case "\"
                Case Else
                    TmpMaskImpCPF = TmpMaskImpCPF & Mid(CPFFormat, I, 1)
            End Select
        Next
        For I = 1 To 30
            Select Case Mid(InscrEstFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpInscrEst = TmpMaskImpInscrEst & "X"
                Case "\"
                Case Else
                    TmpMaskImpInscrEst = TmpMaskImpInscrEst & Mid(InscrEstFormat, I, 1)
            End Select
        Next
        For I = 1 To 30
            Select Case Mid(InscrMunFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpInscrMun = TmpMaskImpInscrMun & "X"
                Case "\"
                Case Else
                    TmpMaskImpInscrMun = TmpMaskImpInscrMun & Mid(InscrMunFormat, I, 1)
            End Select
        Next
        For I = 1 To 30
            Select Case Mid(DocIdentFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpIdent = TmpMaskImpIdent & "X"
                Case "\"
                Case Else
                    TmpMaskImpIdent = TmpMaskImpIdent & Mid(DocIdentFormat, I, 1)
            End Select
        Next
        For I = 1 To 30
            Select Case Mid(NroPisFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpPIS = TmpMaskImpPIS & "X"
                Case "\"
                Case Else
                    TmpMaskImpPIS = TmpMaskImpPIS & Mid(NroPisFormat, I, 1)
            End Select
        Next
        For I = 1 To 30
            Select Case Mid(RegIdentCivilFormat, I, 1)
                Case " "
                    Exit For
                Case "@"
                    TmpMaskImpRIC = TmpMaskImpRIC & "X"
                Case "\"
                Case Else
                    TmpMaskImpRIC = TmpMaskImpRIC & Mid(RegIdentCivilFormat, I, 1)
            End Select
        Next

        ' Logs the report on with the data source, user and password of the shared connection
        ' before any formula is set.
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ''**** Monta o critério de Seleção
        If mPesFisJur = 2 Then ''** pessoa jurídica
            If optOpc(0).Value Then
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'" & " and {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato
            ElseIf (optOpc(1).Value = True) Then
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'" & " and {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato
            Else
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & mCodPessoa
            End If
        ElseIf mPesFisCadastro = 1 Then ''** Pessoa Física Cadastro - a chave é a empresa/pessoa
            If optOpc(0).Value Then
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'" & " and {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato
            ElseIf (optOpc(1).Value = True) Then
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'" & " and {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato
            Else
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & mCodPessoa
            End If
        Else ''** Pessoa Física Registro
            If optOpc(0).Value Then
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'" & " and {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato
            ElseIf (optOpc(1).Value = True) Then
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'" & " and {MATRICULA_EXTERNA.mteCandidato} = " & mCandidato
            Else
                TmpSelectionFormulae = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "'" & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & mCodPessoa
            End If
        End If
        ' The active-only filter adds mteUltSituacao <> '3' but is skipped when a single person is
        ' printed, so that person appears whatever the status.
        If chkAtivos.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked And optOpc(2).Value = False Then
            TmpSelectionFormulae = TmpSelectionFormulae & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If
        ' Only for collaborators: the text from CR_GetSqlRelRestricao is appended directly, with
        ' no connector added here, and limits rows by filial and lotação according to
        ' oModObj.CR_TipoRestricao.
        If mCandidato = 0 Then
            TmpRestricaoLotacao = CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", oModObj.CR_TipoRestricao)
            TmpSelectionFormulae = TmpSelectionFormulae & TmpRestricaoLotacao
        End If
        ' Formula slots are set by index: 0 carries the company name and 1 the title. Values are
        ' wrapped in single quotes as report string constants.
        Report1.SelectionFormula = TmpSelectionFormulae
        Report1.SetFormula("NomEmpr= '" & HSIS.NomeEmpresa & "'", 0)
        If mCandidato = 0 Then
            Report1.WindowTitle = "Cadastro de Colaboradores"
            Report1.SetFormula("TitRelat= '" & "Cadastro de Colaboradores" & "'", 1)
        Else
            Report1.WindowTitle = "Cadastro de Candidatos"
            Report1.SetFormula("TitRelat= '" & "Cadastro de Candidatos" & "'", 1)
        End If
        ' File and mask formulas follow the same person-kind precedence as the selection. The
        ' legal-person report gets the Filial, CEI, CPF, InscrEst and InscrMun masks in slots 2 to
        ' 6. The other two reports get the identity, PIS, CPF and RIC masks in slots 2 to 5.
        If mPesFisJur = 2 Then ''** pessoa jurídica
            Report1.SetFormula("maskImpFilial= '" & TmpMaskImpFil & "'", 2)
            Report1.SetFormula("maskImpCEI= '" & TmpMaskImpCei & "'", 3)
            Report1.SetFormula("maskImpCPF= '" & TmpMaskImpCPF & "'", 4)
            Report1.SetFormula("maskImpInscrEst= '" & TmpMaskImpInscrEst & "'", 5)
            Report1.SetFormula("maskImpInscrMun= '" & TmpMaskImpInscrMun & "'", 6)
            Report1.ReportFileName = CR_f76MontaNomeExterno("rscpjc", False, 0)
        ElseIf mPesFisCadastro = 1 Then
            Report1.SetFormula("maskImpIdentidade= '" & TmpMaskImpIdent & "'", 2)
            Report1.SetFormula("maskImpPIS= '" & TmpMaskImpPIS & "'", 3)
            Report1.SetFormula("maskImpCPF= '" & TmpMaskImpCPF & "'", 4)
            Report1.SetFormula("maskImpRIC= '" & TmpMaskImpRIC & "'", 5)
            Report1.ReportFileName = CR_f76MontaNomeExterno("rscpfc", False, 0)
        Else
            Report1.SetFormula("maskImpIdentidade= '" & TmpMaskImpIdent & "'", 2)
            Report1.SetFormula("maskImpPIS= '" & TmpMaskImpPIS & "'", 3)
            Report1.SetFormula("maskImpCPF= '" & TmpMaskImpCPF & "'", 4)
            Report1.SetFormula("maskImpRIC= '" & TmpMaskImpRIC & "'", 5)
            Report1.ReportFileName = CR_f76MontaNomeExterno("rscpfr", False, 0)
        End If

        ' Action(1) runs the report. A False result is reported with the manager's own code and
        ' message, while errors raised during the call go to Erro_sImprime instead.
        If Not Report1.Action(1) Then
            Call oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

Final_sImprime:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' A trapped error is shown, and control resumes at Final_sImprime so the pointer is reset.
Erro_sImprime:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Final_sImprime

    End Sub

    ''' <summary>
    ''' Only turns on error resumption; no cleanup is done on unload.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

    End Sub
End Class
