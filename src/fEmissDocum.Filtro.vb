Imports VB = Microsoft.VisualBasic

Partial Friend Class fEmissDocum
	
    Inherits VBLibrary.VB6Form
	'=========================================================================
	' ADVERTENCIA: Cualquier modificación que se efectúe en esta ventana, deberá
	'               también efectuarse en la ventana fEmissDocumCand
	'=========================================================================
	'DECLARAÇÃO DE VARIAVEIS

    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents chkSomenteAtivos As VBLibrary.VB6CheckBox
    Public WithEvents cbFilial As VBLibrary.VB6ComboBox
    Public WithEvents ckTpPess As VBLibrary.VB6CheckBox
    Public WithEvents lbNomePessF As VBLibrary.VB6Label
    Public WithEvents lbNomePess As VBLibrary.VB6Label
    Public WithEvents txGrauInstr As VBLibrary.VB6TextBox
    Public WithEvents txNacional As VBLibrary.VB6TextBox
    Public WithEvents txEstCivil As VBLibrary.VB6TextBox
    Public WithEvents lbGrauInstr As VBLibrary.VB6Label
    Public WithEvents lbNacion As VBLibrary.VB6Label
    Public WithEvents lbEstCivil As VBLibrary.VB6Label
    Public WithEvents lbBancoPagto As VBLibrary.VB6Label
    Public WithEvents lbCodRecebimento As VBLibrary.VB6Label
    Public WithEvents lbTpSal As VBLibrary.VB6Label
	
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		'DECLARAÇÃO DE VARIAVEIS
        Dim V0 As Object = Nothing
        Dim V1 As Object = Nothing
		
        ' When the picklist is cleared (Status False), the code and the description are both
        ' blanked.
        If Not Status Then
            V0 = ""
            V1 = ""
        Else
            V0 = PL1.Retorno1
            V1 = PL1.Retorno2
        End If
		Select Case Indice
			Case 0 'nro matricula
                'limpa ou apresenta o nome do funcionario
                If PL1.Retorno1 = "" Then
                    txNroMatric.Text = ""
                    lbNomePess.Caption = ""
                Else
                    txNroMatric.Text = PL1.Retorno1
                    cmdMostra_Click()
                End If
			Case 1 'estado civil
				txEstCivil.Text = V0
				lbEstCivil.Caption = V1
			Case 2 'nacionalidade
				txNacional.Text = V0
				lbNacion.Caption = V1
			Case 3 'grau de instrucao
				txGrauInstr.Text = V0
				lbGrauInstr.Caption = V1
			Case 4 'nro matricula do Chefe
                'limpa ou apresenta o nome do funcionario
                If PL1.Retorno1 = "" Then
                    txNroMatricF.Text = ""
                    lbNomePessF.Caption = ""
                Else
                    txNroMatricF.Text = PL1.Retorno1
                    cmdMostraF_Click()
                End If
			' Indices not listed here change nothing on the form.
			Case 12 'lotacao
				txLotacao.Text = V0
				lbLotacao.Caption = V1 'apresenta o nome da lotacao
			Case 13 'sindicato
				txSindicato.Text = V0
				lbSindicato.Caption = V1 'apresenta o nome do sindicato
			Case 14 'cargo
				txCargo.Text = V0
				lbCargo.Caption = V1 'apresenta o nome do cargo
		    Case 15 'tipo beneficiario
			    txTpBenef.Text = V0
			    lbTpBenef.Caption = V1 'apresenta o nome tipo beneficiario
			Case 16 'banco para pagto
				txBancoPagto.Text = V0
				lbBancoPagto.Caption = V1
			Case 17 'horario
				txHorario.Text = V0
				lbHorario.Caption = V1
			Case 18 'tipo salario
				txTpSal.Text = V0
				lbTpSal.Caption = V1
			Case 19 'cod recebimento
				txCodRecebimento.Text = V0
				lbCodRecebimento.Caption = V1
			Case 20 'cargo pretendido
				txCargoPret.Text = V0
				lbCargoPret.Caption = V1
			Case 21 'cargo alternativo
				txCargoAlt.Text = V0
				lbCargoAlt.Caption = V1
		End Select
		
        ' Lets the form repaint the new codes and captions before the event returns.
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
	End Sub
	
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist errors are passed to the shared handler with type 16 and the origin "Picklist".
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		
	End Sub
	
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click

        ' Tab 5 is the listing. Opening it rebuilds the list from the current criteria.
        If SSTab1.Tab = 5 Then
            'se serao informados os data inicio e final transferencia para apuracao; e se foi informado tipo de movimentacao
            If CbTipoMov.Text <> "" Then
                If Not VBLibrary.VB6Methods.IsDate6(MskDtTransfInic.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica") 'Existe Erros ! Verifique.
                    ' On an invalid date, focus goes back to tab 2, where the date field lives,
                    ' and the list is not rebuilt.
                    SSTab1.Tab = 2 'Dados Pessoais
                    MskDtTransfInic.SetFocus()
                    Exit Sub
                End If

                If Not VBLibrary.VB6Methods.IsDate6(MskDtTransfFim.FormattedText) Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica") 'Existe Erros ! Verifique.
                    SSTab1.Tab = 2 'Dados Pessoais
                    MskDtTransfFim.SetFocus()
                    Exit Sub
                End If
            End If

            sListaColab()
        End If

    End Sub
	
	'/// este evento ocorre quando foi alterado o valor sem ter save o txt somente
    Private Sub txNroMatric_Change() Handles txNroMatric.Change

        'muda a limpa o nome do colaborador.
		lbNomePess.Caption = ""
		
	End Sub
	
	'/// este evento ocorre quando foi alterado o valor sem ter save o txt somente
    Private Sub txNroMatricF_Change() Handles txNroMatricF.Change
		
		'muda a limpa o nome do colaborador.
		lbNomePessF.Caption = ""
		
	End Sub
	
    Private Sub sApuraFiltro()
        'a tabela MATRICULA_EXTERNA sempre estara no SQL
        Dim nCand As Short
        Dim V_DtInic, V_DtFim As Object
        Dim V_DtInic2, V_DtFim2 As Object
		
        On Error GoTo Erro_Trata
		
        'se usuario selecionar 'Candidato' = Sim, o valor sera 1
        'caso contrario, 0
        If opCand(0).Value Then
            nCand = 1
        Else
            nCand = 0
        End If

        idMatriculaExterna = 1
        idPessoaFisica = 0
        idPessoaFunc = 0
        idPessoaFisFunc = 0
        idPessoaCandidato = 0
        idTransferencia = 0
        ' nCand is written into the formula as a bare number: 1 when Candidato = Sim, 0 otherwise.
        SF = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "' and {MATRICULA_EXTERNA.mteCandidato} = " & nCand

        'se nao optou pelo grupo Todos (opcao 0) filtra pela filial informada no combo
        If Not opAbrang(0).Value Then
            ' cbFilial.Text goes in unquoted, so the combo must hold a numeric branch number.
            SF = SF & " and {MATRICULA_EXTERNA.mteNroFilial} = " & cbFilial.Text
        End If

        'se usuario selecionar 'Tipo pessoal' = 'Tds' nao filtra por esta opcao
        If opAbrang(2).Value Or ckTpPess.Value = 0 Then
            'filtra pelo codigo do grupo do tipo colaborador
            SF = SF & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & S_ZenbeTra.P_dusCodAgrupMatr & "'"
        End If


        If chkSomenteAtivos.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
            ' People whose last status is '3' are left out only when "somente ativos" is checked.
            SF = SF & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If

        If txEstCivil.Text <> "" Then
            ' Doubling single quotes keeps the quoted literal balanced in both the formula and the
            ' derived SQL.
            SF = SF & " and {PESSOA_FISICA.pfiEstadoCivil} = '" & Replace(txEstCivil.Text, "'", "''") & "'"
            idPessoaFisica = 1
        End If

        If txNacional.Text <> "" Then
            SF = SF & " and {PESSOA_FISICA.pfiNacionalidade} = '" & Replace(txNacional.Text, "'", "''") & "'"
            idPessoaFisica = 1
        End If

        If txGrauInstr.Text <> "" Then
            SF = SF & " and {PESSOA_FISICA.pfiGrauInstrucao} = '" & Replace(txGrauInstr.Text, "'", "''") & "'"
            idPessoaFisica = 1
        End If

        ' opSexo(0) maps to '1' and opSexo(1) to '0'. With neither option selected, no sex filter
        ' is added.
        If opSexo(0).Value Or opSexo(1).Value Then
            If opSexo(0).Value Then
                SF = SF & " and {PESSOA_FISICA.pfiSexo} = '1'"
            Else
                SF = SF & " and {PESSOA_FISICA.pfiSexo} = '0'"
            End If
            idPessoaFisica = 1
        End If

        If txLotacao.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuCodLotacao} = '" & Replace(txLotacao.Text, "'", "''") & "'"
            idPessoaFunc = 1
        End If

        If txSindicato.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffCodSindicato} = '" & Replace(txSindicato.Text, "'", "''") & "'"
            idPessoaFisFunc = 1
        End If

        If txCargo.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffCodCargo} = '" & Replace(txCargo.Text, "'", "''") & "'"
            idPessoaFisFunc = 1
        End If

        If txHorario.Text <> "" Then
            SF = SF & " and {PESSOA_FIS_FUNC.pffCodHorario} = '" & Replace(txHorario.Text, "'", "''") & "'"
            idPessoaFisFunc = 1
        End If

        If txBancoPagto.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuCodBancoPgto} = '" & Replace(txBancoPagto.Text, "'", "''") & "'"
            idPessoaFunc = 1
        End If

        If txTpSal.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuTipoSalario} = '" & Replace(txTpSal.Text, "'", "''") & "'"
            idPessoaFunc = 1
        End If

        If txCodRecebimento.Text <> "" Then
            SF = SF & " and {PESSOA_FUNC.pfuCodRecebimento} = '" & Replace(txCodRecebimento.Text, "'", "''") & "'"
            idPessoaFunc = 1
        End If
		
		If txTpBenef.Text <> "" Then
			SF = SF & " and {PESSOA_FIS_FUNC.pffTipoBeneficiario} = '" & Replace(txTpBenef.Text, "'", "''") & "'"
			idPessoaFisFunc = 1
		End If
		
        ''''''''''''
        'TELA PRINCIPAL => LIMITA PELA DATA INFORMADA NO STABLE
        ''''''''''''
        If txeDataInicio.Text <> "" Then

            ' The dates are read from FormattedText and split with Year/Month/Day. For example,
            ' day 5, month 3, year 2023 becomes Date(2023,3,5). If the final date is not a valid
            ' date, Year raises an error and the handler below runs.
            V_DtInic = txeDataInicio.FormattedText 'na mascara pode haver '_' e espacos vazios, contras as datas do bd
            V_DtFim = txeDataFinal.FormattedText

            SF = SF & " and {PESSOA_FUNC.pfuDtInicioContrato} In Date(" & Year(V_DtInic) & "," & Month(V_DtInic) & "," & DateAndTime.Day(V_DtInic) & ")"
            SF = SF & " To Date(" & Year(V_DtFim) & "," & Month(V_DtFim) & "," & DateAndTime.Day(V_DtFim) & ")"

            idPessoaFunc = 1

        End If
		
		'///////////////////////////////////////////////////////////////////////////
		'ABA - OUTROS CHK BOX
		'filtrar pelo tipo de transferencia : lotacao, cargo ou salario
		'se tipo da transf foi selecionada e se inicio/fim foi informada ,
		'os dadosdo efetivo informado serao os da HIST_LOTACAO,
		'caso contrario serao os da PESSOA_FUNC
		If CbTipoMov.Text <> "" Then 'lotacao/cargo/salario/ambos
			' SSTab1_Click checks these two dates before listing, but only when a movement type is
			' chosen, which is the same condition used here.
			V_DtInic2 = MskDtTransfInic.FormattedText 'na mascara pode haver '_' e espacos vazios, contras as datas do bd
			V_DtFim2 = MskDtTransfFim.FormattedText
			SF = SF & " and {HIST_LOTACAO.hltDataEntrada} In Date(" & Year(V_DtInic2) & "," & Month(V_DtInic2) & "," & DateAndTime.Day(V_DtInic2) & ")"
			SF = SF & " To Date(" & Year(V_DtFim2) & "," & Month(V_DtFim2) & "," & DateAndTime.Day(V_DtFim2) & ")"
			idTransferencia = 1
		End If
		
		If txCargoPret.Text <> "" Then
			' Val turns non-numeric text into 0, and the code is compared as a number with no
			' quotes.
			SF = SF & " and {PESSOA_CANDIDATO.pcaCodCargoPretend} = " & Val(txCargoPret.Text)
			idPessoaCandidato = 1
		End If
		
		If txCargoAlt.Text <> "" Then
			SF = SF & " and {PESSOA_CANDIDATO.pcaCodCargoAltern} = " & Val(txCargoAlt.Text)
			idPessoaCandidato = 1
		End If
		
		If ckDispViagem.Value = 1 Then
			SF = SF & " and {PESSOA_CANDIDATO.pcaDispViagem} = 1"
			idPessoaCandidato = 1
		End If
		
		If ckTransCid.Value = 1 Then
			SF = SF & " and {PESSOA_CANDIDATO.pcaTransfCidade} = 1"
			idPessoaCandidato = 1
		End If
		
		If ckTransEst.Value = 1 Then
			SF = SF & " and {PESSOA_CANDIDATO.pcaTransfEstado} = 1"
			idPessoaCandidato = 1
		End If

        If ckTransPais.Value = 1 Then
            SF = SF & " and {PESSOA_CANDIDATO.pcaTransfPais} = 1"
            idPessoaCandidato = 1
        End If
		
		'opcao Stand Alone desmarcada
		If ckSitAtual.Value = 1 Then
			' Checking this box keeps only candidates whose pcaEmpregado is 0.
			SF = SF & " and {PESSOA_CANDIDATO.pcaEmpregado} = 0"
			idPessoaCandidato = 1
		End If
		
