' Fills, shows and resets the candidate registration form for a selection process. The caller
' first sets the person code, matrícula, name, physical-person flag and normal-registration flag
' through the write-only properties. It then calls CR_Exibe, which writes these values to the
' status bar, enables or disables the first two tabs and shows the form. sCarregaTreinamentos
' fills grTrein in two passes: first the trainings already scheduled for the person in process
' txCdProcesso, then the trainings of cargo sCodCargoProc that are not yet listed, using the
' parallel arrays sCodEmpCurso and sCodCurso to detect repeats. sLimpaTela blanks every field,
' including sCodCargoProc, while sLimpaTelaTrein blanks only the training entry fields.
Partial Friend Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form

#Region "Funcoes"
    Private Sub sCarregaTreinamentos()
        ' Any error jumps to erro, which reports it through oErr under the title "Carrega
        ' Treinamentos" and resumes at fim, so the hourglass cursor is restored on both paths.
        On Error GoTo erro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Index 0 of both arrays is not used, so entry i holds the company and course code of grid
        ' row i, matching grTrein.Row.
        ReDim sCodEmpCurso(0)
        ReDim sCodCurso(0)
        ' Limpa Treinamentos
        With grTrein
            ' Setting Rows to 1 drops every data row and keeps the header. The row count is then
            ' taken from Height divided by 235, so a height of 2350 gives 10 rows and the grid
            ' shows empty lines even when few trainings exist.
            .Rows = 1
            .Rows = .Height / 235
        End With
        ' Carrega os Treinamentos Programados
        Dim iLinha As Short = 0
        Dim Lin As Short
        ' First pass reads the trainings already linked to this person in the selection process;
        ' Retorno = 0 means a record is current.
        With oPesCandTrn
            .CodPessoa = mCodPessoa
            .CodProcSeletivo = txCdProcesso.Text
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                iLinha = iLinha + 1
                ' The grid only grows once the preset rows are used up. With 10 rows (header plus
                ' 9), the tenth training sets Rows to 11.
                If iLinha > grTrein.Rows - 1 Then
                    grTrein.Rows = iLinha + 1
                End If
                grTrein.Row = iLinha

                grTrein.Col = 0
                grTrein.ColAlignment(0) = 4
                grTrein.Text = .TituloCurso

                grTrein.Col = 1
                grTrein.ColAlignment(1) = 4
                ' Situacao is used directly as the index into cbSitTrein's list, so the order of
                ' the list must follow the stored codes.
                grTrein.Text = cbSitTrein.List(.Situacao)

                grTrein.Col = 2
                grTrein.ColAlignment(2) = 4
                grTrein.Text = .DataPriDiaTrein

                grTrein.Col = 3
                grTrein.ColAlignment(3) = 4
                grTrein.Text = .DataSegDiaTrein

                grTrein.Col = 4
                grTrein.ColAlignment(4) = 4
                ' Codes 1 to 5 map to fixed type names, and any other value leaves the cell empty.
                Select Case .Treinamento
                    Case 1
                        grTrein.Text = "Palestra"
                    Case 2
                        grTrein.Text = "Integração"
                    Case 3
                        grTrein.Text = "Qualificação"
                    Case 4
                        grTrein.Text = "Treinamento Solda"
                    Case 5
                        grTrein.Text = "Trein.Solda Elétrica"
                    Case Else
                        grTrein.Text = ""
                End Select

                grTrein.Col = 5
                ' Column 5 keeps the course code and column 7 keeps the numeric situation next to
                ' the display texts.
                grTrein.Text = .CodCurso

                grTrein.Col = 6
                ' The ten observation fields are joined into column 6 in two steps, and the second
                ' step appends to the text already in the cell.
                grTrein.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4 & .Observacao5 & .Observacao6
                grTrein.Text = grTrein.Text & .Observacao7 & .Observacao8 & .Observacao9 & .Observacao10

                grTrein.Col = 7
                grTrein.Text = CInt(.Situacao)

                ' Both arrays grow together with the grid, so the second pass can check which
                ' courses are already shown.
                ReDim Preserve sCodEmpCurso(iLinha) : ReDim Preserve sCodCurso(iLinha)
                sCodEmpCurso(iLinha) = .CodEmpresaCurso
                sCodCurso(iLinha) = .CodCurso

                .LeProximo()
                VBLibrary.VB6Methods.DoEvents6()
            Loop
        End With
        ' Carrega os Treinamentos do Cargo não programados
        With oTrnCrg
            .CodEmpresa = P_EmpCargo
            .CodCargo = sCodCargoProc
            .TotalSet = True
            .MontaSetEsp()
            Do While .Retorno = 0
                Dim lAchou As Boolean = False
                Dim sUlt As Short
                ' The search runs from 1 to the upper bound. With no scheduled trainings the bound
                ' is 0, the loop never runs, and every cargo training is added.
                sUlt = VBLibrary.VB6ArrayMethods.UBound6(sCodCurso, 1)
                For Lin = 1 To sUlt
                    ' A course counts as already shown only when both the company and the course
                    ' code match, so the same course code under another company is still added.
                    If sCodEmpCurso(Lin) = .CodEmpCurso And sCodCurso(Lin) = .CodCurso Then
                        lAchou = True
                        Exit For
                    End If
                Next Lin

                ' Added cargo trainings get only title, type and code, so their situation, dates,
                ' observations and column 7 stay blank. They are not stored in the arrays.
                If Not lAchou Then
                    iLinha = iLinha + 1
                    If iLinha > grTrein.Rows - 1 Then
                        grTrein.Rows = iLinha + 1
                    End If
                    grTrein.Row = iLinha

                    grTrein.Col = 0
                    grTrein.ColAlignment(0) = 4
                    grTrein.Text = .TituloCurso

                    grTrein.Col = 4
                    grTrein.ColAlignment(4) = 4
                    Select Case .Treinamento
                        Case 1
                            grTrein.Text = "Palestra"
                        Case 2
                            grTrein.Text = "Integração"
                        Case 3
                            grTrein.Text = "Qualificação"
                        Case 4
                            grTrein.Text = "Treinamento Solda"
                        Case 5
                            grTrein.Text = "Trein.Solda Elétrica"
                        Case Else
                            grTrein.Text = ""
                    End Select

                    grTrein.Col = 5
                    grTrein.Text = .CodCurso
                End If

                .LeProximo()
            Loop
        End With

