Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary

Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form

    ' Flag para controle de interação do operador

    'Matricula da pessoa supervisora

    ' Parâmetro informando se exste configuração de horário por empresa

    'Nova rotina para atribuir event handler de erro do componente
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        ' 0 ou nada -> exibe a tela de erro
        ' 1 -> exibe no arquivo de rastro do usuário (log)
        ' 2 -> exibe no arquivo de rastro (log) do servidor
        ' 3 -> exibe no arquivo de rastro para depuração
        ' 4 -> exibe na lista de erros (próxima execução)
        ' 5 -> exibe como um aviso (msgbox)
        ' 6 -> exibe na tela de erro de forma minimizada

        ' Exibe o erro
        Dim iTrataErro As Short

        iTrataErro = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
        ' The cursor is reset because an error can arrive while the hourglass is showing.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        ' CONTROLE DE TRATADOR DE EVENTOS
        VB6Methods.DoEvents6()

        ' Descrição: Atualiza a área cadastral de acordo com o retorno do Componente CRMATR1
        ' Parâmetro: Status indica se houve retorno de funcionário ou não negativo-> funcionário Selecionado)   

        ' OBS:: Após a execução do componente de seleção de matrícula, o foco está sobre o mesmo.
        '       todos os eventos MOUSE que ocorrerem até que outro componente ganhe foco serão enviados ao
        '       componente.
        ' Guarda código de pessoa, caso seja alterado.
        Dim fAux As String
        Dim sVisitados As String = ""
        If Status = True Then   ' Houve retorno
            lCodPessoaSup = CRMATR1.CR_oCodPessoa

            ' The returned list starts with mCodPessoa itself, so choosing the employee as their
            ' own supervisor is rejected the same way as choosing a subordinate.
            fAux = fBuscaSubordsRecursiva(mCodPessoa, sVisitados)
            ' The membership check runs only when the list is not empty. An empty list is returned
            ' when a loop in the hierarchy was reported.
            If fAux.Trim = "" Then
            Else
                ' Commas are added at both ends so that every code in the list is enclosed. For
                ' example, "5,12" becomes ",5,12,", which contains ",12," but not ",1,". Without
                ' the outer commas, 1 could match inside 12.
                fAux = "," & fAux & ","
                'O supervisor atribuído não pode pertencer à equipe supervisionada!
                If fAux.IndexOf("," & lCodPessoaSup & ",") > -1 Then
                    MessageBox.Show("A matrícula " & CRMATR1.CR_oMatricula & "-" & CRMATR1.CR_oNomePessoa & " faz parte da equipe deste colaborador e não pode ser atribuída como supervisor. " & _
                                    "Se deseja atribuir mesmo assim, revise o cadastro deste colaborador, removendo ou substituindo seu supervisor antes de continuar neste cadastro.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' 0 marks a rejected choice, while -1 marks that nobody was selected.
                    lCodPessoaSup = 0
                    CRMATR1.CR_Reset()
                End If
            End If

            If CR77LibLogin.HSIS.CustomID = "CST0004" Then
                lblCodPessoa.Caption = lCodPessoaSup
                lblCodPessoa.Visible = True
                lblCodPessoaTit.Visible = True
            End If

            idAltSuperv = 1
        Else                    ' Nenhum funcionário foi selecionado
            lCodPessoaSup = -1

            lblCodPessoa.Caption = ""
            lblCodPessoa.Visible = False
            lblCodPessoaTit.Visible = False
        End If

        ' While the form is being filled the buttons stay unchanged, so loading a record does not
        ' enable save.
        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
            Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBLiberador, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        End If

    End Sub

    ''' <summary>
    ''' Walks the hierarchy top-down from pCodPessoa and returns it followed by every direct and
    ''' indirect subordinate, comma-separated in depth-first order, for example "5,12,37,14". It
    ''' runs one query per person, so the recursion depth equals the depth of the hierarchy. An
    ''' empty string means a loop was reported further down; that result is passed straight up so no
    ''' caller uses a partial list.
    ''' </summary>
    Private Function fBuscaSubordsRecursiva(ByVal pCodPessoa As Long, ByRef pRet As String) As String
        'Metodo recursivo: cada vez que ele executa, ele testa cada subordinado
        'para ver se, por sua vez, possui mais subordinados.
        'E, a cada vez que ele encontra um possível subordinado, o join do Recordset é incrementado com o trecho seguinte, executando assim via 'top-down'
        '------

        Dim rs As ADODB.Recordset
        Dim sSQL As String = ""
        Dim join As String = ""
        Dim ret As String

        Dim lCodPessoaSup As Integer = 0
        Dim lNomePessoaSup As String = ""

        ret = pCodPessoa & ""
        Try

            ' pRet holds every person already visited, each wrapped in commas, for example
            ' ",5,,12,". Finding pCodPessoa there again means the chain of supervisors loops back
            ' on itself. Without this check the recursion would never end.
            If pRet.IndexOf(String.Format(",{0},", pCodPessoa)) > -1 Then
                CR77Lib.oModObj.CR_fGetDadosPessoa(pCodPessoa, lCodPessoaSup, lNomePessoaSup, 0, "", "", "", "")
                MessageBox.Show(String.Format("O colaborador '{0} - {1}' está vinculado como gestor do seu gestor! Revise a estruturação hierárquica.", lCodPessoaSup, lNomePessoaSup), "fBuscaSubordsRecursiva", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ""
            End If

            pRet += String.Format(",{0},", pCodPessoa)

            'Monta select que buscará subordinados diretos de um código de pessoa fornecido como parâmetro.
            sSQL = "SELECT pfuCodPessoa FROM PESSOA_FUNC WHERE pfuCodPessoaSuperv = " & pCodPessoa

            'Busca resultados
            rs = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

            'Percorre resultados, testando cada um para verificar se tem mais subordinados.
            While rs.EOF = False
                ' Null, zero and the -1 "no supervisor" marker are all skipped.
                If CR77Lib.IsDBNullToDouble(rs.Fields("pfuCodPessoa").Value) > 0 Then
                    'O supervisor atribuído não pode ser nele mesmo!
                    If pCodPessoa = rs.Fields("pfuCodPessoa").Value Then
                        ' This UPDATE is not limited to pCodPessoa. It resets every row in the
                        ' table that names itself as supervisor to -1.
                        CR77LibLogin.HSIS.BDConexao.Execute("UPDATE PESSOA_FUNC SET pfuCodPessoaSuperv = -1 WHERE pfuCodPessoa = pfuCodPessoaSuperv")
                    Else
                        join = fBuscaSubordsRecursiva(rs.Fields("pfuCodPessoa").Value, pRet)
                        If join.Trim = "" Then
                            Return ""
                        Else
                            ret &= "," & join
                        End If
                    End If
                End If
                rs.MoveNext()
            End While

            Return ret

        Catch ex As Exception
            MessageBox.Show(ex.Message, "fBuscaSubordsRecursiva", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        Finally
            ' The early Return happens before rs is assigned, and Execute can fail before it is
            ' assigned, so rs may still be Nothing here.
            If rs IsNot Nothing Then rs.Close()
            rs = Nothing
        End Try

    End Function

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short)
        ' 0 ou nada -> exibe a tela de erro
        ' 1 -> exibe no arquivo de rastro do usuário (log)
        ' 2 -> exibe no arquivo de rastro (log) do servidor
        ' 3 -> exibe no arquivo de rastro para depuração
        ' 4 -> exibe na lista de erros (próxima execução)
        ' 5 -> exibe como um aviso (msgbox)
        ' 6 -> exibe na tela de erro de forma minimizada

        ' Exibe o erro
        Dim iTrataErro As Short

        iTrataErro = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta
        ' CONTROLE DE TRATADOR DE EVENTOS
        VB6Methods.DoEvents6()

        ' Descrição: Atualiza a área cadastral de acordo com o retorno do Componente CRMATR2
        ' Parâmetro: Status indica se houve retorno de funcionário ou não negativo-> funcionário Selecionado)   

        ' OBS:: Após a execução do componente de seleção de matrícula, o foco está sobre o mesmo.
        '       todos os eventos MOUSE que ocorrerem até que outro componente ganhe foco serão enviados ao
        '       componente.

        ' é selecionado o funcionário
        If Status = True Then   ' Houve retorno
            ' No team check is done here, unlike in CRMATR1_Resposta.
            lCodPessoaSupAux = CRMATR2.CR_oCodPessoa
        Else                    ' Nenhum funcionário foi selecionado
            lCodPessoaSupAux = -1
        End If

        If lfLoading = False Then
            Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBGravar, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
            Call CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBLiberador, CRToolBar80.crEnumTBBotaoStatus.crTBEnabled)
        End If

    End Sub

    Private Function fBuscaPerAqsLicPremio(ByVal pCodPessoa As Integer) As String
        Dim sSQL As String = ""
        Dim rs As ADODB.Recordset
        On Error GoTo TrataErro

        ' For other clients the function exits before any assignment and returns Nothing, not "".
        If CR77LibLogin.HSIS.CustomID <> "CST0139" Then Exit Function

        fBuscaPerAqsLicPremio = ""

        sSQL = "SELECT pffPerAquisitivoLP FROM PESSOA_FIS_FUNC"
        sSQL = sSQL & " WHERE pffCodPessoa = " & pCodPessoa
        rs = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)
        If rs.EOF OrElse IsDBNull(rs.Fields("pffPerAquisitivoLP").Value) = True Then GoTo Fim

        fBuscaPerAqsLicPremio = rs.Fields("pffPerAquisitivoLP").Value

Fim:
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
        Exit Function

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fBuscaPerAqsLicPremio")
        Resume Fim

    End Function

    Private Function fBuscaCampoAuxiliarPELVOTIX(ByVal pCodPessoa As Integer) As Integer
        Dim sSQL As String = ""
        Dim rs As ADODB.Recordset
        On Error GoTo TrataErro

        ' For other clients, and when the row or the value is missing, the result is 0.
        If CR77LibLogin.HSIS.CustomID <> "CST0004" Then Exit Function

        fBuscaCampoAuxiliarPELVOTIX = 0

        sSQL = "SELECT pfuCodPessoaSupervAux FROM PESSOA_FUNC"
        sSQL = sSQL & " WHERE pfuCodPessoa = " & pCodPessoa
        rs = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)
        If rs.EOF OrElse IsDBNull(rs.Fields("pfuCodPessoaSupervAux").Value) = True Then GoTo Fim

        fBuscaCampoAuxiliarPELVOTIX = rs.Fields("pfuCodPessoaSupervAux").Value

Fim:
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
        Exit Function

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fBuscaCampoAuxiliarPELVOTIX")
        Resume Fim

    End Function

    Private Function fMatrESocialBusca(ByVal pCodPessoa As Integer) As Integer
        Dim sSQL As String = ""
        Dim rs As ADODB.Recordset
        On Error GoTo TrataErro

        fMatrESocialBusca = 0
        sSQL = "SELECT pffESMatrESocial FROM PESSOA_FIS_FUNC"
        sSQL = sSQL & " WHERE pffCodPessoa = " & pCodPessoa
        rs = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        ' The field is selected as pffESMatrESocial and read back with different casing. ADO looks
        ' up field names without regard to case.
        If rs.EOF OrElse IsDBNull(rs.Fields("PFFESMatrESocial").Value) = True Then
            GoTo Fim
        End If

        fMatrESocialBusca = rs.Fields("PFFESMatrESocial").Value

Fim:
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
        Exit Function

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Matr.ESocial Busca")
        Resume Fim

    End Function

    Private Function fMatrESocialBuscaTx(ByVal pCodPessoa As Integer) As String
        Dim sSQL As String = ""
        Dim rs As ADODB.Recordset
        On Error GoTo TrataErro

        fMatrESocialBuscaTx = ""
        sSQL = "SELECT pffESMatrESocialTx FROM PESSOA_FIS_FUNC"
        sSQL = sSQL & " WHERE pffCodPessoa = " & pCodPessoa
        rs = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        If rs.EOF OrElse IsDBNull(rs.Fields("PFFESmatrEsocialTx").Value) = True Then
            GoTo Fim
        End If

        fMatrESocialBuscaTx = "" & rs.Fields("PFFESmatrEsocialTx").Value

Fim:
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
        Exit Function

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Matr.ESocial Texto Busca")
        Resume Fim

    End Function

    Private Function fSalvaPerAqsLicPremio(ByVal pCodPessoa As Integer, ByVal pDataPerAqsLicPremio As String) As Boolean
        Dim sSQL As String = ""
        On Error GoTo TrataErro

        ' For other clients this returns False without touching the database, so a skip looks the
        ' same as a failure to the caller.
        If CR77LibLogin.HSIS.CustomID <> "CST0139" Then Exit Function

        sSQL = "UPDATE PESSOA_FIS_FUNC"

        ' A blank date clears the column to NULL. Text that is not a valid date raises an error in
        ' CDate6 and returns False through the handler.
        If Trim(pDataPerAqsLicPremio) = "" Then
            sSQL = sSQL & " SET pffPerAquisitivoLP = NULL"
        Else
            sSQL = sSQL & " SET pffPerAquisitivoLP = " & CR77Lib.oLib.CR_fFormatData(VB6Methods.CDate6(pDataPerAqsLicPremio), CR77LibLogin.HSIS.BDClasse)
        End If

        sSQL = sSQL & " WHERE pffCodPessoa = " & pCodPessoa
        Call CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        fSalvaPerAqsLicPremio = True

Fim:
        Exit Function

TrataErro:
        fSalvaPerAqsLicPremio = False
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fSalvaPerAqsLicPremio")
        Resume Fim

    End Function

    Private Function fSalvaCampoAuxiliarPELVOTIX(ByVal pCodPessoa As Integer, ByVal pCodPessoaSupervAux As Integer) As Boolean
        Dim sSQL As String = ""
        On Error GoTo TrataErro

        If CR77LibLogin.HSIS.CustomID <> "CST0004" Then Exit Function

        sSQL = "UPDATE PESSOA_FUNC"

        ' Zero, and the -1 left by clearing the selection, are both stored as 0.
        If pCodPessoaSupervAux > 0 Then
            sSQL = sSQL & " SET pfuCodPessoaSupervAux = " & pCodPessoaSupervAux
        Else
            sSQL = sSQL & " SET pfuCodPessoaSupervAux = 0"
        End If

        sSQL = sSQL & " WHERE pfuCodPessoa = " & pCodPessoa
        Call CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)
        fSalvaCampoAuxiliarPELVOTIX = True

Fim:
        Exit Function

TrataErro:
        fSalvaCampoAuxiliarPELVOTIX = False
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "fSalvaCampoAuxiliarPELVOTIX")
        Resume Fim
        Resume

        Exit Function


    End Function

    Private Function fMatrEsocialSalva(ByVal pCodPessoa As Integer, ByVal pESMatrESocial As Integer) As Boolean
        Dim sSQL As String = ""
        On Error GoTo TrataErro

        sSQL = "UPDATE PESSOA_FIS_FUNC"
        sSQL = sSQL & " SET pffESMatrESocial = " & pESMatrESocial
        sSQL = sSQL & " WHERE pffCodPessoa = " & pCodPessoa
        Call CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        Return True

Fim:
        Exit Function

TrataErro:
        fMatrEsocialSalva = False
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Matr.eSocial Salva")
        Resume Fim

    End Function

    Private Function fMatrEsocialTxSalva(ByVal pCodPessoa As Integer, ByVal pESMatrESocial As String) As Boolean
        Dim sSQL As String = ""
        On Error GoTo TrataErro

        sSQL = "UPDATE PESSOA_FIS_FUNC"
        ' Single quotes are doubled so that a value such as D'Avila stays inside the SQL literal.
        ' An empty value is stored as an empty string, not NULL.
        sSQL = sSQL & " SET pffESMatrESocialTx = '" & Replace(pESMatrESocial, "'", "''") & "'"
        sSQL = sSQL & " WHERE pffCodPessoa = " & pCodPessoa
        Call CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        Return True

Fim:
        Exit Function

TrataErro:
        fMatrEsocialTxSalva = False
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Matr.eSocial Texto Salva")
        Resume Fim

    End Function

    ''' <summary>
    ''' Returns 0 on success and 1 on failure. It deletes every salary-history row for mCodPessoa,
    ''' so mCodPessoa must be set before this is called.
    ''' </summary>
    Private Function fLimpaHistSalar() As Short
        Dim sSQL As String = ""
        On Error GoTo TrataErro

        sSQL = "DELETE FROM RGL_HISTORICO_SALARIAL WHERE  CodPessoa = " & mCodPessoa
        Call CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        fLimpaHistSalar = 0

Fim:
        Exit Function

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Limpa Histórico Salarial")
        fLimpaHistSalar = 1
        Resume Fim

    End Function

    Private Sub sMostraGridCHSem()


        Dim rs As ADODB.Recordset
        ' Recordset para pesquisas

        Dim lLinha As Short
        'Posição do grid para escrever as informações levantadas
        Dim lRetorno As Short

        ' Controle Si/não aparece a mensagem de erro

        Dim sSQL As String = ""
        ' Instrução SQL - Tabelas de LOOK_UP

        On Error GoTo TrataErro

        '==============================================================================================================
        ' Para o dentro de saber qual horário rotinas de shift => tem que haver o código do
        ' Grupo de horáriose do horário cadastrados (antigo campo de CHMENSAL)
        '==============================================================================================================
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        ' The grid is cleared first so that a schedule with fewer days does not leave rows from
        ' the previous one.
        Call CRObsoletas.CR_sLimpaGrid(grCot)
        sSQL = "SELECT * FROM RGL_HORARIO HR,"
        sSQL = sSQL & "RGL_HORARIO_DIA HD, "
        sSQL = sSQL & "RGL_GRUPO_HORARIO GH"
        ' Quotes are doubled in both codes so that they stay inside the SQL literals.
        sSQL = sSQL & " WHERE HR.CodEmpresa = '" & Replace(P_EmpHorar_T, "'", "''") & "'"
        sSQL = sSQL & " AND HR.CodHorario = '" & Replace(txCampo(11).Text, "'", "''") & "'"
        sSQL = sSQL & " AND HR.CodEmpresa = HD.CodEmpresa"
        sSQL = sSQL & " AND HR.CodHorario = HD.CodHorario"
        sSQL = sSQL & " AND HR.CodEmpresa = GH.CodEmpresa"
        sSQL = sSQL & " AND HR.CodGrupo = GH.CodGrupo"
        ' necessários para achar as cargas horárias
        ' define a amarração usada entre as tabelas
        sSQL = sSQL & " ORDER BY HD.DiaSemana ASC"


        ' Filtrar dia da semana em ordem ascendente
        rs = CR77LibLogin.HSIS.BDConexao.Execute(sSQL)


        '===============================================================================================================
        ' Obtem os dados como CH, número de colunas, data de validade e matrícula no padrão do funcionário
        '=============================================================================================================
        If rs.EOF = True Then
            txCHMensal.Caption = ""
            txCHSemanal.Caption = ""
        Else
            ' Weekly and monthly hours are taken from the first row only. Prefixing "0" turns a
            ' null into "0" and leaves a number unchanged in value: 40 becomes "040", which is
            ' still 40.
            txCHMensal.Caption = VB6Methods.Format6(CR77Lib.oLib.CR_fFormataValor(0 & rs.Fields("CHMensal").Value), "#,##0.00", 0, 0)
            txCHSemanal.Caption = VB6Methods.Format6(CR77Lib.oLib.CR_fFormataValor(0 & rs.Fields("CHSemanal").Value), "#,##0.00", 0, 0)
            ' Row 0 is the header, so data starts at row 1.
            lLinha = 1
            '=============================================================================
            ' Nome dos dias da semana - Deslocados em um elemento para facilitar localizaçào
            '=============================================================================

            Do While rs.EOF = False
                grCot.Row = lLinha
                grCot.Col = 0
                grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                ' 1 is Sunday through 7 is Saturday. Any other value leaves the day column empty.
                Select Case rs.Fields("DiaSemana").Value

                    Case 1
                        grCot.Text = "Domingo"

                    Case 2
                        grCot.Text = "Segunda"

                    Case 3
                        grCot.Text = "Terça"

                    Case 4
                        grCot.Text = "Quarta"

                    Case 5
                        grCot.Text = "Quinta"

                    Case 6
                        grCot.Text = "Sexta"

                    Case 7
                        grCot.Text = "Sábado"


                End Select

                grCot.Col = 1
                grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                ' For a numeric value the mask puts the last two digits after the colon, so 800
                ' shows as 08:00.
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraInicioTurno1").Value, "00:00", 0, 0)


                grCot.Col = 2
                grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraFimTurno1").Value, "00:00", 0, 0)

                grCot.Col = 3
                grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraInicioTurno2").Value, "00:00", 0, 0)


                grCot.Col = 4
                grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = VB6Methods.Format6(rs.Fields("HoraFimTurno2").Value, "00:00", 0, 0)

                grCot.Col = 5
                grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                ' Only 0 shows "Não"; any other value shows "Sim".
                grCot.Text = If(rs.Fields("Descanso").Value = 0, "Não", "Sim")


                grCot.Col = 6
                grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = VB6Methods.Format6(CR77Lib.oLib.CR_fFormataValor(0 & rs.Fields("HorasDia").Value), "#,##0.0000", 0, 0)

                lLinha = lLinha + 1

                ' The grid grows by one row whenever the next row would fall past the end. With 8
                ' rows (header plus 7 days), writing the seventh day makes lLinha 8, so Rows
                ' becomes 9 and one spare empty row stays at the bottom.
                If lLinha > grCot.Rows - 1 Then
                    grCot.Rows = lLinha + 1
                End If


                rs.MoveNext()
            Loop

        End If

Fim:
        ' Error paths also pass through here, so the recordset is closed and the cursor restored
        ' in every case.
        If rs Is Nothing = False Then rs.Close()
        rs = Nothing
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:

        lRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela-Horário Linha: " & Erl())
        ' A return of 5 skips the statement that failed and continues filling. Any other value
        ' stops and goes to cleanup.
        If lRetorno = 5 Then Resume Next
        Resume Fim

    End Sub

End Class
