' Loads, inserts, updates and deletes staff requisition rows in CES_QL_REQUISICAO_PESSOAL for one
' company, and keeps the Ocupada flag of the linked CES_QL_VAGA row in step with each
' requisition's status. Callers must set BDConexao and BDClasse first, because every data method
' raises 1002 or 1020 until both are set. Each query is built as a string with $[ ], %, @ and #
' markers and handed to oSQL.CR_Traduz. What runs on the shared connection is its CR_SQLGerado
' text. Carrega and CarregaRequiVinc rebuild the mRequisVagas collection that Item, Contador and
' RequisVagas expose, while Inclui and Edita call SetVagaRequisitada after writing.
Imports VBLibrary.VB6Methods

Friend Class o77CadRequisVaga
	Implements IDisposable

	Private Const ctObj As String = "o77CadRequisVaga:"
	''' <summary>
	''' Passed as the fourth (HelpFile) argument of every Err.Raise in this class.
	''' </summary>
	Private Const ctErr As String = "HUMANUS"

	''' <summary>
	''' Holds the number of the last key-check error raised: 15 when Inclui finds the key already
	''' present, 45 when Edita does not find it.
	''' </summary>
	Private mCodErro As Integer

	Private mCnx As ADODB.Connection
	''' <summary>
	''' Recordset used only by the two load methods, and set to Nothing at the end of each load.
	''' </summary>
	Private mDset As ADODB.Recordset
	''' <summary>
	''' Replaced by a new Collection on each load, so results from an earlier load are dropped, not
	''' merged.
	''' </summary>
	Private mRequisVagas As Collection
	Private mOrdemSet As Short
	''' <summary>
	''' Set to -1 by the constructor; every data method raises error 1020 while it is still -1, so
	''' BDClasse must be assigned before use.
	''' </summary>
	Private mTipoBanco As Short
	Private mDataInclusao As Date
	Private mDataAprovacao As Date
	''' <summary>
	''' Status filter for Carrega when no requisition number is given; 6 disables it. The
	''' constructor does not set it, so it starts at 0 and Carrega then returns only Situacao = 0
	''' rows unless SelSituacao is assigned.
	''' </summary>
	Private mSelSituacao As Short
	''' <summary>
	''' Kept as text and tested with IsDate6 in Carrega; the date range is applied only when both
	''' this and mDataFim pass.
	''' </summary>
	Private mDataIni As String
	Private mDataFim As String

	Public WriteOnly Property DataFim() As String
		Set(ByVal Value As String)
			mDataFim = Value
		End Set
	End Property

	Public WriteOnly Property DataIni() As String
		Set(ByVal Value As String)
			mDataIni = Value
		End Set
	End Property

	Public WriteOnly Property SelSituacao() As Short
		Set(ByVal Value As Short)
			mSelSituacao = Value
		End Set
	End Property

	''' <summary>
	''' This class never opens or closes the connection; after the setter, mCnx holds the caller's
	''' object, and Class_Terminate_VB6 only drops the reference.
	''' </summary>
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			mCnx = New ADODB.Connection
			mCnx = Value
		End Set
	End Property

	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property

	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property

	Public ReadOnly Property RequisVagas() As Collection
		Get
			RequisVagas = mRequisVagas
		End Get
	End Property

	''' <summary>
	''' Reads straight from the Visual Basic Collection, which is 1-based, so valid indices run from
	''' 1 to Contador.
	''' </summary>
	Default Public ReadOnly Property Item(ByVal pIndice As Short) As o77RequisVaga
		Get
			Item = CType(mRequisVagas.Item(pIndice), o77RequisVaga)
		End Get
	End Property

	''' <summary>
	''' mRequisVagas is Nothing until Carrega or CarregaRequiVinc has run, so this count needs one
	''' of them to be called first.
	''' </summary>
	Public ReadOnly Property Contador() As Short
		Get
			Contador = mRequisVagas.Count
		End Get
	End Property

	''' <summary>
	''' Fills mRequisVagas with one o77RequisVaga per matching row: a single requisition when
	''' pCodigo &gt; 0, or else a filtered list ordered by NroRequisicao. Any error is caught by the
	''' handler at L1.
	''' </summary>
	Public Sub Carrega(ByVal pCodEmpresa As String, ByVal pCodigo As Integer)
		Dim objR77RequisVaga As o77RequisVaga
		Dim w_sql As String
		On Error GoTo L1

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Carrega", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Carrega", , ctErr)
		End If

		mDset = Nothing
		mDset = New ADODB.Recordset

		' The old collection is discarded before the query runs, so even a failed load leaves the
		' class with a new collection.
		If Not mRequisVagas Is Nothing Then
			mRequisVagas = Nothing
		End If
		mRequisVagas = New Collection

		Err.Clear()
		w_sql = "SELECT * FROM CES_QL_REQUISICAO_PESSOAL"
		' Markers tell CR_Traduz how to treat each value: $[ ] wraps text, % a number, @ a date,
		' and # is used for Salario.
		w_sql = w_sql & " WHERE CodEmpresa =" & "$[" & pCodEmpresa & "]"

		' With pCodigo = 7 only NroRequisicao 7 is fetched, and the status and date filters are
		' ignored; with pCodigo = 0 they apply.
		If pCodigo > 0 Then
			w_sql = w_sql & " AND NroRequisicao = " & "%" & pCodigo
		Else
			' A SelSituacao of 6 means no status filter; any other value, for example 1, adds "AND
			' Situacao = %1".
			If mSelSituacao <> 6 Then
				w_sql = w_sql & " AND Situacao =" & "%" & mSelSituacao
			End If

			If IsDate6(mDataIni) And IsDate6(mDataFim) Then
				w_sql = w_sql & " AND DataInclusao BETWEEN @" & mDataIni & " AND @" & mDataFim
			End If

			' The ORDER BY is only added in the list branch; a lookup by number returns at most
			' the rows for that key without sorting.
			w_sql = w_sql & " ORDER BY NroRequisicao "
		End If

		With oSQL
			' When CR_Traduz returns False, error 1019 carries its message and the generated text,
			' which the handler then shows.
			If .CR_Traduz(w_sql,) Then
				mDset = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Carrega", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		Do While Not mDset.EOF
			objR77RequisVaga = New o77RequisVaga
			With objR77RequisVaga
				.CodEmpresa = "" & mDset.Fields("CodEmpresa").Value
				' Prefixing 0 or "" turns a Null column into zero or an empty string: Null gives
				' "0" and so 0, and 12 gives "012" and so 12 when assigned to a numeric property.
				.NroRequisicao = 0 & mDset.Fields("NroRequisicao").Value
				.DataInclusao = "" & mDset.Fields("DataInclusao").Value
				.TipoRequisicao = 0 & mDset.Fields("TipoRequisicao").Value
				.TipoSubstituicao = 0 & mDset.Fields("TipoSubstituicao").Value
				.CodPessoaSubstituido = 0 & mDset.Fields("CodPessoaSubstituido").Value
				.Justificativa1 = "" & mDset.Fields("Justificativa1").Value
				.Justificativa2 = "" & mDset.Fields("Justificativa2").Value
				.Justificativa3 = "" & mDset.Fields("Justificativa3").Value
				.Justificativa4 = "" & mDset.Fields("Justificativa4").Value
				.NroVaga = 0 & mDset.Fields("NroVaga").Value
				.OrigemRequisicao = 0 & mDset.Fields("OrigemRequisicao").Value
				.CodRequisitante = 0 & mDset.Fields("CodRequisitante").Value
				.Turno = 0 & mDset.Fields("Turno").Value
				.TipoSalario = "" & mDset.Fields("TipoSalario").Value
				.Salario = 0 & mDset.Fields("Salario").Value
				.CodHorario = "" & mDset.Fields("CodHorario").Value
				.ObservacaoRequis1 = "" & mDset.Fields("ObservacaoRequis1").Value
				.ObservacaoRequis2 = "" & mDset.Fields("ObservacaoRequis2").Value
				.ObservacaoRequis3 = "" & mDset.Fields("ObservacaoRequis3").Value
				.ObservacaoRequis4 = "" & mDset.Fields("ObservacaoRequis4").Value
				.CodAprovador = 0 & mDset.Fields("CodAprovador").Value
				.DataAprovacao = "" & mDset.Fields("DataAprovacao").Value
				.ObservacaoAprov1 = "" & mDset.Fields("ObservacaoAprov1").Value
				.ObservacaoAprov2 = "" & mDset.Fields("ObservacaoAprov2").Value
				.ObservacaoAprov3 = "" & mDset.Fields("ObservacaoAprov3").Value
				.ObservacaoAprov4 = "" & mDset.Fields("ObservacaoAprov4").Value
				.CodEmpProcSeletivo = "" & mDset.Fields("CodEmpProcSeletivo").Value
				.CodProcSeletivo = "" & mDset.Fields("CodProcSeletivo").Value
				' Situacao is read through IsDBNullToDouble here, whereas CarregaRequiVinc uses
				' the 0 & prefix for the same column.
				.Situacao = IsDBNullToDouble(mDset.Fields("Situacao").Value)
				' The column check runs once per row. It makes the load work on tables with or
				' without the optional columns, as long as it agrees with the checks in Inclui and
				' Edita.
				If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "CodRequisitado") Then
					.CodRequisitado = 0 & mDset.Fields("CodRequisitado").Value
				End If
				' These five are cleared first, so a table without TipoContrato still yields empty
				' strings rather than unset values.
				.TipoContrato = ""
				.MotivoContrato = ""
				.CodRecebimento = ""
				.CodBancoPagamento = ""
				.DataAdmissao = ""
				If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "TipoContrato") Then
					.TipoContrato = "" & mDset.Fields("TipoContrato").Value
					.MotivoContrato = "" & mDset.Fields("MotivoContrato").Value
					.CodRecebimento = "" & mDset.Fields("CodRecebimento").Value
					.CodBancoPagamento = "" & mDset.Fields("CodBancoPagamento").Value
					.DataAdmissao = "" & mDset.Fields("DataAdmissao").Value
				End If
			End With

			mRequisVagas.Add(objR77RequisVaga)
			mDset.MoveNext()

			DoEvents6()
		Loop
		mDset.Close()

		mDset = Nothing