Erro_Form:
        MousePointer = 0
        Exit Sub

		
' After an error, SF and the table flags keep whatever was built up to that point. Resume restores
' the mouse pointer.
Erro_Trata:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "sApuraFiltro")
        Resume Erro_Form
	End Sub
	
    Private Sub sMontaSqlExterno()
        On Error GoTo Erro_Trata
        Dim Contador As Integer
        Dim m_FiltroPesq As String
        Dim wFiltroEmpresa As String
		
        Contador = 0
        m_FiltroPesq = ""
        wFiltroEmpresa = ""
        'loop com tamanho da variavel SF.
        Do
            Contador = Contador + 1
            ' Converts the report formula into SQL text: braces around field names are dropped and
            ' [ ] become ( ), so {MATRICULA_EXTERNA.mteCandidato} = 1 turns into
            ' MATRICULA_EXTERNA.mteCandidato = 1. SF must not be empty, because the loop stops
            ' only when Contador equals Len(SF); sApuraFiltro always starts SF with the company
            ' filter.
            If Mid(SF, Contador, 1) <> "{" And Mid(SF, Contador, 1) <> "}" Then
                If Mid(SF, Contador, 1) = "[" Then
                    m_FiltroPesq = m_FiltroPesq & "("
                ElseIf Mid(SF, Contador, 1) = "]" Then
                    m_FiltroPesq = m_FiltroPesq & ")"
                Else
                    m_FiltroPesq = m_FiltroPesq & Mid(SF, Contador, 1)
                End If
            End If
        Loop Until Contador = VBLibrary.VB6Methods.Len6(SF)

        SqlPrinc = ""

        'valida nome da tabela + connect (virgula) + nome da proxima tabela.
        If idMatriculaExterna = 1 Then
            If VB.Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "Select distinct mteCodEmpresa, mteNroFilial, mteNroMatrExterno, "
            SqlPrinc = SqlPrinc & "mteNomeExtenso, mteUltSituacao, mteCodPessoa FROM MATRICULA_EXTERNA,PESSOA_FUNC,PESSOA_PESS"
        End If
		
		'valida tabela que será montada com os filtros da tabela.
        If idPessoaFisica = 1 Then
            If VB.Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "PESSOA_FISICA"
        End If
		
		'valida tabela que será montada com os filtros da tabela.
        If idPessoaFisFunc = 1 Then
            If VB.Trim(SqlPrinc) <> "" Then
                SqlPrinc = SqlPrinc & ","
            End If
            SqlPrinc = SqlPrinc & "PESSOA_FIS_FUNC"
        End If
		
		'valida tabela que será montada com os filtros da tabela.
		If idPessoaCandidato = 1 Then
			If VB.Trim(SqlPrinc) <> "" Then
				SqlPrinc = SqlPrinc & ","
			End If
			SqlPrinc = SqlPrinc & "PESSOA_CANDIDATO"
		End If
		
		If idTransferencia = 1 Then
			If VB.Trim(SqlPrinc) <> "" Then
				SqlPrinc = SqlPrinc & ","
			End If
			SqlPrinc = SqlPrinc & "HIST_LOTACAO"
		End If
		
		'Valida JOIN entre as tabelas (So necessario l,todas as 2 ou mais tabelas siga esta ordem
        SqlPrinc = SqlPrinc & " WHERE "
        SqlPrinc = SqlPrinc & " mteCodPessoa = pfuCodPessoa AND "
        'montando os joins ---> cod pessoa navega validando em que tipos de pessoa
        'colaborador esta cadastrado.
        SqlPrinc = SqlPrinc & " mteCodPessoa = pesCodPessoa "

        'montando o where para o sql
        Select Case CR77LibLogin.HSIS.CustomID

            Case "CST0085"
                ' The restriction text is appended right after the PESSOA_PESS join with nothing
                ' in between, so it has to carry its own leading operator. For every other
                ' CustomID it stays empty.
                wFiltroEmpresa = CR77Lib.CR_GetSqlAplRestricao(CR77LibLogin.HSIS.CodEmpresa, "MATRICULA_EXTERNA.mteNroFilial", "PESSOA_FUNC.pfuCodLotacao", CR77Lib.oModObj.CR_TipoRestricao)
            Case Else
        End Select

        ' Every join below ends in " And ", and m_FiltroPesq is appended last to close the chain.
        ' It is never empty because it always holds the company and candidate conditions.
        SqlPrinc = SqlPrinc & wFiltroEmpresa & " AND "

        'monta join com as tabelas especificas caso seja necessario
        If idPessoaFisica = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pfiCodPessoa And "
        End If
        If idPessoaFisFunc = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pffCodPessoa And "
        End If

        If idPessoaCandidato = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = pcaCodPessoa And "
        End If

        If idTransferencia = 1 Then
            SqlPrinc = SqlPrinc & " mteCodPessoa = hltCodPessoa And "
        End If

        SqlPrinc = SqlPrinc & m_FiltroPesq

Erro_Form:
        MousePointer = 0
        Exit Sub


Erro_Trata:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "MontaSqlExterno")
        Resume Erro_Form

		
	End Sub
End Class
