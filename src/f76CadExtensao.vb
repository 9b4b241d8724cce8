' Lets a user view and edit the values of one person's extra user-defined fields. The person comes
' from the CRMATR1 selector, either through CR_Exibe or through the selector's Resposta event.
' That fills the grid with one row per field from oExtensao, and a grid click or double-click
' records the chosen field number in iNroSeql. The toolbar handler then edits, saves, deletes or
' prints that field's value. The form-level fields carry the field's structure and its current
' value between EDITA (load into the editor), SALVA (validate and write back) and the grid
' refresh. While code fills controls it sets fLoading, so the Change and Click handlers do not
' react.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6SpecialMethods
Partial Friend Class f76CadExtensao
	Inherits VB6Form
	
	Private mPessoaFisica As Boolean
	Private mCadastroNormal As Boolean
	''' <summary>
	''' Key of the person whose field values are read, saved and deleted; a failed selection resets
	''' it to 0.
	''' </summary>
	Private mCodPessoa As Integer
	''' <summary>
	''' Shown in the audit text of saves and deletes and passed to the print form.
	''' </summary>
	Private mMatricula As Integer
	Private mNomePessoa As String = ""
    Private mCandidato As Short
	''' <summary>
	''' Code of the person's type that selects which field structures BuscaEstrTpPessoa returns.
	''' </summary>
	Private mTipoPessoa As String = ""
    Private mNroFilial As Short
	''' <summary>
	''' Passed to the print form together with the registration number and branch.
	''' </summary>
	Private mCodAgrupMatr As String = ""
	
    'Objeto ExtensãoCadastro
    Dim oExtensao As New o76EstrutExtCadastro
	
	Private Sql As String = ""
	
	'Segurança
	Dim lsUsrPrivInd As String = ""
	
    ''' <summary>
    ''' Number of the field chosen in the grid; EDITA, SALVA and EXCLUI act on it.
    ''' </summary>
    Dim iNroSeql As Short
    ''' <summary>
    ''' 0 when the field already has a stored value (edit), 1 when it has none (insert); chooses the
    ''' editor caption.
    ''' </summary>
    Dim iModoEdicao As Short
	''' <summary>
	''' True while code fills the editor, so the Change handlers do not enable Save and
	''' cbEnumeracao_Click does not copy into the text boxes.
	''' </summary>
	Dim fLoading As Boolean
	
	'Valores do registro
    Dim iTipoCampo As Short
    Dim iDecimais As Short
    Dim iTamCampo As Short
    ''' <summary>
    ''' List index of cbTipoCampo, whose items are Data, Texto, Número Inteiro and Numero Decimal in
    ''' that order, so 1 is text, 2 integer and 3 decimal; note this differs from the iTipoCampo
    ''' codes.
    ''' </summary>
    Dim iSubTipoCampo As Short
    Dim iEnumerado As Short
    ''' <summary>
    ''' Value buffer between the editor and oExtensao; only the slot matching the field type carries
    ''' meaning, but SALVA writes all of them.
    ''' </summary>
    Dim sString As String = ""
	Dim dData As Object
    Dim iValorInt As Integer
	Dim nValorDbl As Double

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub
	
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
	
	
	Public WriteOnly Property CR_TipoPessoa() As String
		Set(ByVal Value As String)
			mTipoPessoa = Value
		End Set
	End Property
	
	
	Public WriteOnly Property CR_CodAgrupMatr() As String
		Set(ByVal Value As String)
			mCodAgrupMatr = Value
		End Set
	End Property
	
	
	Public WriteOnly Property CR_NomePessoa() As String
		Set(ByVal Value As String)
			mNomePessoa = Value
		End Set
	End Property
	
	''' <summary>
	''' Lets a caller ask whether the form may close: it refuses while the Save button is active,
	''' that is while an edit has unsaved changes.
	''' </summary>
	Public Sub CR_Unload(ByRef Autorizado As Boolean)
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva) Then
			Autorizado = False
			Exit Sub
		End If
		Autorizado = True
	End Sub
	
	''' <summary>
	''' Loads the person passed in through CR_CodPessoa into the selector and shows the form on top.
	''' Returns False only when an error is raised along the way.
	''' </summary>
	Public Function CR_Exibe() As Boolean
		Dim iRetorno As Short

		On Error GoTo TratErro
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		CR_Exibe = True
		
		' The selector shows the person without raising Resposta, so its answer is handed to the
		' handler here, which lists the person's fields.
		CRMATR1_Resposta(CRMATR1.CR_SetPessoa(mCodPessoa))
		
		Me.Show()
		
		Me.ZOrder()
		DoEvents6()
		
TrataSaida:
		Exit Function
TratErro: 
		iRetorno = CR77Lib.oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, MsgBoxStyle.Critical, "Exibição", 0)
		CR_Exibe = False
		' The error is shown to the user and the function still leaves through TrataSaida, so
		' callers only see the False result.
		Resume TrataSaida
	End Function
	
    ''' <summary>
    ''' Loads the structure of one field for the current person type into the iTipoCampo, iDecimais,
    ''' iTamCampo and iEnumerado fields and its note into txObservacao. It sets UsuNroSeql to the
    ''' wanted field and TotalSet to False before searching, then reads the first record. Retorno 2
    ''' returns False, which makes EDITA do nothing.
    ''' </summary>
    Private Function fBuscaEstrutCampo(ByVal pNroCampo As Short) As Boolean
        Dim oEstrutExt As o76EstrutExtCadastro
        Dim iRetorno As Short

        On Error GoTo TrataErro

        fBuscaEstrutCampo = False
        oEstrutExt = oExtensao
        oEstrutExt.UsuNroSeql = pNroCampo
        oEstrutExt.TotalSet = False
        oEstrutExt.BuscaEstrTpPessoa(mTipoPessoa, False)
        Select Case oEstrutExt.Retorno
            Case 0
                iTipoCampo = oEstrutExt.UsuTipoCampo
                iDecimais = oEstrutExt.UsuDecimais
                iTamCampo = oEstrutExt.UsuTamanhoCampo
                iEnumerado = oEstrutExt.UsuEnumerado
                txtObservacao.Text = oEstrutExt.UsuObservacao
            Case 2
                Exit Function
        End Select
        oEstrutExt = Nothing
        fBuscaEstrutCampo = True
TrataSaida:
        Exit Function
TrataErro:
        iRetorno = CR77Lib.oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, MsgBoxStyle.Critical, "Exibição da tela", 0)
        Resume TrataSaida
    End Function
	
    ''' <summary>
    ''' Writes the three visible headers in row 0; it must run after each grid Clear, because Clear
    ''' also empties the fixed row.
    ''' </summary>
    Private Sub sMontaCabec()
		grCot.Row = 0
        grCot.Col = 0
		grCot.Text = "#"
		grCot.Col = 1
        grCot.Text = "Nome do Campo"
		grCot.Col = 2
        grCot.Text = "Conteúdo"
    End Sub

    ''' <summary>
    ''' When a value is picked from the enumeration list, it is copied into the text box of the
    ''' current subtype. Text goes to txCadeia, integer to txInteiro and any other subtype to
    ''' txNumero. That copy then raises the box's Change event, which enables Save.
    ''' </summary>
    Private Sub cbEnumeracao_Click() Handles cbEnumeracao.Click
        If Not fLoading Then
            If iSubTipoCampo = 1 Then
                txCadeia.Text = cbEnumeracao.Text
            ElseIf iSubTipoCampo = 2 Then
                txInteiro.Text = cbEnumeracao.Text
            Else
                txNumero.Text = cbEnumeracao.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps iSubTipoCampo in step with the type list; EDITA sets ListIndex from iTipoCampo, and
    ''' SALVA and sBuscaEnumeracao use the resulting subtype to pick the text box.
    ''' </summary>
    Private Sub cbTipoCampo_Click() Handles cbTipoCampo.Click
        iSubTipoCampo = cbTipoCampo.ListIndex
    End Sub
	
    ''' <summary>
    ''' Redraws the grid so the field order follows the alphabetical-order check box.
    ''' </summary>
    Private Sub chkOrdemAlfa_Click() Handles chkOrdemAlfa.Click
        sMostraGrid()
    End Sub

    ' ALTERAÇÃO NA SELEÇÃO DE MATRÍCULA
    Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        Dim iRetorno As Short = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, Onde, Tipo)
    End Sub

    ''' <summary>
    ''' On a valid selection, copies the person's keys and type from the selector into the form
    ''' fields. Type flags equal to 1 become True and any other value False. Then it rebuilds the
    ''' grid. On a failed selection it clears the person code and leaves an empty grid with headers
    ''' only.
    ''' </summary>
    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        If Status Then
            With CRMATR1
                mCodPessoa = .CR_oCodPessoa
                mMatricula = .CR_oMatricula
                mNomePessoa = .CR_oNomePessoa
                mNroFilial = .CR_oNroFilial
                mCodAgrupMatr = .CR_oCodAgrupMatr
                If .CR_oTpPessoaCadastro = 1 Then
                    mCadastroNormal = True
                Else
                    mCadastroNormal = False
                End If
                If .CR_oTpPessoaFisica = 1 Then
                    mPessoaFisica = True
                Else
                    mPessoaFisica = False
                End If
                mTipoPessoa = .CR_oTpPessoaCodigo
                sMostraGrid()
            End With
        Else
            mCodPessoa = 0
            grCot.Clear()
            sMontaCabec()
        End If
    End Sub
	
	''' <summary>
	''' Single dispatcher for the toolbar, keyed by the button's Key. Every path that reaches
	''' TrataSaida restores the default mouse pointer, including errors.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo TrataErro
		
		Dim iRetorno As Short
        Dim iCasasDec As Short
		
		Select Case Button.Key
            Case "SAI"
                Unload6(Me)
                Exit Sub
				
            Case "EXCLUI"
                ' Checa se o usuário pode Excluir
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExcl, 0) Then
                    Exit Sub
                End If

                ' Only a Yes answer to the confirmation deletes the stored value of the selected
                ' field for this person.
                If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
                    With oExtensao
                        .ExcluiCmpUsr(mCodPessoa, iNroSeql)
                        ' On success the change is audited, the grid is reloaded so the row shows
                        ' no value, and Cancel is pressed to hide the editor.
                        If .Retorno = 0 Then
                            CR77Lib.oAudit.CR_Registra("Campos Usuário/Remove Conteúdo/Matr.: " & mMatricula)
                            sMostraGrid()
                            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoCancela)
                        End If
                    End With
                End If

            Case "EDITA"
                ' The editor opens only when the field's structure was found; fLoading stays True
                ' until all controls are filled.
                If fBuscaEstrutCampo(iNroSeql) Then

                    lblDec.Caption = ""
                    fLoading = True
                    cbEnumeracao.Visible = False
                    'Verifica se caso seja enumerado popula o combo
                    frEdicao.Height = 4530
                    With oExtensao
                        ' If a stored value exists, it is read into the slot for the field's type.
                        ' Otherwise the form switches to insert mode and every slot is reset, with
                        ' the date set to an empty string.
                        If .BuscaValorCmpUsr(mCodPessoa, iNroSeql) Then
                            iModoEdicao = 0
                            If iTipoCampo = 1 Then
                                sString = .VcuString
                            ElseIf iTipoCampo = 3 Then
                                dData = .VcuData
                            Else
                                If iDecimais = 0 Then
                                    iValorInt = .VcuValorInt
                                Else
                                    nValorDbl = .VcuValorDbl
                                End If
                            End If
                        Else
                            iModoEdicao = 1
                            sString = ""
                            dData = ""
                            iValorInt = 0
                            nValorDbl = 0
                        End If
                    End With

                    ' Shows the one input control that matches the field type and hides the rest.
                    ' Text boxes are capped at the field size through MaxLength. Dates never use
                    ' an enumeration list, because iEnumerado is forced to 0.
                    If iTipoCampo = 1 Then
                        cbTipoCampo.ListIndex = 1
                        txCadeia.Visible = True
                        txCadeia.Top = 1440
                        txCadeia.MaxLength = iTamCampo
                        txCadeia.Text = sString
                        txCadeia.Enabled = True
                        txeData.Visible = False
                        txInteiro.Visible = False
                        txNumero.Visible = False
                    ElseIf iTipoCampo = 3 Then
                        cbTipoCampo.ListIndex = 0
                        iEnumerado = 0
                        txeData.Visible = True
                        txeData.Text = dData
                        txCadeia.Visible = False
                        txInteiro.Visible = False
                        txNumero.Visible = False
                    Else 'numerico

                        If iDecimais = 0 Then
                            cbTipoCampo.ListIndex = 2
                            txInteiro.Top = 1440
                            txInteiro.Visible = True
                            txInteiro.Text = iValorInt
                            txInteiro.Enabled = True
                            txeData.Visible = False
                            txCadeia.Visible = False
                            txNumero.Visible = False
                        Else
                            ' Decimal fields are shown with exactly iDecimais places. For example,
                            ' 2 decimals builds the mask #,##0.00, and the label reads "2
                            ' decimais".
                            cbTipoCampo.ListIndex = 3
                            txNumero.Top = 1440
                            txNumero.Visible = True
                            lblDec.Caption = iDecimais & " decimais"
                            lblDec.Top = txNumero.Top + txNumero.Height + 45
                            txNumero.Text = Format6(nValorDbl, "#,##0." & String6(iDecimais, "0"))
                            txNumero.Enabled = True
                            txeData.Visible = False
                            txInteiro.Visible = False
                            txCadeia.Visible = False
                        End If
                    End If

                    ' Runs after the control is placed, because the enumeration list is positioned
                    ' next to it.
                    sBuscaEnumeracao()

                    fLoading = False
                    CRTBAR1.CR_SetBarra("0212101")
                    frEdicao.Caption = If(iModoEdicao = 1, "Inclusão", "Edição")
                    frEdicao.Visible = True
                End If
            Case "CANCELA"
                frEdicao.Visible = False
                iModoEdicao = 0
                CRTBAR1.CR_SetBarra("0222201")
            Case "SALVA" 'Salva a edição
                ' Verifica se o usuario pode salvar
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInc, 0) Then
                    Exit Sub
                End If

                'Criticas
                If iTipoCampo = 1 Then 'Caracter
                    If Trim(txCadeia.Text) = "" Then
                        iRetorno = CR77Lib.oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                        txCadeia.SetFocus()
                        Exit Sub
                    Else
                        sString = txCadeia.Text
                    End If
                End If

                If iTipoCampo = 3 Then 'Data
                    If Not IsDate6(txeData.FormattedText) Then
                        iRetorno = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                        txeData.SetFocus()
                        Exit Sub
                    Else
                        dData = txeData.FormattedText
                    End If
                End If

                ' For numeric fields the subtype taken from the type list chooses the box: 2 reads
                ' an integer and truncates it with Fix, so 12.7 becomes 12, and writes it back.
                If iTipoCampo = 2 Then
                    If iSubTipoCampo = 2 Then
                        If Not IsNumeric6(txInteiro.Text) Then
                            iRetorno = CR77Lib.oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                            txInteiro.SetFocus()
                            Exit Sub
                        Else
                            iValorInt = Fix(txInteiro.Text)
                            txInteiro.Text = iValorInt
                        End If
                    ElseIf iSubTipoCampo = 3 Then
                        If Not IsNumeric6(txNumero.Text) Then
                            iRetorno = CR77Lib.oErr.CR_Msg(24, MsgBoxStyle.Critical, "Crítica")
                            txNumero.SetFocus()
                            Exit Sub
                        Else
                            ' Maximum count of integer digits allowed for the decimal count: 1 or
                            ' 2 decimals allow 12, 3 allows 11, 4 allows 10, 5 or 6 allow 9. For
                            ' any other count iCasasDec stays 0, so any integer digit is rejected.
                            Select Case iDecimais
                                Case 1, 2
                                    iCasasDec = 12
                                Case 3
                                    iCasasDec = 11
                                Case 4
                                    iCasasDec = 10
                                Case 5, 6
                                    iCasasDec = 9
                            End Select

                            ' The unformatted text is split at its first period and only the
                            ' digits before it are counted. With 2 decimals, 1234567890123.5 has
                            ' 13 integer digits and is refused. Text without a period is counted
                            ' whole.
                            iRetorno = InStr(CR77Lib.oLib.CR_DesformatVlr(txNumero.Text), ".")
                            If iRetorno <> 0 Then
                                If Len6(Mid(CR77Lib.oLib.CR_DesformatVlr(txNumero.Text), 1, iRetorno - 1)) > iCasasDec Then
                                    MsgBox6("Este campo deve possuir no maximo " & iCasasDec & " inteiros!", MsgBoxStyle.Critical)
                                    txNumero.SetFocus()
                                    Exit Sub
                                End If
                            Else
                                If Len6(CR77Lib.oLib.CR_DesformatVlr(txNumero.Text)) > iCasasDec Then
                                    MsgBox6("Este campo deve possuir no maximo " & iCasasDec & " inteiros!", MsgBoxStyle.Critical)
                                    txNumero.SetFocus()
                                    Exit Sub
                                End If
                            End If

                            ' The value is cut to iDecimais places by CR_fTrunca and shown again
                            ' with the fixed decimal mask.
                            nValorDbl = CR77Lib.oLib.CR_fTrunca(ByVal6(txNumero.Text), iDecimais)
                            txNumero.Text = Format6(nValorDbl, "#,##0." & String6(iDecimais, "0"))
                        End If
                    End If
                End If

                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

                ' Sends the field's type and decimals together with every value slot;
                ' SalvaValorCmpUsr stores them under this person and the selected field.
                With oExtensao
                    .UsuDecimais = iDecimais
                    .UsuTipoCampo = iTipoCampo
                    .VcuString = sString
                    .VcuData = dData
                    .VcuValorInt = iValorInt
                    .VcuValorDbl = nValorDbl
                    .SalvaValorCmpUsr(mCodPessoa, iNroSeql)
                    ' On success the change is audited, Cancel closes the editor and the grid is
                    ' reloaded so the row shows the saved value.
                    If .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Campos Usuário/Edita Conteúdo/Matr.: " & mMatricula & "-Campo: " & iNroSeql)
                        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoCancela)
                        sMostraGrid()
                    End If
                End With
            Case "IMPRIME"
                ' Verifica se o usuario pode imprimir
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivImpr, 0) Then
                    Exit Sub
                End If

                ' Printing needs the print privilege. The print form gets the person's keys and a
                ' candidate flag of 0 or 1 from the login setting. It also gets the selected field
                ' when txNroParam holds a number, and 0 with an empty name otherwise.
                Load6(fCmpUsImp)
                With fCmpUsImp
                    .CR_CodAgrupMatricula = mCodAgrupMatr
                    .CR_Matricula = mMatricula
                    .CR_NroFilial = mNroFilial
                    If CR77LibLogin.HSIS.IndCandidato = False Then
                        .CR_Candidato = 0
                    Else
                        .CR_Candidato = 1
                    End If

                    If IsNumeric6(txNroParam.Text) Then
                        .CR_NroSeql = txNroParam.Text
                        .CR_NomeParametro = txDenom.Text
                    Else
                        .CR_NroSeql = 0
                        .CR_NomeParametro = ""
                    End If

                    iRetorno = .CR_Exibe()
                End With
                DoEvents6()

                Me.Refresh()

        End Select
