''' <summary>
''' Lets the user pick a candidate's registration through the CRMATR1 selection control and hands
''' the choice back through shared P_psq variables. Form_Load configures MATRIC and starts the
''' control. CRMATR1_Resposta then either copies the chosen person's code, registration and name, or
''' resets and restarts the search. Toolbar buttons close the form. Form_Unload reads lfCancela to
''' decide whether the caller gets the observation and P_CodRetorno True, or P_CodRetorno Nothing.
''' </summary>
Friend Class fVincListPesq
    Inherits VBLibrary.VB6Form
    '[ Variáveis private
    Dim lfCancela               As Short

    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim Resp As Short
        'Tratamento de erro
        Resp = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
    End Sub

    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        Dim Resp As Short
        If Status = True Then
            With CRMATR1
                P_psqCodPessoa = .CR_oCodPessoa
                P_psqMatrExterna = .CR_oMatricula
                P_psqNomePessoa = .CR_oNomePessoa
            End With
        Else
            ' A false status clears the person code and observation, reapplies the candidate
            ' search settings and restarts the control so the user can pick again; Candidato is
            ' left as Form_Load set it.
            P_psqCodPessoa = 0
            txObservacao.Text = ""
            With MATRIC
                .Cadastro = CRSelMat80.crEnumTipoCadastro.crCadCandidato
                .Pessoa = CRSelMat80.crEnumTipoPessoa.crPessoaNaoRetorna
                .Situacao = CRSelMat80.crEnumUltimaSituacao.crNaoRetornaInativa
                .PermiteSelecao = True
            End With
            Resp = CRLibMatric.CR_fStartMATRIC(CRMATR1)
        End If
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo erro
        Select Case Button.Key
            Case "SAI"
                lfCancela = -1
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            ' These keys have no action here and fall through to sair, which only resets the mouse
            ' pointer.
            Case "INCLUI", "EDITA", "EXCLUI"

            Case "SALVA"
                ' Saving while the person code is still 0 (from Form_Load or a false answer) is
                ' treated like a cancel.
                If P_psqCodPessoa = 0 Then
                    lfCancela = -1
                End If

                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "CANCELA"
                lfCancela = -1
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
        End Select

sair:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
erro:
        'é preciso colocar On Error Goto erro em todos os Eventos que não são
        'feitos na mão pelo programador, como Formularios, Menu, Botões,...
        Dim Resp As Int16
        Resp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        ' Resume sair clears the error and restores the default pointer after the message is
        ' shown.
        Resume sair
    End Sub


    Private Sub Form_Load() Handles MyBase.Load
        SetaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        CR_s76CenterForm(Me)

        'Estes comandos estão no Form_Load de todos os forms
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0001100")

        P_psqCodPessoa = 0
        With MATRIC
            .Candidato = P_psqCandidato
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crCadCandidato
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crPessoaNaoRetorna
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crNaoRetornaInativa
            .PermiteSelecao = True
        End With
        ' If the control cannot start, the form closes at once with lfCancela set, so the caller
        ' receives P_CodRetorno as Nothing.
        If Not CRLibMatric.CR_fStartMATRIC(CRMATR1) Then
            lfCancela = -1
            VBLibrary.VB6Methods.Unload6(Me)
        End If
    End Sub
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        ' lfCancela stays 0 unless exit, cancel, a failed start or saving without a person set it
        ' to -1 before closing.
        If lfCancela = 0 Then
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            P_psqObservacao = txObservacao.Text
            P_CodRetorno = True
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Else
            P_CodRetorno = Nothing
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub
End Class
