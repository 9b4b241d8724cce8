Option Strict Off
Option Explicit On

Friend Class o77CadPreferencias
    Implements IDisposable

	'=========================================================
	'Classe gerada em 05/03/2013 15:06:43
	'NÃO MODIFIQUE ESTA CLASSE
	'PROPRIEDADES, METODOS e EVENTOS FORAM CRIADOS APARTIR DA TABELA "PESSOA_PREFERENCIA"
	'=========================================================
	
	
	'
    'ATENCAO DESENVOLVEDOR
    '
    'CASO IDENTIFICADO ERRO NESTA ROTINA E FEITO CORRECOES
    'INFORME O SUPORTE PARA CORRIGIR O MODELO ORIGINAL DE CODIGO
    'E NAO ESQUECA DE CORRIGIR A CLASSE EM QUESTAO
    '


	'-> Variáveis e Constantes da Classe

	'Constantes para geração de erros
	Private Const ctObj As String = "o77CadPreferencia:"
	Private Const ctErr As String = "HUMANUS"
	
	'Tratamento de erro padrão
	Private mCodErro As Integer
	Private mDescErro As String
	Private mTipoErro As Short
	
	'Objeto de conexão com o banco
	Private mCnx As ADODB.Connection
	
	Private mOrdemSet As Short
	Private mTipoBanco As Short
	
	'A propriedade BDConexao é a conexão
	Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			mCnx = New ADODB.Connection
			mCnx = Value
		End Set
	End Property
	'
	WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	'
	WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	Public Function BuscaPreferencias(ByVal pCodPessoa As Integer) As o77Preferencias
		
		Dim iAux As ADODB.Recordset
		Dim SQL As String
		SQL = ""
		
		'Verifica se o objeto já esta inicializado
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "BuscaPreferencias", vbNullString, ctErr, vbNullString)
            'Falta Inicializar a Conexão
		End If
		
		'Seleciona a classe de banco para montagem adequada dos objetos SQL
		If mTipoBanco = - 1 Then
			Err.Raise(1020, ctObj & "BuscaPreferencias", vbNullString, ctErr, vbNullString)
            'Falta inicializar o Tipo de Banco
		End If
		
		'Limpa o Objeto de erro
		Err.Clear()
		
		'Cria a referência para o objeto a ser utilizado
        BuscaPreferencias = New o77Preferencias
		
		'Gera a instrução de consulta SQL
		SQL = "SELECT * FROM PESSOA_PREFERENCIA"
		SQL = SQL & " WHERE CodPessoa = %" & pCodPessoa
		With oSQL
			If .CR_Traduz(SQL, False) Then
				'Cria o recordset a partir da consulta do SQL
				iAux = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				'Erro de sintaxe SQL
				Err.Raise(1019, ctObj & "BuscaPreferencias", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr, vbNullString)
			End If
		End With
		
		'Verifica se não esta vazio
		If iAux.EOF = False Then
			'O valor é passado imediatamente para a variável de retorno da função
            With BuscaPreferencias
                .CodPessoa = CInt((0 & iAux.Fields("CodPessoa").Value))
                .Hobbies = ("" & iAux.Fields("Hobbies1").Value) & ("" & iAux.Fields("Hobbies2").Value) & ("" & iAux.Fields("Hobbies3").Value) & ("" & iAux.Fields("Hobbies4").Value)
                .Preferencias = ("" & iAux.Fields("Preferencias1").Value) & ("" & iAux.Fields("Preferencias2").Value) & ("" & iAux.Fields("Preferencias3").Value) & ("" & iAux.Fields("Preferencias4").Value)
                .Reconhecimento = ("" & iAux.Fields("Reconhecimento1").Value) & ("" & iAux.Fields("Reconhecimento2").Value) & ("" & iAux.Fields("Reconhecimento3").Value) & ("" & iAux.Fields("Reconhecimento4").Value)
                .Restricoes = ("" & iAux.Fields("Restricoes1").Value) & ("" & iAux.Fields("Restricoes2").Value) & ("" & iAux.Fields("Restricoes3").Value) & ("" & iAux.Fields("Restricoes4").Value)
                .Sugestoes = ("" & iAux.Fields("Sugestoes1").Value) & ("" & iAux.Fields("Sugestoes2").Value) & ("" & iAux.Fields("Sugestoes3").Value) & ("" & iAux.Fields("Sugestoes4").Value)
                .TamCalca = (0 & iAux.Fields("TamCalca").Value)
                .TamCalcado = (0 & iAux.Fields("TamCalcado").Value)
                .TamCamisa = (0 & iAux.Fields("TamCamisa").Value)
            End With
		End If
		
		'Fecha e libera o conjunto de registros
		iAux.Close()
		iAux = Nothing
		
	End Function
	
	Private Sub Inclui(ByVal pObjeto As o77Preferencias)
		Dim SQL As String
		SQL = ""
		
		'Verifica se o objeto já esta inicializado
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "Inclui", vbNullString, ctErr, vbNullString)
            'Falta Inicializar a Conexão
		End If
		
		'Seleciona a classe de banco para montagem adequada dos objetos SQL
		If mTipoBanco = - 1 Then
			Err.Raise(1020, ctObj & "Inclui", vbNullString, ctErr, vbNullString)
            'Falta inicializar o Tipo de Banco
		End If
		
		'Checa a não existência do registro
		If BuscaChave(pObjeto.CodPessoa) Then
			mCodErro = 15
			Err.Raise(mCodErro, ctObj & "Inclui", vbNullString, ctErr, vbNullString)
            'Já existe um registro com estas mesmas chaves informadas
		End If
		
		'Gera a instrução de INSERT SQL
		SQL = "INSERT INTO PESSOA_PREFERENCIA"
		SQL = SQL & " VALUES ("
        With pObjeto
            SQL = SQL & "%" & (.CodPessoa)
            SQL = SQL & ",$[" & (Mid(.Hobbies, 1, 255))
            SQL = SQL & "],$[" & (Mid(.Hobbies, 256, 255))
            SQL = SQL & "],$[" & (Mid(.Hobbies, 511, 255))
            SQL = SQL & "],$[" & (Mid(.Hobbies, 766))
            SQL = SQL & "],$[" & (Mid(.Preferencias, 1, 255))
            SQL = SQL & "],$[" & (Mid(.Preferencias, 256, 255))
            SQL = SQL & "],$[" & (Mid(.Preferencias, 511, 255))
            SQL = SQL & "],$[" & (Mid(.Preferencias, 766))
            SQL = SQL & "],$[" & (Mid(.Reconhecimento, 1, 255))
            SQL = SQL & "],$[" & (Mid(.Reconhecimento, 256, 255))
            SQL = SQL & "],$[" & (Mid(.Reconhecimento, 511, 255))
            SQL = SQL & "],$[" & (Mid(.Reconhecimento, 766))
            SQL = SQL & "],$[" & (Mid(.Restricoes, 1, 255))
            SQL = SQL & "],$[" & (Mid(.Restricoes, 256, 255))
            SQL = SQL & "],$[" & (Mid(.Restricoes, 511, 255))
            SQL = SQL & "],$[" & (Mid(.Restricoes, 766))
            SQL = SQL & "],$[" & (Mid(.Sugestoes, 1, 255))
            SQL = SQL & "],$[" & (Mid(.Sugestoes, 256, 255))
            SQL = SQL & "],$[" & (Mid(.Sugestoes, 511, 255))
            SQL = SQL & "],$[" & (Mid(.Sugestoes, 766))
            SQL = SQL & "],%" & (.TamCalcado)
            SQL = SQL & ",%" & (.TamCamisa)
            SQL = SQL & ",%" & (.TamCalca) & ")"
        End With
		
		'Cria a instrução SQL a partir da sintaxe "SQL Server"
		With oSQL
			If .CR_Traduz(SQL, False) Then
				'Executa a instrução SQL contra o SGBD
				mCnx.Execute(.CR_SQLGerado,  , ADODB.ExecuteOptionEnum.adOptionUnspecified)
			Else
				'Erro de sintaxe SQL
				Err.Raise(1019, ctObj & "Inclui", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr, vbNullString)
			End If
		End With
	End Sub
	
    Public Sub SalvaPreferencias(ByVal pObjeto As o77Preferencias)
		Dim SQL As String
		SQL = ""
		
		'Verifica se o objeto já esta inicializado
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "Edita", vbNullString, ctErr, vbNullString)
            'Falta Inicializar a Conexão
		End If
		
		'Seleciona a classe de banco para montagem adequada dos objetos SQL
		If mTipoBanco = - 1 Then
			Err.Raise(1020, ctObj & "Edita", vbNullString, ctErr, vbNullString)
            'Falta inicializar o Tipo de Banco
		End If
		
		'Checa a existência do registro
		If BuscaChave(pObjeto.CodPessoa) = False Then
			'Registro inexistente no banco, neste caso executa uma instrução de inclusão
            Inclui(pObjeto)
            Exit Sub
		End If
		
		'Gera a instrução de UPDATE SQL
        With pObjeto
            SQL = "UPDATE PESSOA_PREFERENCIA SET "
            SQL = SQL & "Hobbies1 =$[" & Mid(.Hobbies, 1, 255) & "],"
            SQL = SQL & "Hobbies2 =$[" & Mid(.Hobbies, 256, 255) & "],"
            SQL = SQL & "Hobbies3 =$[" & Mid(.Hobbies, 511, 255) & "],"
            SQL = SQL & "Hobbies4 =$[" & Mid(.Hobbies, 766) & "],"
            SQL = SQL & "Preferencias1 =$[" & Mid(.Preferencias, 1, 255) & "],"
            SQL = SQL & "Preferencias2 =$[" & Mid(.Preferencias, 256, 255) & "],"
            SQL = SQL & "Preferencias3 =$[" & Mid(.Preferencias, 511, 255) & "],"
            SQL = SQL & "Preferencias4 =$[" & Mid(.Preferencias, 766) & "],"
            SQL = SQL & "Reconhecimento1 =$[" & Mid(.Reconhecimento, 1, 255) & "],"
            SQL = SQL & "Reconhecimento2 =$[" & Mid(.Reconhecimento, 256, 255) & "],"
            SQL = SQL & "Reconhecimento3 =$[" & Mid(.Reconhecimento, 511, 255) & "],"
            SQL = SQL & "Reconhecimento4 =$[" & Mid(.Reconhecimento, 766) & "],"
            SQL = SQL & "Restricoes1 =$[" & Mid(.Restricoes, 1, 255) & "],"
            SQL = SQL & "Restricoes2 =$[" & Mid(.Restricoes, 256, 255) & "],"
            SQL = SQL & "Restricoes3 =$[" & Mid(.Restricoes, 511, 255) & "],"
            SQL = SQL & "Restricoes4 =$[" & Mid(.Restricoes, 766) & "],"
            SQL = SQL & "Sugestoes1 =$[" & Mid(.Sugestoes, 1, 255) & "],"
            SQL = SQL & "Sugestoes2 =$[" & Mid(.Sugestoes, 256, 255) & "],"
            SQL = SQL & "Sugestoes3 =$[" & Mid(.Sugestoes, 511, 255) & "],"
            SQL = SQL & "Sugestoes4 =$[" & Mid(.Sugestoes, 766) & "]"
            SQL = SQL & ",TamCalcado =%" & (.TamCalcado)
            SQL = SQL & ",TamCamisa =%" & (.TamCamisa)
            SQL = SQL & ",TamCalca =%" & (.TamCalca)
            SQL = SQL & " WHERE CodPessoa = %" & (.CodPessoa)
        End With
		
		'Cria a instrução SQL a partir da sintaxe "SQL Server"
		With oSQL
			If .CR_Traduz(SQL, False) Then
				'Executa a instrução SQL contra o SGBD
				mCnx.Execute(.CR_SQLGerado,  , ADODB.ExecuteOptionEnum.adOptionUnspecified)
			Else
				'Erro de sintaxe SQL
				Err.Raise(1019, ctObj & "Edita", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr, vbNullString)
			End If
		End With
	End Sub
	
	Private Function BuscaChave(ByVal pCodPessoa As Integer) As Boolean
		
		Dim SQL As String
		SQL = ""
		
		'Verifica se o objeto já esta inicializado
		If mCnx Is Nothing Then
			Err.Raise(1002, ctObj & "BuscaChave", vbNullString, ctErr, vbNullString)
            'Falta Inicializar a Conexão
		End If
		
		'Seleciona a classe de banco para montagem adequada dos objetos SQL
		If mTipoBanco = - 1 Then
			Err.Raise(1020, ctObj & "BuscaChave", vbNullString, ctErr, vbNullString)
            'Falta inicializar o Tipo de Banco
		End If
		
		'Gera a instrução de consulta SQL
		SQL = "SELECT * FROM PESSOA_PREFERENCIA"
		SQL = SQL & " WHERE CodPessoa = %" & pCodPessoa
		Dim iAux As ADODB.Recordset
		With oSQL
			If .CR_Traduz(SQL, False) Then
				'Cria o recordset a partir da consulta do SQL
				iAux = mCnx.Execute(.CR_SQLGerado, , 0)
			Else
				'Erro de sintaxe SQL
				Err.Raise(1019, ctObj & "BuscaChave", .CR_MsgErro & vbNewLine & .CR_SQLGerado, ctErr, vbNullString)
			End If
		End With
		
		'Verifica se não esta vazio
		If iAux.EOF Then
			BuscaChave = False
		Else
			BuscaChave = True
		End If
		
		'Fecha e libera o conjunto de registros
		iAux.Close()
		iAux = Nothing
	End Function
	
	Private Sub Class_Initialize_VB6()
		
	End Sub
	
	Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mCnx = Nothing
	End Sub
	
	'-> Inicialização e Finalização da Classe de Dados
	Public Sub New()
		MyBase.New()
		mDescErro = ""
		mCnx = Nothing
		mTipoBanco = - 1
		Class_Initialize_VB6()
	End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
