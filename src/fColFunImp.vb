' Form that builds and prints a report listing collaborators or candidates. The caller sets the
' write-only CR_ properties and then calls CR_Exibe, which shows the form and fires Form_Load.
' Form_Load resolves the per-table company codes into the P_Emp*_T fields and creates the report
' manager. The toolbar's IMPRIME button runs sImprime, which combines the selected option button,
' the stored properties and those resolved codes into a selection formula, sets title formulas and
' runs the report.
Imports VBLibrary

Partial Friend Class fColFunImp
    Inherits VBLibrary.VB6Form
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' OBJETIVO: Emissão de relação de Colaboradores / Candidatos
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Grouping code quoted into every selection formula that sImprime builds; it holds whatever
    ''' the caller last assigned through CR_CodAgrupMatricula.
    ''' </summary>
    Dim mCodAgrupMatr As String = ""
    Dim mPessoaFisica As Boolean
    Dim mCadastroNormal As Boolean
    Dim mCodPessoa As Integer
    Dim mMatricula As Integer
    ''' <summary>
    ''' Controls two things: a value of 1 relabels the third option before the form is shown, and
    ''' sImprime uses the value both as the mteCandidato filter and to choose between the
    ''' collaborator and candidate titles.
    ''' </summary>
    Dim mCandidato As Short
    ''' <summary>
    ''' Branch number used only by the current-branch and current-person filters; the whole-company
    ''' filter ignores it.
    ''' </summary>
    Dim mNroFilial As Short

    ''' <summary>
    ''' Company codes resolved once in Form_Load. The lotação code goes into every filter, while the
    ''' horário and cargo codes are used only when mCadastroNormal is true.
    ''' </summary>
    Dim P_EmpBenef_T As String = ""
    Dim P_EmpCargo_T As String = ""
    Dim P_EmpHorar_T As String = ""
    Dim P_EmpLotac_T As String = ""

    ''' <summary>
    ''' Built from optOpc_002, optOpc_001 and optOpc_000 in that order, so index 0 refers to
    ''' optOpc_002. sImprime treats index 0 as the whole company, index 1 as the current branch, and
    ''' anything else as the current person.
    ''' </summary>
    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Returns True once Show succeeds; any error is reported and the result becomes False.
    ''' CR_Candidato must be set before this call, because the caption is chosen here and is not
    ''' updated later.
    ''' </summary>
    Public Function CR_Exibe() As Boolean

        On Error GoTo Trata_Erro
        If mCandidato = 1 Then
            optOpc(2).Caption = "Candidato Corrente"
        End If
        ' Set before Show so the success result is already in place if Show returns normally; the
        ' handler overwrites it on failure.
        CR_Exibe = True
        Me.Show(0, Nothing)

Fim:

        Exit Function

Trata_Erro:

        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
        CR_Exibe = False
        Resume Fim
    End Function

    ''' <summary>
    ''' The setters only store values. sImprime reads them when printing, so they can be assigned
    ''' any time before the print button is pressed.
    ''' </summary>
    Public WriteOnly Property CR_CodAgrupMatricula() As String
        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set
    End Property
    Public WriteOnly Property CR_PessoaFisica() As Boolean
        Set(ByVal Value As Boolean)
            mPessoaFisica = Value
        End Set
    End Property
    Public WriteOnly Property CR_CadastroNormal() As Boolean
        Set(ByVal Value As Boolean)
            mCadastroNormal = Value
        End Set
    End Property
    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property
    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal Value As Integer)
            mMatricula = Value
        End Set
    End Property
    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal Value As Short)
            mNroFilial = Value
        End Set
    End Property
    Public WriteOnly Property CR_Candidato() As Short
        Set(ByVal Value As Short)
            mCandidato = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds the selection formula and runs the report. Every exit, whether normal or through
    ''' ImprimirErro, passes through Final, which restores the mouse pointer.
    ''' </summary>
    Private Sub sImprime()

        Dim Restricao As String = ""
        Dim RestricaoFilial As String = ""
        Dim Empresa As String = ""
        Dim TipoImpres As Short
        '--------------------------------------------------------------------
        'ROTINA DE DEFINIÇÃO DE FONTES E SELEÇÃO DE DADOS DO REPORT
        '--------------------------------------------------------------------

        On Error GoTo ImprimirErro

        ' Busy cursor; Final resets it to 0 on both the success path and the error path.
        MousePointer = 11

        'Busca a empresa selecionada para emitir o relatório
        If I_AdmRecr Then
            Empresa = I_EmprSelec
        Else
            Empresa = HSIS.CodEmpresa
        End If

        ' TipoImpres follows the candidate flag, and the same value feeds the mteCandidato filter and the
        ' report title choice below.
        TipoImpres = mCandidato


        'Conecta o relatório ao Banco de Dados
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        ' The normal registry adds filters on RGL_HORARIO and CES_CARGO company codes and uses the
        ' rapffu report; the other mode filters only lotação and GPRS and uses racpfu.
        If mCadastroNormal Then
            If optOpc(0).Value Then
                'Emissão de uma empresa
                RestricaoFilial = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Empresa
                ' Each fragment begins by closing the previous quoted text value. Numeric values
                ' such as TipoImpres are left unquoted, so the next fragment starts with " and"
                ' and no quote. Keep this alternation when adding fields.
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCandidato} = " & TipoImpres
                RestricaoFilial = RestricaoFilial & " and {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac_T
                RestricaoFilial = RestricaoFilial & "' and {GPRS.grpCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {RGL_HORARIO.CodEmpresa} = '" & P_EmpHorar_T
                RestricaoFilial = RestricaoFilial & "' and {CES_CARGO.CodEmpresa} = '" & P_EmpCargo_T & "'"
            ElseIf optOpc(1).Value Then
                'Emissão da filial corrente
                RestricaoFilial = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial
                RestricaoFilial = RestricaoFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCandidato} = " & TipoImpres
                RestricaoFilial = RestricaoFilial & " and {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac_T
                RestricaoFilial = RestricaoFilial & "' and {GPRS.grpCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {RGL_HORARIO.CodEmpresa} = '" & P_EmpHorar_T
                RestricaoFilial = RestricaoFilial & "' and {CES_CARGO.CodEmpresa} = '" & P_EmpCargo_T & "'"
            Else
                'Emissão do colabrador corrente
                RestricaoFilial = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial
                RestricaoFilial = RestricaoFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCandidato} = " & TipoImpres
                RestricaoFilial = RestricaoFilial & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & mCodPessoa
                RestricaoFilial = RestricaoFilial & " and {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac_T
                RestricaoFilial = RestricaoFilial & "' and {GPRS.grpCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {RGL_HORARIO.CodEmpresa} = '" & P_EmpHorar_T
                RestricaoFilial = RestricaoFilial & "' and {CES_CARGO.CodEmpresa} = '" & P_EmpCargo_T & "'"
            End If
        Else
            If optOpc(0).Value Then
                'Emissão de uma empresa
                RestricaoFilial = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCandidato} = " & TipoImpres
                RestricaoFilial = RestricaoFilial & " and {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac_T
                RestricaoFilial = RestricaoFilial & "' and {GPRS.grpCodEmpresa} = '" & Empresa & "'"
            ElseIf optOpc(1).Value Then
                'Emissão da filial corrente
                RestricaoFilial = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial
                RestricaoFilial = RestricaoFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCandidato} = " & TipoImpres
                RestricaoFilial = RestricaoFilial & " and {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac_T
                RestricaoFilial = RestricaoFilial & "' and {GPRS.grpCodEmpresa} = '" & Empresa & "'"
            Else
                'Emissão do colabrador corrente
                RestricaoFilial = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Empresa
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial
                RestricaoFilial = RestricaoFilial & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr
                RestricaoFilial = RestricaoFilial & "' and {MATRICULA_EXTERNA.mteCandidato} = " & TipoImpres
                RestricaoFilial = RestricaoFilial & " and {MATRICULA_EXTERNA.mteCodPessoa} = " & mCodPessoa
                RestricaoFilial = RestricaoFilial & " and {LOTACAO.lotCodEmpresa} = '" & P_EmpLotac_T
                RestricaoFilial = RestricaoFilial & "' and {GPRS.grpCodEmpresa} = '" & Empresa & "'"
            End If
        End If

        'Não imprime colaboradores desligados
        If chkAtivos.Value = 1 And optOpc(2).Value = False Then
            RestricaoFilial += " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If

        'Verifica o tipo de restrição
        Restricao = CR77Lib.CR_GetSqlRelRestricao(Empresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", oModObj.CR_TipoRestricao)

        RestricaoFilial += Restricao


        'ENVIA PARAMETROS DO RELATÓRIO
        'PASSA A FÓRMULA DE SELEÇÃO DO RELATÓRIO
        Report1.SelectionFormula = RestricaoFilial

        'PASSA O NOME DA EMPRESA PARA O REPORT
        Report1.SetFormula("NomEmpr= '" & HSIS.NomeEmpresa & "'", 0)

        ' Only 0 gives the collaborator title; any other value, such as 1, gives the candidate
        ' title, which matches the relabelled option.
        If TipoImpres = 0 Then
            Report1.WindowTitle = "Cadastro de Colaboradores"
            Report1.SetFormula("TitRelat= 'Cadastro de Colaboradores'", 1)
        Else
            Report1.WindowTitle = "Cadastro de Candidatos"
            Report1.SetFormula("TitRelat= 'Cadastro de Candidatos'", 1)
        End If
        Report1.SetFormula("CST= '" & HSIS.CustomID & "'", 2)

        ' The report file name is built from a base name that depends on the registry mode chosen
        ' above.
        If mCadastroNormal Then
            Report1.ReportFileName = CR_f76MontaNomeExterno("rapffu", False, 0)
        Else
            Report1.ReportFileName = CR_f76MontaNomeExterno("racpfu", False, 0)
        End If
        ' A failed run reports the manager's own CodErro and MsgErro, not the VB Err object, and
        ' still falls through to Final.
        If Report1.Action(1) Then
        Else
            oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

Final:
        MousePointer = 0
        Exit Sub

ImprimirErro:
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume Final

    End Sub

    ''' <summary>
    ''' Toolbar dispatch: SAI unloads the form and IMPRIME prints. Errors raised here are reported,
    ''' and the handler then ends.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select