TrataSaida:
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
        iRetorno = CR77Lib.oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, MsgBoxStyle.Critical, "Operação", 0)
		Resume TrataSaida
	End Sub
	
    ''' <summary>
    ''' For enumerated fields, disables the typed input and shows a list of allowed values next to
    ''' it, 120 units to its right. The text box width is the field size times the width of "A",
    ''' clamped to 320..3200. For example, 10 characters at 120 per letter gives 1200.
    ''' </summary>
    Private Sub sBuscaEnumeracao()
        If iEnumerado <> 0 Then
            cbEnumeracao.Visible = True
            Select Case iSubTipoCampo
                Case 1
                    txCadeia.Width = iTamCampo * TextWidth("A")
                    If txCadeia.Width < 320 Then
                        txCadeia.Width = 320
                    End If
                    If txCadeia.Width > 3200 Then
                        txCadeia.Width = 3200
                    End If
                    txCadeia.Enabled = False
                    cbEnumeracao.Top = txCadeia.Top
                    cbEnumeracao.Left = txCadeia.Left + txCadeia.Width + 120
                Case 2
                    txInteiro.Enabled = False
                    cbEnumeracao.Top = txInteiro.Top
                    cbEnumeracao.Left = txInteiro.Left + txInteiro.Width + 120
                Case 3
                    txNumero.Enabled = False
                    cbEnumeracao.Top = txNumero.Top
                    cbEnumeracao.Left = txNumero.Left + txNumero.Width + 120
            End Select

            ' fLoading stays True while the list is refilled and its first item selected, so the
            ' selection does not overwrite the value just loaded into the text box.
            fLoading = True
            cbEnumeracao.Clear()
            With oExtensao
                .ENUMTipoCampo = iTipoCampo
                .ENUMBuscaValores(iNroSeql)

                ' Reads enumeration values until Retorno is no longer 0; an empty list leaves
                ' nothing selected.
                Do While .Retorno = 0
                    cbEnumeracao.AddItem(.ENUMValor)
                    .ENUMLeProximo()
                    DoEvents6()
                Loop
                If cbEnumeracao.ListCount > 0 Then
                    cbEnumeracao.ListIndex = 0
                End If
            End With

            fLoading = False
        End If

    End Sub
	
	''' <summary>
	''' Prepares the data object's connection and database type before any search. It loads the type
	''' list, whose item order defines the subtype codes, and reads the user's privileges. It also
	''' configures the selector to allow selection of any person type and situation.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
		
		Me.Top = 45
		Me.Left = (CR77LibView.FMDI.Width - Width) / 2
		
		With oExtensao
			CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
		End With
		
        If CR77LibLogin.HSIS.IndCandidato = False Then
            Me.HelpContextID = 40101400
        Else
            Me.HelpContextID = 50101300
        End If

        With cbTipoCampo
            .AddItem("Data")
            .AddItem("Texto")
            .AddItem("Número Inteiro")
            .AddItem("Numero Decimal")
        End With

        lsUsrPrivInd = CR77Lib.I_PrivCad

        CRTBAR1.CR_SetBarra("0222201")

        With CRLibMatric.MATRIC
            .Candidato = If(CR77LibLogin.HSIS.IndCandidato, 1, 0)
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crSelCadPessoaNormal
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crSelPessoaTodos
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crSelSituacaoTodas
            .PermiteSelecao = True
        End With
        Dim iRetorno As Boolean
        iRetorno = CRLibMatric.CR_fStartMATRIC(CRMATR1)

        With grCot
            .Cols = 4
            ' Starts with as many rows as fit the grid height at 230 units each; sMostraGrid adds
            ' rows when the fields need more.
            .Rows = CInt(.Height / 230)
            .FixedAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            .FixedAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            .FixedAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
            .ColWidth(0) = 750
            .ColWidth(1) = 4050
            .ColWidth(2) = 10000
            ' Column 3 has width 0 and holds each field's note, which stays hidden.
            .ColWidth(3) = 0 ' oculta a coluna
        End With
    End Sub
	
    ''' <summary>
    ''' When Save is active, a Yes answer to the question cancels the unload and presses Save
    ''' instead of closing.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        On Error Resume Next

        ' Botao Salvar habilitado. Exibir mensagem de cancelamento
        If (CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva)) Then
            If CR77Lib.oErr.CR_Msg(1, 36, "Saída") = MsgBoxResult.Yes Then
                Cancel = True
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva)
            End If
        End If

	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	''' <summary>
	''' A click on an empty row only cancels any edit. A click on a filled row cancels any open edit
	''' and records the field number from column 0. It copies the number and the name from column 1
	''' into txNroParam and txDenom, which the print option reads, and selects the whole row.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
        With grCot
			.Col = 0
			If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoCancela)
            Else
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoCancela)
                CRTBAR1.CR_SetBarra("0112101")
				iNroSeql = .Text
                .ColSel = 2
                txNroParam.Text = iNroSeql
				.Col = 1
                txDenom.Text = .Text
				.Col = 0
				.ColSel = .Cols - 1
			End If
        End With
    End Sub

	''' <summary>
	''' Does the same selection as a click and then presses Altera to start editing the chosen
	''' field.
	''' </summary>
	Private Sub grCot_DblClick() Handles grCot.DblClick
        On Error Resume Next

        With grCot
            .Col = 0
            If Trim(.Text) = "" Then
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoCancela)
            Else
                iNroSeql = .Text
                txNroParam.Text = iNroSeql
                .Col = 1
                txDenom.Text = .Text
                .Col = 0
                .ColSel = 2
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoAltera)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the person type's field structures, alphabetical when the check box
    ''' is set. For each field it looks up this person's stored value and formats it by type. Text
    ''' is shown as is, dates as dd/mm/yyyy, integers plainly and decimals with the field's places.
    ''' Fields without a value get an empty cell.
    ''' </summary>
    Private Sub sMostraGrid()
        Dim lNroAtual As Short 'controla a posição na qual o grid será preenchido
        Dim iRetorno As Short
		
        On Error GoTo TrataErro
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		grCot.Clear()
		sMontaCabec()
		
		With oExtensao
			.TotalSet = True
            .BuscaEstrTpPessoa(mTipoPessoa, (chkOrdemAlfa.Value <> VBRUN.CheckBoxConstants.vbUnchecked))
            lNroAtual = 1
            Do While .Retorno = 0
                'Preenche o mFlexGrid
                grCot.Row = lNroAtual
                grCot.Col = 0
                grCot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grCot.Text = .UsuNroSeql
                grCot.Col = 1
                grCot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
                grCot.Text = .UsuNomeCampo
                grCot.Col = 2
                grCot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignLeftTop

                ' This value lookup runs on the same object that is walking the structure list, so
                ' the structure fields are read before and after it through the same instance.
                If .BuscaValorCmpUsr(mCodPessoa, .UsuNroSeql) Then
                    If .UsuTipoCampo = 1 Then
                        grCot.Text = (.VcuString)
                    ElseIf .UsuTipoCampo = 3 Then
                        grCot.Text = Format6(.VcuData, "dd/mm/yyyy")
                    Else
                        If .UsuDecimais = 0 Then
                            grCot.Text = (.VcuValorInt)
                        Else
                            grCot.Text = Format6(.VcuValorDbl, "#,##0." & String6(.UsuDecimais, "0")) & ""
                        End If
                    End If
                Else
                    grCot.Text = ""
                End If

                grCot.Col = 3
                grCot.Text = .UsuObservacao

                lNroAtual = lNroAtual + 1

                ' Grows the grid one row past the last filled row. With 20 rows, filling row 19
                ' makes lNroAtual 20, and Rows becomes 21.
                If lNroAtual > (grCot.Rows - 1) Then
                    grCot.Rows = lNroAtual + 1
                End If

                .LeProximo()
                DoEvents6()
            Loop
        End With