L0:
		Exit Sub

' Errors are shown in a message box and the method returns normally through L0. The caller gets no
' exception, and mRequisVagas keeps only the rows added before the failure.
L1:
		MessageBox.Show(Err.Number & " - " & Err.Description, "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
		If Not mDset Is Nothing Then
			If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
		End If
		mDset = Nothing
		Resume L0
		Resume
	End Sub

	''' <summary>
	''' Returns True when at least one row in RES_PROC_SELETIVO_REQUIS references this requisition
	''' number for the company. Exclui does not call it, so callers must check it themselves before
	''' deleting.
	''' </summary>
	Public Function NaoPodeExcluir(ByVal pCodEmpresa As String, ByVal pNroReq As Integer) As Boolean
		Dim w_sql As String
		Dim dsetAux As ADODB.Recordset

		w_sql = "SELECT psrNroRequisicao FROM RES_PROC_SELETIVO_REQUIS"

		NaoPodeExcluir = False

		w_sql = w_sql & " WHERE psrCodEmpresa = $[" & pCodEmpresa
		w_sql = w_sql & "] AND psrNroRequisicao = %" & pNroReq

		With oSQL
			If .CR_Traduz(w_sql,) Then
				dsetAux = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:NaoPodeExcluir", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With
		If Not dsetAux.EOF Then
			NaoPodeExcluir = True
		End If

		If Not dsetAux Is Nothing Then
			dsetAux.Close()
		End If

		dsetAux = Nothing
	End Function

	''' <summary>
	''' Loads the requisitions linked to a selection process, identified by its company and code,
	''' into mRequisVagas. There is no On Error handler here, so unlike Carrega every failure
	''' reaches the caller as an exception.
	''' </summary>
	Public Sub CarregaRequiVinc(ByVal pCodEmpresa As String, ByVal pCodigo As String)
		Dim objR77RequisVaga As o77RequisVaga
		Dim w_sql As String
		Dim w_where As String

		w_sql = ""
		w_where = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Carrega", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Carrega", , ctErr)
		End If

		mDset = Nothing
		mDset = New ADODB.Recordset

		If Not mRequisVagas Is Nothing Then
			mRequisVagas = Nothing
		End If
		mRequisVagas = New Collection

		Err.Clear()
		w_sql = "SELECT * FROM CES_QL_REQUISICAO_PESSOAL"
		w_sql = w_sql & " WHERE CodEmpProcSeletivo =" & "$[" & pCodEmpresa & "]"
		w_sql = w_sql & " AND CodProcSeletivo =" & "$[" & pCodigo & "]"

		Dim ApltestaRestricao As Boolean

		' For the one CustomID listed, the query is rebuilt as a join with CES_QL_VAGA so that a
		' restriction clause on the vacancy's branch, location and person type can be appended.
		Select Case HSIS.CustomID
			Case "CST0085"
				ApltestaRestricao = True
				w_where = CR_GetSqlAplRestricao(pCodEmpresa, "CES_QL_VAGA.NroFilial", "CES_QL_VAGA.CodLotacao", oModObj.CR_TipoRestricao)
				' The restriction text names PESTIPOPESSOA, which is swapped for the vacancy's
				' TipoPessoa column so that it fits this join.
				w_where = Replace(w_where, "PESTIPOPESSOA", "CES_QL_VAGA.TipoPessoa")

				w_sql = "SELECT *"
				w_sql = w_sql & " FROM "
				w_sql = w_sql & "("
				w_sql = w_sql & "CES_QL_REQUISICAO_PESSOAL INNER JOIN CES_QL_VAGA ON "
				w_sql = w_sql & "CES_QL_REQUISICAO_PESSOAL.NroVaga = CES_QL_VAGA.NroVaga"
				w_sql = w_sql & " AND CES_QL_REQUISICAO_PESSOAL.CodEmpresa = CES_QL_VAGA.CodEmpresa"
				w_sql = w_sql & ") "
				' This branch writes literals directly and escapes quotes by doubling them, so a
				' code O'B becomes 'O''B', instead of using the $[ ] markers.
				w_sql = w_sql & " WHERE CodEmpProcSeletivo = '" & Replace(pCodEmpresa, "'", "''") & "'"
				w_sql = w_sql & " AND CodProcSeletivo = '" & Replace(pCodigo, "'", "''") & "'"
				w_sql = w_sql & w_where
		End Select

		' Added after either branch, so the optional restriction clause must come before it.
		w_sql = w_sql & " ORDER BY NroRequisicao "

		With oSQL
			' ApltestaRestricao is True only in the CustomID branch; otherwise it stays False, its
			' Boolean default.
			If .CR_Traduz(w_sql, ApltestaRestricao) Then
				mDset = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Carrega", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		Do While Not mDset.EOF
			objR77RequisVaga = New o77RequisVaga
			With objR77RequisVaga
				.CodEmpresa = "" & mDset.Fields("CodEmpresa").Value
				.NroRequisicao = 0 & mDset.Fields("NroRequisicao").Value
				.DataInclusao = "" & mDset.Fields("DataInclusao").Value
				.TipoRequisicao = 0 & mDset.Fields("TipoRequisicao").Value
				.TipoSubstituicao = 0 & mDset.Fields("TipoSubstituicao").Value
				.CodPessoaSubstituido = 0 & mDset.Fields("CodPessoaSubstituido").Value
				.Justificativa1 = "" & mDset.Fields("Justificativa1").Value
				.Justificativa2 = "" & mDset.Fields("Justificativa2").Value
				.Justificativa3 = "" & mDset.Fields("Justificativa3").Value
				.Justificativa4 = "" & mDset.Fields("Justificativa4").Value
				.NroVaga = 0 & mDset.Fields("NroVaga").Value
				.OrigemRequisicao = 0 & mDset.Fields("OrigemRequisicao").Value
				.CodRequisitante = 0 & mDset.Fields("CodRequisitante").Value
				.Turno = 0 & mDset.Fields("Turno").Value
				.TipoSalario = "" & mDset.Fields("TipoSalario").Value
				.Salario = 0 & mDset.Fields("Salario").Value
				.CodHorario = "" & mDset.Fields("CodHorario").Value
				.ObservacaoRequis1 = "" & mDset.Fields("ObservacaoRequis1").Value
				.ObservacaoRequis2 = "" & mDset.Fields("ObservacaoRequis2").Value
				.ObservacaoRequis3 = "" & mDset.Fields("ObservacaoRequis3").Value
				.ObservacaoRequis4 = "" & mDset.Fields("ObservacaoRequis4").Value
				.CodAprovador = 0 & mDset.Fields("CodAprovador").Value
				.DataAprovacao = "" & mDset.Fields("DataAprovacao").Value
				.ObservacaoAprov1 = "" & mDset.Fields("ObservacaoAprov1").Value
				.ObservacaoAprov2 = "" & mDset.Fields("ObservacaoAprov2").Value
				.ObservacaoAprov3 = "" & mDset.Fields("ObservacaoAprov3").Value
				.ObservacaoAprov4 = "" & mDset.Fields("ObservacaoAprov4").Value
				.CodEmpProcSeletivo = "" & mDset.Fields("CodEmpProcSeletivo").Value
				.CodProcSeletivo = "" & mDset.Fields("CodProcSeletivo").Value
				.Situacao = 0 & mDset.Fields("Situacao").Value
				If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "CodRequisitado") Then
					.CodRequisitado = 0 & mDset.Fields("CodRequisitado").Value
				End If
				.TipoContrato = ""
				.MotivoContrato = ""
				.CodRecebimento = ""
				.CodBancoPagamento = ""
				.DataAdmissao = ""
				If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "TipoContrato") Then
					.TipoContrato = "" & mDset.Fields("TipoContrato").Value
					.MotivoContrato = "" & mDset.Fields("MotivoContrato").Value
					.CodRecebimento = "" & mDset.Fields("CodRecebimento").Value
					.CodBancoPagamento = "" & mDset.Fields("CodBancoPagamento").Value
					.DataAdmissao = "" & mDset.Fields("DataAdmissao").Value
				End If
			End With

			mRequisVagas.Add(objR77RequisVaga)
			mDset.MoveNext()

			DoEvents6()
		Loop
		mDset.Close()

		mDset = Nothing
	End Sub

	''' <summary>
	''' Inserts one requisition after checking that its key is free, then updates the linked
	''' vacancy's Ocupada flag from the new Situacao.
	''' </summary>
	Public Sub Inclui(ByVal pObjeto As o77RequisVaga)
		Dim w_sql As String

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Inclui", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Inclui", , ctErr)
		End If

		' A duplicate CodEmpresa and NroRequisicao raises 15 before anything is written. Proximo
		' can supply a free number.
		If BuscaChave(pObjeto.CodEmpresa, pObjeto.NroRequisicao) Then
			mCodErro = 15
			Err.Raise(mCodErro, "o77CadRequisVaga:Inclui", , ctErr)
		End If

		w_sql = "INSERT INTO CES_QL_REQUISICAO_PESSOAL("
		w_sql = w_sql & "CodEmpresa,"
		w_sql = w_sql & "NroRequisicao,"
		w_sql = w_sql & "DataInclusao,"
		w_sql = w_sql & "TipoRequisicao,"
		w_sql = w_sql & "TipoSubstituicao,"
		w_sql = w_sql & "CodPessoaSubstituido,"
		w_sql = w_sql & "Justificativa1,"
		w_sql = w_sql & "Justificativa2,"
		w_sql = w_sql & "Justificativa3,"
		w_sql = w_sql & "Justificativa4,"
		w_sql = w_sql & "NroVaga,"
		w_sql = w_sql & "OrigemRequisicao,"
		w_sql = w_sql & "CodRequisitante,"
		w_sql = w_sql & "Turno,"
		w_sql = w_sql & "TipoSalario,"
		w_sql = w_sql & "Salario,"
		w_sql = w_sql & "CodHorario,"
		w_sql = w_sql & "ObservacaoRequis1,"
		w_sql = w_sql & "ObservacaoRequis2,"
		w_sql = w_sql & "ObservacaoRequis3,"
		w_sql = w_sql & "ObservacaoRequis4,"
		w_sql = w_sql & "CodAprovador,"
		w_sql = w_sql & "DataAprovacao,"
		w_sql = w_sql & "ObservacaoAprov1,"
		w_sql = w_sql & "ObservacaoAprov2,"
		w_sql = w_sql & "ObservacaoAprov3,"
		w_sql = w_sql & "ObservacaoAprov4,"
		w_sql = w_sql & "CodEmpProcSeletivo,"
		w_sql = w_sql & "CodProcSeletivo,"
		w_sql = w_sql & "Situacao"
		' The column list and the VALUES list must stay in the same order and under the same
		' column checks, which are repeated at 448 and 451. Otherwise the counts of columns and
		' values no longer match.
		If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "CodRequisitado") Then
			w_sql = w_sql & ",CodRequisitado"
		End If
		If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "TipoContrato") Then
			w_sql = w_sql & ", TipoContrato, MotivoContrato, CodRecebimento, CodBancoPagamento, DataAdmissao"
		End If
		w_sql = w_sql & ")"
		w_sql = w_sql & " VALUES ("

		With pObjeto
			w_sql = w_sql & "$[" & .CodEmpresa & "],"
			w_sql = w_sql & "%" & .NroRequisicao & ","
			' A blank or space-only date becomes NULL here, while any other text is passed on with
			' the @ marker. Edita tests the same field with IsDate6 instead.
			If Trim(.DataInclusao) = "" Then
				w_sql = w_sql & "NULL,"
			Else
				w_sql = w_sql & "@" & .DataInclusao & ","
			End If
			w_sql = w_sql & "%" & .TipoRequisicao & ","
			w_sql = w_sql & "%" & .TipoSubstituicao & ","
			w_sql = w_sql & "%" & .CodPessoaSubstituido & ","
			w_sql = w_sql & "$[" & .Justificativa1 & "],"
			w_sql = w_sql & "$[" & .Justificativa2 & "],"
			w_sql = w_sql & "$[" & .Justificativa3 & "],"
			w_sql = w_sql & "$[" & .Justificativa4 & "],"
			w_sql = w_sql & "%" & .NroVaga & ","
			w_sql = w_sql & "%" & .OrigemRequisicao & ","
			w_sql = w_sql & "%" & .CodRequisitante & ","
			w_sql = w_sql & "%" & .Turno & ","
			w_sql = w_sql & "$[" & .TipoSalario & "],"
			w_sql = w_sql & "#" & .Salario & ","
			w_sql = w_sql & "$[" & .CodHorario & "],"
			w_sql = w_sql & "$[" & .ObservacaoRequis1 & "],"
			w_sql = w_sql & "$[" & .ObservacaoRequis2 & "],"
			w_sql = w_sql & "$[" & .ObservacaoRequis3 & "],"
			w_sql = w_sql & "$[" & .ObservacaoRequis4 & "],"
			w_sql = w_sql & "%" & .CodAprovador & ","
			If Trim(.DataAprovacao) = "" Then
				w_sql = w_sql & "NULL,"
			Else
				w_sql = w_sql & "@" & .DataAprovacao & ","
			End If
			w_sql = w_sql & "$[" & .ObservacaoAprov1 & "],"
			w_sql = w_sql & "$[" & .ObservacaoAprov2 & "],"
			w_sql = w_sql & "$[" & .ObservacaoAprov3 & "],"
			w_sql = w_sql & "$[" & .ObservacaoAprov4 & "],"
			w_sql = w_sql & "$[" & .CodEmpProcSeletivo & "],"
			w_sql = w_sql & "$[" & .CodProcSeletivo & "],"
			w_sql = w_sql & "%" & .Situacao

			If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "CodRequisitado") Then
				w_sql = w_sql & ",%" & .CodRequisitado
			End If
			If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "TipoContrato") Then
				w_sql = w_sql & ",$[" & .TipoContrato & "]"
				w_sql = w_sql & ",$[" & .MotivoContrato & "]"
				w_sql = w_sql & ",$[" & .CodRecebimento & "]"
				w_sql = w_sql & ",$[" & .CodBancoPagamento & "]"
				' DataAdmissao uses IsDate6, so any text that is not a date, including blank, is
				' stored as NULL.
				If Not IsDate6(.DataAdmissao) Then
					w_sql = w_sql & ", NULL"
				Else
					w_sql = w_sql & ", @" & .DataAdmissao
				End If
			End If

			w_sql = w_sql & ")"
		End With

		With oSQL
			If .CR_Traduz(w_sql,) Then
				mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Inclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		' Runs only after the INSERT succeeds; if the insert raises, the vacancy is left
		' untouched.
		SetVagaRequisitada(pObjeto.CodEmpresa, pObjeto.NroVaga, pObjeto.Situacao)
	End Sub

	''' <summary>
	''' Rewrites every non-key column of an existing requisition, then re-evaluates the Ocupada flag
	''' of both the old and the new vacancy.
	''' </summary>
	Public Sub Edita(ByVal pObjeto As o77RequisVaga)
		Dim w_sql As String
		Dim dSet As ADODB.Recordset
		Dim w_copia As Integer

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Edita", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Edita", , ctErr)
		End If

		' Editing a requisition that does not exist raises 45 before the vacancy lookup below,
		' which expects a row.
		If Not BuscaChave(pObjeto.CodEmpresa, pObjeto.NroRequisicao) Then
			mCodErro = 45
			Err.Raise(mCodErro, "o77CadRequisVaga:Edita", , ctErr)
		End If

		' The vacancy linked before the edit, read before the UPDATE replaces it.
		dSet = fAbreParam(mCnx, "SELECT NroVaga FROM CES_QL_REQUISICAO_PESSOAL WHERE CodEmpresa = ? AND NroRequisicao = ?", pObjeto.CodEmpresa, pObjeto.NroRequisicao)
		w_copia = 0 & dSet.Fields("NroVaga").Value
		dSet.Close()
		dSet = Nothing

		With pObjeto
			w_sql = "UPDATE CES_QL_REQUISICAO_PESSOAL SET "
			' Any DataInclusao that IsDate6 rejects, blank or not, is written as NULL.
			If Not IsDate6(.DataInclusao) Then
				w_sql = w_sql & "DataInclusao = " & "NULL" & ","
			Else
				w_sql = w_sql & "DataInclusao = " & "@" & .DataInclusao & ","
			End If
			w_sql = w_sql & "TipoRequisicao = %" & .TipoRequisicao & ","
			w_sql = w_sql & "TipoSubstituicao = %" & .TipoSubstituicao & ","
			w_sql = w_sql & "CodPessoaSubstituido = %" & .CodPessoaSubstituido & ","
			w_sql = w_sql & "Justificativa1 =$[" & .Justificativa1 & "],"
			w_sql = w_sql & "Justificativa2 =$[" & .Justificativa2 & "],"
			w_sql = w_sql & "Justificativa3 =$[" & .Justificativa3 & "],"
			w_sql = w_sql & "Justificativa4 =$[" & .Justificativa4 & "],"
			w_sql = w_sql & "NroVaga = %" & .NroVaga & ","
			w_sql = w_sql & "OrigemRequisicao = %" & .OrigemRequisicao & ","
			w_sql = w_sql & "CodRequisitante = %" & .CodRequisitante & ","
			w_sql = w_sql & "Turno = %" & .Turno & ","
			w_sql = w_sql & "TipoSalario =$[" & .TipoSalario & "],"
			w_sql = w_sql & "Salario = #" & .Salario & ","
			w_sql = w_sql & "CodHorario =$[" & .CodHorario & "],"
			w_sql = w_sql & "ObservacaoRequis1 =$[" & .ObservacaoRequis1 & "],"
			w_sql = w_sql & "ObservacaoRequis2 =$[" & .ObservacaoRequis2 & "],"
			w_sql = w_sql & "ObservacaoRequis3 =$[" & .ObservacaoRequis3 & "],"
			w_sql = w_sql & "ObservacaoRequis4 =$[" & .ObservacaoRequis4 & "],"
			w_sql = w_sql & "CodAprovador = %" & .CodAprovador & ","
			If Not IsDate6(.DataAprovacao) Then
				w_sql = w_sql & "DataAprovacao = NULL,"
			Else
				w_sql = w_sql & "DataAprovacao = @" & .DataAprovacao & ","
			End If
			w_sql = w_sql & "ObservacaoAprov1 =$[" & .ObservacaoAprov1 & "],"
			w_sql = w_sql & "ObservacaoAprov2 =$[" & .ObservacaoAprov2 & "],"
			w_sql = w_sql & "ObservacaoAprov3 =$[" & .ObservacaoAprov3 & "],"
			w_sql = w_sql & "ObservacaoAprov4 =$[" & .ObservacaoAprov4 & "],"
			w_sql = w_sql & "CodEmpProcSeletivo =$[" & .CodEmpProcSeletivo & "],"
			w_sql = w_sql & "CodProcSeletivo =$[" & .CodProcSeletivo & "],"
			w_sql = w_sql & "Situacao = %" & .Situacao

			If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "CodRequisitado") Then
				w_sql = w_sql & ", CodRequisitado = %" & .CodRequisitado
			End If
			If f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "TipoContrato") Then
				w_sql = w_sql & ", TipoContrato =$[" & .TipoContrato & "]"
				w_sql = w_sql & ", MotivoContrato =$[" & .MotivoContrato & "]"
				w_sql = w_sql & ", CodRecebimento =$[" & .CodRecebimento & "]"
				w_sql = w_sql & ", CodBancoPagamento =$[" & .CodBancoPagamento & "]"
				If Not IsDate6(.DataAdmissao) Then
					w_sql = w_sql & ", DataAdmissao = NULL"
				Else
					w_sql = w_sql & ", DataAdmissao = @" & .DataAdmissao
				End If
			End If

			' CodEmpresa and NroRequisicao only appear in the WHERE clause, so Edita cannot change
			' a requisition's key.
			w_sql = w_sql & " WHERE CodEmpresa =$[" & .CodEmpresa & "]"
			w_sql = w_sql & " AND NroRequisicao = %" & .NroRequisicao
		End With

		With oSQL
			If .CR_Traduz(w_sql,) Then
				mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Edita", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		' Re-evaluates the vacancy with the edited status. If NroVaga was changed, the vacancy linked
		' before is freed as an open requisition leaves it (a vacancy taken by a person stays taken).
		If w_copia <> pObjeto.NroVaga Then SetVagaRequisitada(pObjeto.CodEmpresa, w_copia, 0)
		SetVagaRequisitada(pObjeto.CodEmpresa, pObjeto.NroVaga, pObjeto.Situacao)

	End Sub

	''' <summary>
	''' Sets the vacancy's Ocupada flag from a requisition status. It acts only when the status is 0
	''' or 1 and the vacancy's Ocupada is currently 0 or 2. Status 1 sets Ocupada to 2, and status 0
	''' sets it to 0. Any other status or Ocupada value leaves the row unchanged.
	''' </summary>
	Private Function SetVagaRequisitada(ByVal pCodEmpresa As String, ByVal pNroVaga As Short, ByVal pSituacao As Short) As Short
		Dim dSet As ADODB.Recordset
		Dim w_sql As String

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Edita", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Edita", , ctErr)
		End If

		w_sql = "SELECT * FROM CES_QL_VAGA "
		w_sql = w_sql & " WHERE CodEmpresa=" & "$[" & pCodEmpresa
		w_sql = w_sql & "] AND NroVaga = %" & pNroVaga

		With oSQL
			If .CR_Traduz(w_sql,) Then
				dSet = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Edita", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		If Not dSet.EOF Then
			' With Situacao 1 and Ocupada 0 the flag becomes 2; with Situacao 0 and Ocupada 2 it
			' returns to 0; with Ocupada 1 nothing is written whatever the status.
			If ((pSituacao = 0) Or (pSituacao = 1)) AndAlso (Val(dSet.Fields("Ocupada").Value) = 0 Or Val(dSet.Fields("Ocupada").Value) = 2) Then
				w_sql = "UPDATE CES_QL_VAGA"
				w_sql = w_sql & " SET Ocupada = %" & If(pSituacao = 1, 2, 0)
				w_sql = w_sql & " WHERE CodEmpresa=" & "$[" & pCodEmpresa
				w_sql = w_sql & "] AND NroVaga = %" & pNroVaga

				With oSQL
					If .CR_Traduz(w_sql,) Then
						mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
					Else
						Err.Raise(1019, "o77CadRequisVaga:Edita", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
					End If
				End With
			End If
		End If
		' If the vacancy number does not exist, no update happens and no error is raised.
		dSet.Close()
		dSet = Nothing
	End Function

	''' <summary>
	''' Returns True when a row with this CodEmpresa and NroRequisicao exists. Inclui uses it to
	''' refuse duplicates and Edita to refuse missing rows.
	''' </summary>
	Private Function BuscaChave(ByVal pCodEmpresa As String, ByVal pNroRequisicao As Integer) As Boolean
		Dim dSet As ADODB.Recordset
		Dim w_sql As String

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:BuscaChave", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:BuscaChave", , ctErr)
		End If

		w_sql = "SELECT * FROM CES_QL_REQUISICAO_PESSOAL"
		w_sql = w_sql & " WHERE CodEmpresa =$[" & pCodEmpresa & "]"
		w_sql = w_sql & " AND NroRequisicao = %" & pNroRequisicao
		With oSQL
			If .CR_Traduz(w_sql,) Then
				dSet = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:BuscaChave", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		If dSet.EOF Then
			BuscaChave = False
		Else
			BuscaChave = True
		End If

		dSet.Close()
		dSet = Nothing
	End Function

	''' <summary>
	''' Deletes a requisition after setting its vacancy's Ocupada to 0. If the requisition is not
	''' found, it closes the recordset and returns without an error.
	''' </summary>
	Public Sub Exclui(ByVal pObjeto As o77RequisVaga)
		Dim dSet As ADODB.Recordset
		Dim w_sql As String
		Dim w_copia As Integer

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Exclui", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Exclui", , ctErr)
		End If

		w_sql = "SELECT * FROM CES_QL_REQUISICAO_PESSOAL"
		w_sql = w_sql & " WHERE CodEmpresa =$[" & pObjeto.CodEmpresa & "]"
		w_sql = w_sql & " AND NroRequisicao = %" & pObjeto.NroRequisicao

		With oSQL
			If .CR_Traduz(w_sql,) Then
				dSet = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Exclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		If Not dSet.EOF Then
			' NroVaga is read from the stored row, not from pObjeto, and before the DELETE,
			' because the row is the only source once it is gone.
			w_copia = 0 & dSet.Fields("NroVaga").Value
			dSet.Close()
			dSet = Nothing

			' Unlike SetVagaRequisitada, this clears Ocupada whatever its current value is.
			w_sql = "UPDATE CES_QL_VAGA SET Ocupada=%0"
			w_sql = w_sql & " WHERE CodEmpresa=" & "$[" & pObjeto.CodEmpresa
			w_sql = w_sql & "] AND Nrovaga=%" & w_copia

			With oSQL
				If .CR_Traduz(w_sql,) Then
					mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
				Else
					Err.Raise(1019, "o77CadRequisVaga:Exclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
				End If
			End With

			With pObjeto
				w_sql = "DELETE FROM CES_QL_REQUISICAO_PESSOAL"
				w_sql = w_sql & " WHERE CodEmpresa =$[" & .CodEmpresa & "]"
				w_sql = w_sql & " AND NroRequisicao = %" & .NroRequisicao
			End With

			With oSQL
				If .CR_Traduz(w_sql,) Then
					mCnx.Execute(.CR_SQLGerado, , ADODB.CommandTypeEnum.adCmdUnspecified)
				Else
					Err.Raise(1019, "o77CadRequisVaga:Exclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
				End If
			End With

		Else
			dSet.Close()
			dSet = Nothing
		End If

	End Sub

	''' <summary>
	''' Returns the next free requisition number for a company as MAX(NroRequisicao) + 1. If the max
	''' is 41 it returns 42, and if the company has no rows MAX is Null and it returns 1.
	''' </summary>
	Public Function Proximo(ByVal pCodEmpresa As String) As Short
		Dim dSet As ADODB.Recordset
		Dim w_sql As String

		w_sql = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:Proximo", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:Proximo", , ctErr)
		End If

		' Stays -1 only if the query returns no row at all.
		Proximo = -1
		w_sql = "SELECT MAX(NroRequisicao) as M FROM CES_QL_REQUISICAO_PESSOAL"
		w_sql = w_sql & " WHERE CodEmpresa =$[" & pCodEmpresa & "]"

		With oSQL
			If .CR_Traduz(w_sql,) Then
				dSet = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:Proximo", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		If Not dSet.EOF Then
			If IsDBNull(dSet.Fields("m").Value) Then
				Proximo = 1
			Else
				Proximo = dSet.Fields("m").Value + 1
			End If
		End If

		dSet.Close()
		dSet = Nothing
	End Function

	''' <summary>
	''' Looks up an enabled bank branch by bcoCodBancoAgencia and copies code, bank name, branch
	''' number and branch name into Retorno1 to Retorno4. If no row matches, the TD_Banco is
	''' returned as constructed.
	''' </summary>
	Public Function GetInfoBanco(ByVal pCodBanco As String) As TD_Banco
		Dim dSet As ADODB.Recordset
		Dim TBanco As New TD_Banco
		Dim sql As String = ""

		If mCnx Is Nothing Then
			Err.Raise(1002, "o77CadRequisVaga:GetInfoBanco", , ctErr)
		End If

		If mTipoBanco = -1 Then
			Err.Raise(1020, "o77CadRequisVaga:GetInfoBanco", , ctErr)
		End If

		sql = "SELECT bcoCodBanco, bcoNomeBanco, bcoNroAgenciaDigito, bcoNomeAgencia"
		' A branch counts as enabled when bcoHabilitado is 0 or Null.
		sql &= " FROM BANCO_AGENCIA WHERE (bcoHabilitado =%0 OR bcoHabilitado Is Null)"
		sql &= " AND bcoCodBancoAgencia =$[" & pCodBanco & "]"
		sql &= " ORDER BY bcoCodBancoAgencia ASC"

		With oSQL
			If .CR_Traduz(sql,) Then
				dSet = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, "o77CadRequisVaga:GetInfoBanco", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With

		If Not dSet.EOF Then
			TBanco.Retorno1 = "" & dSet.Fields("bcoCodBanco").Value
			TBanco.Retorno2 = "" & dSet.Fields("bcoNomeBanco").Value
			TBanco.Retorno3 = "" & dSet.Fields("bcoNroAgenciaDigito").Value
			TBanco.Retorno4 = "" & dSet.Fields("bcoNomeAgencia").Value
		End If

		dSet.Close()
		dSet = Nothing
		Return TBanco
	End Function

	Private Sub Class_Initialize_VB6()
	End Sub

	''' <summary>
	''' Drops the references to the recordset and connection; the connection itself is not closed
	''' here.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		mDset = Nothing
		mCnx = Nothing
	End Sub

	''' <summary>
	''' Leaves the connection unset and mTipoBanco at -1, so the object is unusable until BDConexao
	''' and BDClasse are assigned.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mCnx = Nothing
		mDset = Nothing
		mTipoBanco = -1
		mDataIni = ""
		mDataFim = ""
		Class_Initialize_VB6()
	End Sub

	''' <summary>
	''' Delegates to Dispose(True); since the disposing flag is ignored, both paths only run
	''' Class_Terminate_VB6.
	''' </summary>
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub

End Class