Fim:
        Exit Sub

Trata_Erro:

        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    ''' <summary>
    ''' Resolves the company codes and prepares the report manager before any printing can happen.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        ' Under I_AdmRecr, a parameter company equal to the logged-in company is swapped for the
        ' selected one. For example, if P_EmpCargo equals HSIS.CodEmpresa, I_EmprSelec is used for
        ' cargo. Otherwise each parameter is kept as is, matching how sImprime chooses Empresa.
        If I_AdmRecr Then

            If P_EmpBenef = HSIS.CodEmpresa Then
                P_EmpBenef_T = I_EmprSelec
            Else
                P_EmpBenef_T = P_EmpBenef
            End If

            If P_EmpCargo = HSIS.CodEmpresa Then
                P_EmpCargo_T = I_EmprSelec
            Else
                P_EmpCargo_T = P_EmpCargo
            End If

            If P_EmpHorar = HSIS.CodEmpresa Then
                P_EmpHorar_T = I_EmprSelec
            Else
                P_EmpHorar_T = P_EmpHorar
            End If

            If P_EmpLotac = HSIS.CodEmpresa Then
                P_EmpLotac_T = I_EmprSelec
            Else
                P_EmpLotac_T = P_EmpLotac
            End If

        Else
            P_EmpBenef_T = P_EmpBenef
            P_EmpCargo_T = P_EmpCargo
            P_EmpHorar_T = P_EmpHorar
            P_EmpLotac_T = P_EmpLotac
        End If
        ' Replaces the instance created by the field initializer. The preview is set up with the
        ' collaborator title, and sImprime overrides WindowTitle later when candidates are
        ' printed.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR_s77SetRPreviewDim(Report1, "Cadastro de Colaboradores")
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload


    End Sub

End Class
