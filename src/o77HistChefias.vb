Option Strict Off
Option Explicit On

Friend Class o77HistChefias
	Implements System.IDisposable
	'=========================================================================
	' Objeto: o77HistChefias (objeto de Negócios/Persistência)
	'-------------------------------------------------------------------------
	' Versao: 6.0.4      09/08/2001
	'-------------------------------------------------------------------------
	' Data Criação: 12/01/2000
	'-------------------------------------------------------------------------
	' Objetivo:
	'  Esta classe implementa o objeto de negócios/persistência
	' correspondente a tabela HIST_CHEFIAS do banco de dados
	'=========================================================================
	'--------------------------
	' Constantes de controle de erros do componente
	'--------------------------
	Private Const ctObj As String = "o77HistChefias:"
	''' <summary>
	''' Err.Raise uses this as the error source, and ctObj plus the method name as the description,
	''' for every error the class raises itself.
	''' </summary>
	Private Const ctErr As String = "MITADEX" ' Origem de erros não mapeados
	
	' Codigo de erro para propriedades obrigatórias que não tenham
	'  sido atribuidas
	Private mCodErro As Integer
	Private mDescErro As String = ""
	Private mTipoErro As Short
	Private mNivel As Short
	''' <summary>
	''' Status of the last row read: 0 when sMoveDados copied a row, 1 when there was no recordset
	''' or it was at end of file, and 2 when sMoveDados or LeProximo caught an error.
	''' </summary>
	Private mRetorno As Short
	'----------------------------
	' Componentes do modelo
	'----------------------------
	Private mCnx As ADODB.Connection
	''' <summary>
	''' Recordset from the last Carrega; its cursor is shared by Carrega, sMoveDados and LeProximo,
	''' and the properties of this object mirror its current row.
	''' </summary>
	Private mDset As ADODB.Recordset
	' Controle de collections
	Private mChefias As Collection
	Private mSubordinados As Collection

	' Variaveis do sistema
	Private mOrdemSet As Short
	''' <summary>
	''' Starts at -1 in New; Carrega, Inclui, Exclui and BuscaChave raise 1020 while it still holds
	''' -1, so BDClasse must be set before any of them.
	''' </summary>
	Private mTipoBanco As Short

	' Atributos do objeto
	Private mCodPessoa As Integer
	'Attributo associado ({CD})
	Private mCodPessoaSuperv As Integer
	'Attributo associado ({CD})
	Private mDataAlteracao As String
	'Attributo associado ({CD})
	Private mCodEmpresaSuperv As String
	'Attributo associado ({CD})
	Private mNroFilialSuperv As Short
	'Attributo associado ({CD})
	
	' Retorna o ultimo status da comunicação com o banco de dados
	'-------------------------------------------------------------------------
	Public ReadOnly Property Retorno() As Short
		Get
			' Read it after Carrega or LeProximo to tell a loaded row (0) from end of data (1) or
			' a trapped error (2).
			Retorno = mRetorno
		End Get
	End Property
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mCodPessoa
		End Get
		Set(ByVal value As Integer)
			'Atribuição de attributo associado
			mCodPessoa = value
		End Set
	End Property
	Public Property CodPessoaSuperv() As Integer
		Get
			CodPessoaSuperv = mCodPessoaSuperv
		End Get
        Set(ByVal value As Integer)
            'Atribuição de attributo associado
            mCodPessoaSuperv = value
        End Set
	End Property
	Public Property DataAlteracao() As String
		Get
			DataAlteracao = mDataAlteracao
		End Get
		Set(ByVal value As String)
			'Atribuição de attributo associado
			mDataAlteracao = value
		End Set
	End Property
	Public Property CodEmpresaSuperv() As String
		Get
			CodEmpresaSuperv = mCodEmpresaSuperv
		End Get
		Set(ByVal value As String)
			'Atribuição de attributo associado
			mCodEmpresaSuperv = value
		End Set
	End Property
	Public Property NroFilialSuperv() As Short
		Get
			NroFilialSuperv = mNroFilialSuperv
		End Get
		Set(ByVal value As Short)
			'Atribuição de attributo associado
			mNroFilialSuperv = value
		End Set
    End Property

    ''' <summary>
    ''' The caller supplies and keeps the connection; each database method raises 1002 while it is
    ''' Nothing.
    ''' </summary>
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get

        Set(ByVal value As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = value
        End Set
    End Property

	'-------------------------------------------------------------------------
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			' The database methods only compare this value with -1, so any other value lets them
			' run.
			mTipoBanco = Value
		End Set
	End Property
	
	'-------------------------------------------------------------------------
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	'-------------------------------------------------------------------------
	Public ReadOnly Property Chefias() As Collection
		Get
			Chefias = mChefias
		End Get
	End Property
	'-------------------------------------------------------------------------
	Public ReadOnly Property Subordinados() As Collection
		Get
			Subordinados = mSubordinados
		End Get
	End Property
	
	'-------------------------------------------------------------------------
	Default Public ReadOnly Property Item(ByVal pIndice As Short) As o77HistChefias
		Get
			' The index is 1-based as in any VB Collection, so valid values run from 1 to
			' Contador.
			Item = mChefias.Item(pIndice)
		End Get
	End Property
	'-------------------------------------------------------------------------
	Public ReadOnly Property Contador() As Short
		Get
			Contador = mChefias.Count
		End Get
	End Property
	
	
	'-------------------------------------------------------------------------
	<System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
	Public Sub Carrega(ByVal pCodPessoa As Integer)
		Dim sSQL As String
		Dim oChefia As o77HistChefias
		sSQL = ""
		
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "Carrega", , ctErr)
		End If
		
		If mTipoBanco = -1 Then
			Err.Raise(1020, ctObj & "Carrega", , ctErr)
		End If
		If Not mDset Is Nothing Then
			' Closing the previous recordset first lets Carrega be called again on the same object
			' to reload another person.
			If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
		End If
		
		mDset = Nothing
		
		mDset = New ADODB.Recordset
		
		If Not mChefias Is Nothing Then
			mChefias = Nothing
		End If
		
		' The old list is replaced, but child objects a caller already took from it stay usable
		' because each one holds its own copies of the values.
		mChefias = New Collection
		
		' Inicializa status de erro
		Err.Clear()
		
		' Gera SQL para funcionario
		sSQL = "SELECT *"
		sSQL = sSQL & " FROM HIST_CHEFIAS"
		
		' A value of 0 or less leaves out the WHERE clause, so every row of the table is loaded,
		' oldest DataAlteracao first.
		If pCodPessoa > 0 Then
			sSQL = sSQL & " WHERE CodPessoa =%" & pCodPessoa
		End If
		
		sSQL = sSQL & " ORDER BY DataAlteracao ASC"
		
		With CR77Lib.oSQL
			' Only the text CR_Traduz returns in CR_SQLGerado is executed; when it returns False,
			' error 1019 carries its message and that text.
			If .CR_Traduz(sSQL, False) Then
				' SQL bem formado. Executa para obter valores
				mDset = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				Err.Raise(1019, ctObj & "Carrega", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With
		
		' With no rows, Chefias stays an empty collection, Retorno becomes 1 and this object's own
		' fields keep their earlier values.
		If mDset.EOF Then
			mRetorno = 1
		Else
			' Each row goes into Chefias (read by Item and Contador); the set then returns to its
			' first row for LeProximo.
			Do While Not mDset.EOF
				' Each child gets no connection and BDClasse stays -1, so it only carries values;
				' calling Carrega on it raises 1002.
				oChefia = New o77HistChefias
				' Prefixing "0" and letting Option Strict Off convert back turns a value of 42
				' into "042" and then 42, and a null column into "0" and then 0.
				oChefia.CodPessoa = 0 & mDset.Fields("CodPessoa").Value
				oChefia.CodPessoaSuperv = 0 & mDset.Fields("CodPessoaSuperv").Value
				' Text columns get "" prepended instead, so a null becomes an empty string.
				oChefia.DataAlteracao = "" & mDset.Fields("DataAlteracao").Value
				oChefia.CodEmpresaSuperv = "" & mDset.Fields("CodEmpresaSuperv").Value
				oChefia.NroFilialSuperv = 0 & mDset.Fields("NroFilialSuperv").Value
				mChefias.Add(oChefia)
				mDset.MoveNext()
			Loop
			' The loop left the cursor at end of file; rewinding and calling sMoveDados loads the
			' first row into this object so LeProximo continues from there.
			mDset.MoveFirst()
			sMoveDados()
		End If
	End Sub
	
	'-------------------------------------------------------------------------
	Private Sub sMoveDados()
		' Errors here are shown to the user through CR_ExibeErros and turned into Retorno 2
		' instead of being raised to the caller.
		On Error GoTo Erro_MoveDados
		
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		If mDset.EOF Then
			mRetorno = 1
			Exit Sub
		End If
		
		' Each column is tested with IsDBNull so a null becomes 0 or "" rather than failing the
		' assignment.
		If IsDBNull(mDset.Fields("CodPessoa").Value) Then
			mCodPessoa = 0
		Else
			mCodPessoa = mDset.Fields("CodPessoa").Value
		End If
		
		' CodPessoaSuperv - CodPessoaSuperv (Numerico)
		If IsDBNull(mDset.Fields("CodPessoaSuperv").Value) Then
			mCodPessoaSuperv = 0
		Else
			mCodPessoaSuperv = mDset.Fields("CodPessoaSuperv").Value
		End If
		
		' DataAlteracao - Data da Alteração (Caracter)
		If IsDBNull(mDset.Fields("DataAlteracao").Value) Then
			mDataAlteracao = ""
		Else
			mDataAlteracao = mDset.Fields("DataAlteracao").Value
		End If
		
		If IsDBNull(mDset.Fields("CodEmpresaSuperv").Value) Then
			mCodEmpresaSuperv = ""
		Else
			mCodEmpresaSuperv = mDset.Fields("CodEmpresaSuperv").Value
		End If
		
		If IsDBNull(mDset.Fields("NroFilialSuperv").Value) Then
			mNroFilialSuperv = 0
		Else
			mNroFilialSuperv = mDset.Fields("NroFilialSuperv").Value
		End If
		' Set only after all five fields were copied, so Retorno 0 means the properties match the
		' current row.
		mRetorno = 0
		Exit Sub
		
Erro_MoveDados: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: MoveDados", 0)
		
		mRetorno = 2
		Exit Sub
		Resume
	End Sub
	
	'-------------------------------------------------------------------------
	<System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
	Public Sub Inclui(ByVal pObjeto As o77HistChefias)
		Dim sSQL As String
		sSQL = ""
		
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "Inclui", , ctErr)
		End If
		
		If mTipoBanco = -1 Then
			Err.Raise(1020, ctObj & "Inclui", , ctErr)
		End If
		
		' A row with the same CodPessoaSuperv, CodPessoa and DataAlteracao makes Inclui return
		' without inserting and without any error, and Retorno is left as it was.
		If BuscaChave(pObjeto.CodPessoaSuperv, pObjeto.CodPessoa, pObjeto.DataAlteracao) Then
			Exit Sub
		End If
		
		sSQL = "INSERT INTO HIST_CHEFIAS("
		sSQL = sSQL & "CodEmpresaSuperv,NroFilialSuperv, CodPessoaSuperv, CodPessoa, DataAlteracao  "
		sSQL = sSQL & ") VALUES ("
		With pObjeto
			' The values carry the same prefix markers the class uses for each column in its other
			' statements, and CR_Traduz turns them into the final SQL.
			sSQL = sSQL & "$[" & .CodEmpresaSuperv & "]"
			sSQL = sSQL & ",%" & CStr(.NroFilialSuperv)
			sSQL = sSQL & ",%" & CStr(.CodPessoaSuperv)
			sSQL = sSQL & ",%" & CStr(.CodPessoa)
			sSQL = sSQL & ",@" & .DataAlteracao
		End With
		sSQL = sSQL & ")"
		
		With CR77Lib.oSQL
			If .CR_Traduz(sSQL, False) Then
				' SQL bem formado. Executa
				mCnx.Execute(.CR_SQLGerado, , ADODB.ExecuteOptionEnum.adOptionUnspecified)
			Else
				Err.Raise(1019, ctObj & "Inclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With
		
	End Sub
	
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
    Private Function BuscaChave(ByVal pCodPessoaSuperv As Integer, ByVal pCodPessoa As Integer, ByVal pDataAlteracao As String) As Boolean
        Dim sSQL As String
        sSQL = ""

        If mCnx Is Nothing Then
            Err.Raise(1002, ctObj & "BuscaChave", , ctErr)
        End If

        If mTipoBanco = -1 Then
            Err.Raise(1020, ctObj & "BuscaChave", , ctErr)
        End If

        ' The key tested is the same three columns Exclui deletes by; CodEmpresaSuperv and
        ' NroFilialSuperv are not part of it.
        sSQL = "SELECT * FROM HIST_CHEFIAS"
        sSQL = sSQL & " WHERE CodPessoa =%" & pCodPessoa
        sSQL = sSQL & " AND CodPessoaSuperv =%" & pCodPessoaSuperv
        sSQL = sSQL & " AND DataAlteracao =@" & pDataAlteracao

        With CR77Lib.oSQL
            If .CR_Traduz(sSQL, False) Then
                ' SQL bem formado. Executa para obter valores
                Dim rsBuscaChave As ADODB.Recordset
                rsBuscaChave = mCnx.Execute(.CR_SQLGerado, , 0)

                ' True when at least one matching row exists, so a duplicated key still gives
                ' True.
                BuscaChave = Not rsBuscaChave.EOF

                ' Libera objeto 
                rsBuscaChave.Close()
                ' The recordset is closed right away, so this check leaves mDset and the loaded
                ' list untouched.
                rsBuscaChave = Nothing
            Else
                Err.Raise(1019, ctObj & "BuscaChave", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
            End If

        End With

    End Function

	'-------------------------------------------------------------------------
	<System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining Or System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
	Public Sub Exclui(ByVal pObjeto As o77HistChefias)
		Dim sSQL As String
		sSQL = ""
		
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "Exclui", , ctErr)
		End If
		
		If mTipoBanco = -1 Then
			Err.Raise(1020, ctObj & "Exclui", , ctErr)
		End If
		
		With pObjeto
			sSQL = "DELETE FROM HIST_CHEFIAS"
			sSQL = sSQL & " WHERE CodPessoa =%" & .CodPessoa
			sSQL = sSQL & " AND CodPessoaSuperv =%" & .CodPessoaSuperv
			sSQL = sSQL & " AND DataAlteracao =@" & .DataAlteracao
		End With
		
		With CR77Lib.oSQL
			If .CR_Traduz(sSQL, False) Then
				' SQL bem formado. Executa
				mCnx.Execute(.CR_SQLGerado, , ADODB.ExecuteOptionEnum.adOptionUnspecified)
			Else
				Err.Raise(1019, ctObj & "Exclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr)
			End If
		End With
		
	End Sub
	
	'-------------------------------------------------------------------------
	Public Sub LeProximo()
		' Moves mDset one row further and copies that row into this object; at the end Retorno
		' becomes 1, and a trapped error sets 2 without showing a message.
		On Error GoTo Erro_LeProximo
		
		If mDset Is Nothing Then
			mRetorno = 1
		Else
			mDset.MoveNext()
			If mDset.EOF Then
				mRetorno = 1
			Else
				sMoveDados()
			End If
		End If
		Exit Sub
		
Erro_LeProximo: 
		mRetorno = 2
		
	End Sub
	
	Private Sub Class_Initialize_VB6()
	End Sub
	''' <summary>
	''' mChefias is not created here, so Carrega must come before Item or Contador.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mCnx = Nothing
		mDset = Nothing
		
		' This -1 is the marker the database methods test to raise 1020 until BDClasse is set.
		mTipoBanco = -1
		
		mDataAlteracao = ""
		mCodEmpresaSuperv = ""
		mSubordinados = New Collection
		Class_Initialize_VB6()
	End Sub
	
	Private Sub Class_Terminate_VB6()
		' Close failures are ignored so cleanup always finishes, whether it runs from Dispose or
		' from the finalizer.
		On Error Resume Next
		If Not mDset Is Nothing Then
			If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
		End If
		
		mDset = Nothing
		' Only the reference is dropped; the connection is not closed, so it stays open for
		' whoever passed it to BDConexao.
		mCnx = Nothing
	End Sub
	Protected Overloads Overrides Sub Finalize()
		Class_Terminate_VB6()
		MyBase.Finalize()
	End Sub
	
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        ' After Dispose has cleaned up, the finalizer is suppressed so Class_Terminate_VB6 does
        ' not run a second time.
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