fim:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
erro:
        ' Lin is reused here only to receive the return value of CR_ExibeErros.
        Lin = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Carrega Treinamentos", 0)
        Resume fim
    End Sub

    ''' <summary>
    ''' Unloading is refused while toolbar button 6 is active and allowed otherwise.
    ''' </summary>
    Public Sub CR_Unload(ByRef Autorizado As Boolean)
        'É possível descarregar sem perda de dados
        If CRTBAR1.CR_BotaoAtivo(CType(6, CRToolBar80.crEnumTBBotoes)) = True Then
            Autorizado = False
        Else
            Autorizado = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True unless an error occurs, in which case the error is shown and False is returned.
    ''' The properties must be set before the call, because it only reads the stored fields.
    ''' </summary>
    Public Function CR_Exibe() As Boolean
        On Error GoTo erro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        CR_Exibe = True
        ' Cadastro Normal
        If mCadastroNormal = True Then
            stBar.Panels.Item(2).Text = "Normal"
        Else
            stBar.Panels.Item(2).Text = "Reduzido"
        End If
        ' Pessoa Juridica
        If mPessoaFisica = False Then
            stBar.Panels.Item(3).Text = "Jurídica"
            SSTab1.TabEnabled(0) = False
            SSTab1.TabEnabled(1) = False
            'Pessoa Fisica 
        Else
            stBar.Panels.Item(3).Text = "Física"
            If P_colPesFisCadastro = 2 Then
                SSTab1.TabEnabled(0) = False
                SSTab1.TabEnabled(1) = False
            Else
                SSTab1.TabEnabled(0) = True
                SSTab1.TabEnabled(1) = True
            End If
        End If

        stBar.Panels.Item(4).Text = CStr(mMatricula)
        stBar.Panels.Item(5).Text = mNomePessoa
        sMostraTela()
        ' Show(0) opens the form modeless, so CR_Exibe returns right after the form appears.
        Me.Show(0)
        VBLibrary.VB6Methods.DoEvents6()
fim:
        Exit Function
erro:
        Dim i As Short
        i = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
        CR_Exibe = False
        Resume fim
    End Function
#End Region


#Region "Propriedade"
    ''' <summary>
    ''' Each property only stores its value; CR_Exibe and sCarregaTreinamentos read the stored
    ''' fields later.
    ''' </summary>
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
    Public WriteOnly Property CR_NomePessoa() As String
        Set(ByVal Value As String)
            mNomePessoa = Value
        End Set
    End Property
#End Region


#Region "Rotinas"

    Private Sub sLimpaTela()
        ' lfLoading is True only while the fields below are being cleared.
        lfLoading = True
        ' Processo Seletivo
        Me.txCodCargoPretend.Text = ""
        Me.txCodCargoAltern.Text = ""
        Me.chkManter.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        Me.lblCargo.Caption = ""
        Me.lblCargoAlt.Caption = ""
        Me.txRemMinPretend.Text = ""
        Me.txRemMaxPretend.Text = ""
        Me.txeDtRegistro.Text = ""
        Me.txObservacao.Text = ""
        Me.txObjetivos.Text = ""
        Me.txNotaConcurso.Text = ""
        Me.txFonteRecrutamento.Text = ""
        Me.lblFonteRecrutamento.Caption = ""
        Me.txCdProcesso.Text = ""
        Me.lblProcesso.Caption = ""
        Me.lblVaga.Caption = ""
        Me.lblCargoVaga.Caption = ""
        ' Clearing sCodCargoProc also empties the cargo that the second pass of
        ' sCarregaTreinamentos reads.
        sCodCargoProc = ""
        Me.lblFilial.Caption = ""
        Me.lblLotacao.Caption = ""
        Me.lblRequisitante.Caption = ""
        Me.lblNroQtdeVagas.Caption = ""
        Me.lblNroQtdeVagasAdm.Caption = ""
        Me.lblNroVagasDisp.Caption = ""
        Me.lblNroCandProcesso.Caption = ""
        Me.lblNroQtdeCandPreAdm.Caption = ""
        Me.lblNroQtdeDispCPreAdm.Caption = ""
        Me.txTipoSalario.Text = ""
        Me.lblTipoSalario.Caption = ""
        Me.txCodHorario.Text = ""
        Me.lblNomeHorario.Caption = ""
        Me.txSalario.Text = ""
        Me.txeDataRecrutamento.Text = ""
        Me.chkDireitoBaixada.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        Me.chkRequisVaga.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        Me.chkAlojar.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        Me.txCodAlojamento.Text = ""
        Me.lblNomeAlojamento.Caption = ""
        ' A ListIndex of -1 leaves the combo with no selection.
        Me.cbSituacao.ListIndex = -1

        Me.txObservacaoVaga.Text = ""
        Me.iAltSitProc = 0
        Me.txeDataSolicitacao.Text = ""
        Me.lblDataSolicDoc.Caption = ""
        Me.txeDataRetDocum.Text = ""
        Me.lblDataRetDoc.Caption = ""
        Me.txeDataEncamExames.Text = ""
        Me.lblDataEncamExames.Caption = ""
        Me.txCodClinica.Text = ""
        Me.lblNomeClinica.Caption = ""
        Me.txeDataChegPrevista.Text = ""
        Me.lblDataChegPrevista.Caption = ""
        Me.txeDataRecASO.Text = ""
        Me.lblDataRecASO.Caption = ""
        Me.txeDataRecASOArea.Text = ""
        Me.lblDataRecASOArea.Caption = ""
        Me.txeDataAdmAprov.Text = ""
        Me.lblDataAdmAprov.Caption = ""
        Me.txCodBanco.Text = ""
        Me.lblBanco.Caption = ""
        Me.txeContaCorrente.Text = ""
        Me.txObservacaoFase.Text = ""
        'Treinamento
        Me.txObservacaoTreinGrid.Text = ""
        Me.txCodTrein.Text = ""
        Me.lblNomeTreinamento.Caption = ""
        Me.txePrimDia.Text = ""
        Me.lblPrimDia.Caption = ""
        Me.txeSegDia.Text = ""
        Me.lblSegDia.Caption = ""
        Me.cbSitTrein.ListIndex = -1
        Me.txObservacaoTrein.Text = ""
        ' Solicitacao de IF
        Me.txNumeroIF.Text = ""
        Me.txeDataSolicCracha.Text = ""
        Me.lblDataSolicCracha.Caption = ""
        Me.chkCracha.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        Me.chkAutorizDirigir.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        Me.txeDataLibCracha.Text = ""
        Me.lblDataLibCracha.Caption = ""
        Me.txeDataEntrFuncArea.Text = ""
        Me.lblDataEntrFuncArea.Caption = ""
        Me.txeDataProtIF.Text = ""
        Me.lblDataProtIF.Caption = ""
        Me.txeDataAssinContr.Text = ""
        Me.lblDataAssinContr.Caption = ""
        Me.txObservacaoSolicIF.Text = ""
        lfLoading = False
    End Sub

    ''' <summary>
    ''' Clears the same training entry fields as sLimpaTela, except txObservacaoTreinGrid, and does
    ''' not touch lfLoading or the grid.
    ''' </summary>
    Private Sub sLimpaTelaTrein()
        Me.txCodTrein.Text = ""
        Me.lblNomeTreinamento.Caption = ""
        Me.txePrimDia.Text = ""
        Me.lblPrimDia.Caption = ""
        Me.txeSegDia.Text = ""
        Me.lblSegDia.Caption = ""
        Me.cbSitTrein.ListIndex = -1
        Me.txObservacaoTrein.Text = ""
    End Sub

#End Region


#Region "VB6 SECTION: Created Variables"

#End Region
End Class