TrataSaida:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        iRetorno = CR77Lib.oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, MsgBoxStyle.Critical, "Exibição da tela", 0)
        Resume TrataSaida
    End Sub
		
    ''' <summary>
    ''' Any user change to an input box enables Save; code-driven changes are ignored while fLoading
    ''' is True.
    ''' </summary>
    Private Sub txCadeia_Change() Handles txCadeia.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.crtbarAtivo)
        End If
    End Sub

    Private Sub txeData_Change() Handles txeData.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.crtbarAtivo)
        End If
	End Sub
	
    Private Sub txInteiro_Change() Handles txInteiro.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.crtbarAtivo)
        End If
    End Sub

    ''' <summary>
    ''' Integer input drops Enter, comma and period, so only whole numbers can be typed.
    ''' </summary>
    Private Sub txInteiro_KeyPress(ByRef KeyAscii As Short) Handles txInteiro.KeyPress
        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            KeyAscii = 0
        End If

        If KeyAscii = VB.Asc(",") Then
            KeyAscii = 0
        End If
        If KeyAscii = VB.Asc(".") Then
            KeyAscii = 0
        End If
    End Sub

    Private Sub txNumero_Change() Handles txNumero.Change
        If Not fLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbarBotaoSalva, CRToolBar80.crEnumTBBotaoStatus.crtbarAtivo)
        End If
    End Sub

    ''' <summary>
    ''' Enter is dropped and a typed period becomes a comma, so decimals are always entered with a
    ''' comma separator.
    ''' </summary>
    Private Sub txNumero_KeyPress(ByRef KeyAscii As Short) Handles txNumero.KeyPress
        If KeyAscii = System.Windows.Forms.Keys.Enter Then ' Intercepta ENTER 13
            KeyAscii = 0
        End If
        If KeyAscii = VB.Asc(".") Then
            KeyAscii = VB.Asc(",")
        End If
    End Sub
End Class
