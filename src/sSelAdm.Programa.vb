' Runs a batch admission for every employee selected in List1 on the sSelAdm form. Each selected
' entry's text is parsed into a registration number, name, company, branch and person type, which
' are loaded into the shared S_ZenbeTra and DT state before lfCriticaAdmissao and SalvaProgr are
' called. A log file in the temp directory stays open for the whole run, and the form's buttons
' are disabled until the end. Every path after setup, including runtime errors, leaves through the
' Executa_Fim label. That label restores the form, closes the log and, when FlagErro is set, shows
' the summary form.
Option Strict Off
Option Explicit On

#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports VBLibrary

#End Region

Partial Friend Class sSelAdm
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' File number of the log opened by cmdPrograma_Click. It is closed at Executa_Fim.
    ''' </summary>
    Dim ArqMsg As Short
    ''' <summary>
    ''' Reset to False at the start of each run. When it is True at the end, the summary form
    ''' sResumo is shown.
    ''' </summary>
    Private FlagErro As Boolean

    ''' <summary>
    ''' Registration number parsed from the list entry currently being processed. It is used as the
    ''' key for loading oPreCadAdm.
    ''' </summary>
    Dim lNroMatric As Integer

    ''' <summary>
    ''' Holds the person code of the current entry, taken from the list item's ItemData.
    ''' </summary>
    Dim DT As TD_ParamPessoa

    Private Sub cmdPrograma_Click() Handles cmdPrograma.Click
        Dim ACCodigo As Short
        Dim total As Integer
        Dim CODERR As Short
        Dim tCodErro As Short
        Dim tMsgErro As String
        Dim Pilha As Stack(Of Integer)
        Dim Filename As String
        Dim Tipo As String = ""
        Dim sRegistro As String
        Dim ArqOrigem As Integer
        Dim IndReg As Integer
        Dim P As Short
        Dim L As Integer
        Dim C As Integer
        Dim sMat As String
        Dim sTxt As String
        Dim i As Integer
        Dim iVetor As Integer
        Dim iContador As Integer
        Dim iResultado As String
        Dim Item As String
        Dim Dummy As String
        Dim iPos1 As Short
        Dim iPos2 As Short
        Dim mCodPessoa As Integer
        Dim mPercent As Single
        Dim iSistema, fPert As Short
        Dim sErroAcesso As String
        Dim sChave As String

        Pilha = New Stack(Of Integer)

        Filename = ""

        Dim coSQL As String = ""
        Dim Contrato As String = ""
        Dim VetorI As String

        On Error GoTo ErroPrograma

        Dim sIntegAtiva As String = ""
        Dim lValida As Integer

        Dim lMatrInicial As Integer = 0

        ' For custom ID CST0002, the starting registration number must be blank or valid. A blank
        ' value asks for confirmation with No as the default button and passes 0. An invalid value
        ' shows message 466 and exits before any buttons are disabled.
        If CR77LibLogin.HSIS.CustomID = "CST0002" Then

            If Trim(txMatrInicial.Text) = "" Then
                If VB6Methods.MsgBox6("A matrícula inicial não foi informada, se for dado prosseguimento ao processo as matrículas" &
                          " serão geradas conforme a ordem dos códigos disponíveis! Confirma?",
                          MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Admissão em Massa") = MsgBoxResult.No Then
                    Exit Sub
                End If
                lMatrInicial = 0
            Else
                If Not CR77Lib.oLib.CR_fValidaMatricula(txMatrInicial.Text) Then
                    CR77Lib.oErr.CR_Msg(466, vbCritical, "Admissão em Massa")
                    txMatrInicial.SetFocus()
                    Exit Sub
                End If
                ' Option Strict Off lets the validated text convert implicitly to Integer.
                lMatrInicial = txMatrInicial.Text
            End If

        End If

        ' Disables the form's action buttons so nothing runs while the batch does. Executa_Fim
        ' re-enables them on every later exit path.
        cmdOK.Enabled = False
        cmdExecSelec.Enabled = False
        cmdInclui.Enabled = False
        cmdExclui.Enabled = False
        cmdSelTodos.Enabled = False
        cmdDesmarcaTodos.Enabled = False

        ArqMsg = -1
        ArqMsg = VB6FileMethods.FreeFile6(0)

        ' The station number is formatted with "0#", so station 3 gives ADMMASSA03.LOG.
        Filename = "\ADMMASSA" & (VB6Methods.Format6(CR77LibLogin.HSIS.NroEstacao, "0#", 0, 0)) & ".LOG"

        VB6FileMethods.FileOpen6(ArqMsg, (CR77LibLogin.HSIS.DiretorioTemp) & Filename, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
        VB6FileMethods.FilePrintLine6(ArqMsg, "Ocorrencias na Geração das Admissões em: " & Today & " - " &
                          TimeOfDay)
        VB6FileMethods.FilePrintLine6(ArqMsg, "*" &
                          "---------------------------------------------------------------------------")

        FlagErro = False

        If List1.SelCount = 0 Then
            VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
            GoTo Executa_Fim
        End If

        Dim fPercent As Single
        ' Progress advances for every list item, selected or not, so it reaches 100 after the last
        ' item. With 4 items, each step adds 25.
        fPercent = 100 / List1.ListCount
        mCodPessoa = 0


        ' For custom ID CST0001, the batch aborts before any admission is made if a
        ' company/contract-type pair is missing from CST_BNF_CONTRATOS. Only the first such pair
        ' returned is reported.
        If CR77LibLogin.HSIS.CustomID = "CST0001" Then

            'Fazer a validação do contrato antes de iniciar o programa

            coSQL = "SELECT DISTINCT MTECODEMPRESA,PFUTIPOCONTRATO"

            coSQL &= " FROM MATRICULA_EXTERNA M, PESSOA_FUNC P,BNF_OPCAO_PESSOA B"
            coSQL &= " WHERE NOT EXISTS (SELECT * FROM CST_BNF_CONTRATOS"
            coSQL &= "                   WHERE CNTCODEMPRESA = M.MTECODEMPRESA"
            coSQL &= "                   AND CNTTIPOCONTRATO=P.PFUTIPOCONTRATO)"
            coSQL &= " AND MTECODPESSOA = PFUCODPESSOA"
            coSQL &= " AND MTECODPESSOA = BOPCODPESSOA"
            coSQL &= " AND PFUTIPOCONTRATO IS NOT NULL"
            coSQL &= " AND BOPCODBENEFICIO in ('001','013','015')"
            coSQL &= " AND MTECANDIDATO = 0"
            coSQL &= " AND MTEULTSITUACAO <> '3'"

            dset = CR77LibLogin.HSIS.BDConexao.Execute(coSQL, , 0)

            If Not dset.EOF Then

                VB6Methods.MsgBox6(("Contrato não cadastrado para: " &
                    Chr(10) & "Empresa: " & dset.Fields("mteCodEmpresa").Value & Chr(10) & "Tipo Contrato: " &
                    dset.Fields("pfuTipoContrato").Value), MsgBoxStyle.OkOnly, Nothing)

                GoTo Executa_Fim

            End If

        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        CR77LibView.CR_fSetProgresso("Seleção p/ Admissão", 0, "Inicializando...", "", 0)

        For i = 1 To List1.ListCount
            If List1.Selected(i - 1) Then
                Item = List1.List(i - 1)

                ' Entries are expected in the form "company/branch/type/registration - name -
                ' ...". For "10/2/5/777 - NOME - X", the first "-" is at 12 and the third "/" at
                ' 7. Mid(8, 4) gives "777 ", so Val returns 777. If a "-" or "/" is missing, Mid
                ' receives a negative length, raises an error and lands in ErroPrograma.
                iPos1 = InStr(Item, "-")
                iPos2 = InStr(Item, "/")
                iPos2 = InStr(iPos2 + 1, Item, "/")
                iPos2 = InStr(iPos2 + 1, Item, "/")

                lNroMatric = Val(Trim(Mid$(Item, iPos2 + 1, iPos1 - iPos2 - 1)))

                iPos2 = InStr(iPos1 + 1, Item, "-")
                sNomeColab = Trim(Mid$(Item, iPos1 + 1, iPos2 - iPos1 - 1))
                DT.lCodPess = List1.ItemData(i - 1)

                ' Rescans from the first "/". For the example above, this yields company "10",
                ' branch "2" and type "5".
                iPos1 = InStr(Item, "/")
                S_ZenbeTra.P_colCodEmpresa = VB.Left(Item, iPos1 - 1)
                iPos2 = InStr(iPos1 + 1, Item, "/")
                S_ZenbeTra.P_colNroFilial = Trim(Mid$(Item, iPos1 + 1, iPos2 - 1 - iPos1))
                iPos1 = iPos2
                iPos2 = InStr(iPos2 + 1, Item, "/")
                S_ZenbeTra.P_colTipoPessoa = Trim(Mid$(Item, iPos1 + 1, iPos2 - 1 - iPos1))

                CR77Lib.oFAD.CR_fGetAgrupMatricula(S_ZenbeTra.P_colTipoPessoa, S_ZenbeTra.P_colCodAgrupMatr)

                ' Compativel c/ FAD 08/10/97
                oTpPess.SetTotal = False
                oTpPess.CodTipoPessoa = S_ZenbeTra.P_colTipoPessoa
                ' A nonzero Retorno from loading the person type shows message 45 and ends the
                ' whole batch, not just the current entry.
                oTpPess.MontaSet()
                If oTpPess.Retorno <> 0 Then
                    CR77Lib.oErr.CR_Msg(45, vbCritical, "Tipo de Pessoa")
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    GoTo Executa_Fim
                End If
                S_ZenbeTra.P_colPesFisJur = oTpPess.TipoFisJur

                S_ZenbeTra.P_colPesFisCadastro = oTpPess.PesFisCadastro
                'Verificar o tipo de pessoa da empresa e o
                'tipo de cadastro do funcionário (pessoa física)
                If S_ZenbeTra.P_colPesFisJur = 2 Then 'se for empresa
                    S_ZenbeTra.P_colPesFisCadastro = 2 'criar o funcionário como PJ
                End If

                S_ZenbeTra.P_colCandidato = 0     ' FALSO

                With oPreCadAdm
                    .CodPreCad = lNroMatric
                    .MontaSet()
                End With

                If (Not lfCriticaAdmissao()) = 0 Then
                    ' A SalvaProgr result of 1 stops the batch. Any other result continues with
                    ' the next entry.
                    If SalvaProgr(ACCodigo, Contrato, Tipo, total, lMatrInicial, sIntegAtiva) = 1 Then
                        GoTo Executa_Fim
                    End If
                End If
            End If

            mCodPessoa = mCodPessoa + 1
            CR77LibView.CR_fSetProgresso("Seleção p/ Admissão", 1, "Geração da Admissão... " & mCodPessoa & "/" & List1.ListCount, "", fPercent * mCodPessoa)
        Next i

        If i = 0 Then
            VB6Methods.MsgBox6("Nenhum Colaborador foi selecionado!", MsgBoxStyle.Critical, "Crítica")
        End If

        ' Re-runs the selection with IdSelecao set to 9. It is then put back to 0 so the value
        ' does not carry over to later selections.
        IdSelecao = 9
        cmdExecSelec_Click()
        IdSelecao = 0

Executa_Fim:
        cmdOK.Enabled = True
        cmdExecSelec.Enabled = True
        cmdInclui.Enabled = True
        cmdExclui.Enabled = True
        cmdSelTodos.Enabled = True
        cmdDesmarcaTodos.Enabled = True

        CR77Lib.CR_sResetProgresso()

        ' The log is closed before the summary form is shown.
        VB6FileMethods.FileClose6(ArqMsg)
        If FlagErro Then
            S_ZenbeTra.P_TipoResumo = 1
            sResumo.Show(1, Nothing)
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

' Reports the runtime error, then resumes at Executa_Fim. That way the buttons are restored,
' progress is reset and the log is closed even after a failure.
ErroPrograma:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Executa Admissão em Massa")
        Resume Executa_Fim

    End Sub
End Class
