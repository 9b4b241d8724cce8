Option Strict Off
Option Explicit On

Friend Class o77LotacaoxSindicatoxMO
	Implements System.IDisposable
	
	'=========================================================================
	' Objeto: o77LotacaoxSindicatoxMO (objeto de Negócios/Persistência)
	'-------------------------------------------------------------------------
	' Versao: 6.0.4      09/08/2001
	'-------------------------------------------------------------------------
	' Data Criação: 23/11/2001
	'--------------------------------------------------------------------------
	' Objetivo:
	'  Esta classe implementa o objeto de negócios/persistência
	' correspondente a tabela CST_LOTACAO_SINDICATO_MO do banco de dados
	'=========================================================================
	'--------------------------
	' Constantes de controle de erros do componente
	'--------------------------
	Private Const ctObj As String = "o77LotacaoxSindicatoxMO"
	
	
	Private mCnx As ADODB.Connection
	Private mRst As ADODB.Recordset
	
	' Retorno - status da comunicação com o BD
	Private mRetorno As Short
	
	' Forçar set para conter todas as linhas da tabela
	Private mTotalSet As Boolean
	
	' Variaveis do sistema
	Private mOrdemSet As Short
	Private mTipoBanco As Short
	
	' Atributos do objeto
	Private mCodEmpresaLotacao As String ' Codigo da empresa da lotacao do usuario
	Private mCodLotacao As String ' Código de lotação do usuário
	Private mDenLotacao As String ' Denominução da lotação
	Private mCodSindicato As String ' Codigo do sindicato
	Private mDenSindicato As String ' Denominação do sindicato
	Private mCodMO As String ' Codigo da mao de obra
	Private mDenMO As String ' Denominação da mao de obra
	'----------------------------------------------------------------------------------------
	Public Property CodEmpresaLotacao() As String
		Get
			CodEmpresaLotacao = mCodEmpresaLotacao
		End Get
		Set(ByVal Value As String)
			mCodEmpresaLotacao = Value
		End Set
	End Property
	Public Property CodLotacao() As String
		Get
			CodLotacao = mCodLotacao
		End Get
		Set(ByVal Value As String)
			mCodLotacao = Value
		End Set
	End Property
	Public Property DenLotacao() As String
		Get
			DenLotacao = mDenLotacao
		End Get
		Set(ByVal Value As String)
			mDenLotacao = Value
		End Set
	End Property
	Public Property CodSindicato() As String
		Get
			CodSindicato = mCodSindicato
		End Get
		Set(ByVal Value As String)
			mCodSindicato = Value
		End Set
	End Property
	Public Property DenSindicato() As String
		Get
			DenSindicato = mDenSindicato
		End Get
		Set(ByVal Value As String)
			mDenSindicato = Value
		End Set
	End Property
	Public Property CodMO() As String
		Get
			CodMO = mCodMO
		End Get
		Set(ByVal Value As String)
			mCodMO = Value
		End Set
	End Property
	Public Property DenMO() As String
		Get
			DenMO = mDenMO
		End Get
		Set(ByVal Value As String)
			mDenMO = Value
		End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get

        Set(ByVal value As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = value
            mTotalSet = True
        End Set
    End Property

    ' Retorna o ultimo status da comunicação com o banco de dados
    '----------------------------------------------------------------------------------------
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property

    '----------------------------------------------------------------------------------------
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mTotalSet = Value
        End Set
    End Property

    '----------------------------------------------------------------------------------------
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	
	'----------------------------------------------------------------------------------------
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	'----------------------------------------------------------------------------------------
	' Public - Métodos
	'----------------------------------------------------------------------------------------
	Public Sub Exclui()
		On Error GoTo Erro_Exclui
		
		'----------------------------------------------------------------------------------------
		' Objetivo da Rotina    : EXCLUI uma determinada lotacao x sindicato x mao de obra
		'----------------------------------------------------------------------------------------
		' Chamada por           : FRENTE
		'----------------------------------------------------------------------------------------
		
		Dim iSQL As String
		
		iSQL = "DELETE FROM CST_LOTACAO_SINDICATO_MO"
		iSQL = iSQL & " WHERE "
		iSQL = iSQL & "CodEmpresaLotacao = " & "$[" & mCodEmpresaLotacao & "]"
		iSQL = iSQL & " AND "
		iSQL = iSQL & "CodLotacao = " & "$[" & mCodLotacao & "]"
		iSQL = iSQL & " AND "
		iSQL = iSQL & "CodSindicato = " & "$[" & mCodSindicato & "]"
		iSQL = iSQL & " AND "
		iSQL = iSQL & "CodMO = " & "$[" & mCodMO & "]"
		
		' Traduz o SQL para o banco de dados default do sistema (SQL Server, Access, Oracle, etc.)
		With CR77Lib.oSQL
			If .CR_Traduz(iSQL, False) Then
				mCnx.Execute(.CR_SQLGerado, , ADODB.ExecuteOptionEnum.adOptionUnspecified)
			Else
				Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, MsgBoxStyle.Critical, "Método: Exclui", 0)
				mRetorno = 2
				Exit Sub
				
			End If
		End With
		
		mRetorno = 0
		
Sai_Exclui:
		Exit Sub
		
Erro_Exclui: 
		' Ocorreu algum erro
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Exclui", 0)
		mRetorno = 2
		Resume Sai_Exclui
		
	End Sub
	
    Public Sub Inclui()
        On Error GoTo Erro_Inclui

        '----------------------------------------------------------------------------------------
        ' Objetivo da Rotina    : Inclui uma lotacao x sindicato x mao de obra
        '----------------------------------------------------------------------------------------
        ' Chamada por           : FRENTE
        '----------------------------------------------------------------------------------------

        Dim iSQL As String
        Dim iRst As ADODB.Recordset

        ' Verifica exclusividade da chave
        iSQL = "SELECT CodEmpresaLotacao"
        iSQL = iSQL & " FROM "
        iSQL = iSQL & "CST_LOTACAO_SINDICATO_MO"
        iSQL = iSQL & " WHERE "
        iSQL = iSQL & "CodEmpresaLotacao = " & "$[" & mCodEmpresaLotacao & "]"
        iSQL = iSQL & " AND "
        iSQL = iSQL & "CodLotacao = " & "$[" & mCodLotacao & "]"
        iSQL = iSQL & " AND "
        iSQL = iSQL & "CodSindicato = " & "$[" & mCodSindicato & "]"
        iSQL = iSQL & " AND "
        iSQL = iSQL & "CodMO = " & "$[" & mCodMO & "]"

        ' Traduz o SQL para o banco de dados default do sistema (SQL Server, Access, Oracle, etc.)
        With CR77Lib.oSQL
            If .CR_Traduz(iSQL, False) Then
                iRst = mCnx.Execute(.CR_SQLGerado, , 0)

            Else
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, MsgBoxStyle.Critical, "Método: Inclui", 0)
                mRetorno = 2
                Exit Sub

            End If
        End With

        If Not iRst.EOF Then
            ' Lotacao x sindicato x mao de obra já existentes
            iRst.Close()
            mRetorno = 15
            Exit Sub
        End If
        iRst.Close()
        '    '----------------------------------------------------------------------------------------
        iSQL = "INSERT INTO CST_LOTACAO_SINDICATO_MO "
        iSQL = iSQL & "("
        iSQL = iSQL & "CodEmpresaLotacao"
        iSQL = iSQL & ",CodLotacao"
        iSQL = iSQL & ",CodSindicato"
        iSQL = iSQL & ",CodMO"
        iSQL = iSQL & ")"
        iSQL = iSQL & " VALUES "
        iSQL = iSQL & "("
        iSQL = iSQL & "$[" & mCodEmpresaLotacao & "]"
        iSQL = iSQL & "," & "$[" & mCodLotacao & "]"
        iSQL = iSQL & "," & "$[" & mCodSindicato & "]"
        iSQL = iSQL & "," & "$[" & mCodMO & "]"
        iSQL = iSQL & ")"

        ' Traduz o SQL para o banco de dados default do sistema (SQL Server, Access, Oracle, etc.)
        With CR77Lib.oSQL
            If .CR_Traduz(iSQL, False) Then
                mCnx.Execute(.CR_SQLGerado, , ADODB.ExecuteOptionEnum.adOptionUnspecified)

            Else
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, MsgBoxStyle.Critical, "Método: Inclui", 0)
                mRetorno = 2
                Exit Sub

            End If
        End With

        mRetorno = 0

Sai_Inclui:
        Exit Sub

Erro_Inclui:

        If Err.Number = -2147217900 Then
            ' Lotacao x Sindicato já existente
            mRetorno = 15
            Resume Sai_Inclui
        End If

        ' Press. generica de erros desconhecidos
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Inclui", 0)
        mRetorno = 2
        Resume Sai_Inclui

    End Sub
	
	'-------------------------------------------------------------------------
	Public Sub LeProximo()
		On Error Resume Next
		
		If mRst Is Nothing Then ' Conjunto não montado
			mRetorno = 1
		Else
			mRst.MoveNext()
			If mRst.EOF Then ' Final de arquivo
				mRetorno = 1
			Else
				MoveDados()
			End If
		End If
	End Sub
	
	'-------------------------------------------------------------------------
    Public Sub MontaSet(ByVal pCodEmpresaLotacao As String, ByVal pCodLotacao As String, ByVal pCodSindicato As String, ByVal pCodMO As String)
        On Error GoTo Erro_MontaSet

        '----------------------------------------------------------------------------------------
        ' Objetivo da Rotina    : LeTODOS as lotacoes x sindicato x mao de obra
        '----------------------------------------------------------------------------------------

        Dim iSQL As String
        iSQL = ""

        If mCnx Is Nothing Then
            ' Tratar erro nao definido !!!!!, Conexao nao definida
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", MsgBoxStyle.Critical, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            ' Tratar erro, classe de banco de dados não definida !!!!!, 
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", MsgBoxStyle.Critical, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' Libera recordset se já passado
        If Not mRst Is Nothing Then
            If (mRst.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mRst.Close()
        End If
        mRst = Nothing

        ' Cria novo recordset
        mRst = New ADODB.Recordset

        ' Gera SQL para LOTACAO
        iSQL = "SELECT CST_LOTACAO_SINDICATO_MO.*, LOTACAO.lotDenominacao, SINDICATO.sinNomeSindicato, MAOOBRA.cadDenominacao"
        iSQL = iSQL & " FROM "
        iSQL = iSQL & "("
        iSQL = iSQL & "("
        iSQL = iSQL & "("
        iSQL = iSQL & "CST_LOTACAO_SINDICATO_MO INNER JOIN LOTACAO ON CST_LOTACAO_SINDICATO_MO.CodLotacao = LOTACAO.lotCodlotacao"
        iSQL = iSQL & " AND CST_LOTACAO_SINDICATO_MO.CodEmpresaLotacao = LOTACAO.lotCodEmpresa"
        iSQL = iSQL & ") "
        iSQL = iSQL & "INNER JOIN SINDICATO ON CST_LOTACAO_SINDICATO_MO.CodSindicato = SINDICATO.sinCodSindicato"
        iSQL = iSQL & ") "
        iSQL = iSQL & "INNER JOIN MAOOBRA ON CST_LOTACAO_SINDICATO_MO.CodMO = MAOOBRA.cadCodDetAssunto"
        iSQL = iSQL & ") "

        If Not mTotalSet Then
            ' Gera SQL associando com o objeto passado
            iSQL = iSQL & " WHERE "
            iSQL = iSQL & "CodEmpresaLotacao = " & "$[" & mCodEmpresaLotacao & "]"
            iSQL = iSQL & " AND "
            iSQL = iSQL & "CodLotacao = " & "$[" & mCodLotacao & "]"
            iSQL = iSQL & " AND "
            iSQL = iSQL & "CodSindicato = " & "$[" & mCodSindicato & "]"
            iSQL = iSQL & " AND "
            iSQL = iSQL & "CodMO = " & "$[" & mCodMO & "]"

        ElseIf (Trim(pCodEmpresaLotacao) <> "" Or Trim(pCodLotacao) <> "" Or Trim(pCodSindicato) <> "" Or Trim(pCodMO) <> "") Then
            ' Neste caso, gera SQL associando com o objeto passado
            iSQL = iSQL & " WHERE "

            If Trim(pCodEmpresaLotacao) <> "" Then
                iSQL = iSQL & "CodEmpresaLotacao = " & "$[" & pCodEmpresaLotacao & "] AND "
            End If

            If Trim(pCodLotacao) <> "" Then
                iSQL = iSQL & "CodLotacao = " & "$[" & pCodLotacao & "] AND "
            End If

            If Trim(pCodSindicato) <> "" Then
                iSQL = iSQL & "CodSindicato = " & "$[" & pCodSindicato & "] AND "
            End If

            If Trim(pCodMO) <> "" Then
                iSQL = iSQL & "CodMO = " & "$[" & pCodMO & "] AND "
            End If

            iSQL = Left(iSQL, VBLibrary.VB6Methods.Len6(iSQL) - 5)

        End If

        ' Ordem
        iSQL = iSQL & " ORDER BY "
        iSQL = iSQL & "CodEmpresaLotacao ASC, CodLotacao ASC, CodSindicato ASC, CodMO ASC"


        ' Traduz o SQL para o banco de dados default do sistema (SQL Server, Access, Oracle, etc.)
        With CR77Lib.oSQL
            ' Executa SQL como firehose
            If .CR_Traduz(iSQL, False) Then
                mRst = mCnx.Execute(.CR_SQLGerado, , 0)

            Else
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, MsgBoxStyle.Critical, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub

            End If
        End With

        If mRst.EOF Then
            mRetorno = 1
            Exit Sub

        Else
            ' Move dados para o registro corrente
            MoveDados()

        End If

Sai_MontaSet:
        Exit Sub

Erro_MontaSet:

        ' Press. generica de erros desconhecidos
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: MontaSet", 0)
        mRetorno = 2
        Resume Sai_MontaSet

    End Sub

	'-------------------------------------------------------------------------
	Private Sub MoveDados()
		On Error GoTo Erro_MoveDados
		'----------------------------------------------------------------------------------------
		' Objetivo da Rotina    : Move dados da lotacao x sindicato x mao de obra para objeto
		'----------------------------------------------------------------------------------------
		
		If mRst Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		If mRst.EOF Then
			mRetorno = 1
			Exit Sub
		End If
		
		' Move dados para o registro
		mCodEmpresaLotacao = "" & mRst.Fields("CodEmpresaLotacao").Value
		mCodLotacao = "" & mRst.Fields("CodLotacao").Value
		mDenLotacao = "" & mRst.Fields("lotDenominacao").Value
		mCodSindicato = "" & mRst.Fields("CodSindicato").Value
		mDenSindicato = "" & mRst.Fields("sinNomeSindicato").Value
		mCodMO = "" & mRst.Fields("CodMO").Value
		mDenMO = "" & mRst.Fields("cadDenominacao").Value
		
		mRetorno = 0
		'----------------------------------------------------------------------------------------
Sai_MoveDados:
		Exit Sub
		
Erro_MoveDados: 
		
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: MoveDados", 0)
		mRetorno = 2
		Resume Sai_MoveDados
	End Sub
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	'----------------------------------------------------------------------------------------
	' Objetivo: Construtor da classe
	'----------------------------------------------------------------------------------------
	Public Sub New()
		MyBase.New()
		' Inicializacao de objetos
		mCnx = Nothing
		mRst = Nothing
		
		' Inicialização de variaveis
		mTipoBanco = -1
		
		' Inicializacao dos atributos
		mCodEmpresaLotacao = ""
		mCodLotacao = "" ' Código de lotação do usuário
		mDenLotacao = "" ' Denominução da lotação
		mCodSindicato = "" ' Codigo do sindicato
		mDenSindicato = "" ' Denominação do sindicato
		mCodMO = "" ' Codigo da mao de obra
		mDenMO = "" ' Denominação da mao de obra
		Class_Initialize_VB6()
	End Sub
	
	'----------------------------------------------------------------------------------------
	' Objetivo: Destrutor da classe
	'----------------------------------------------------------------------------------------
	Private Sub Class_Terminate_VB6()
		' Libera objetos e colecoes
		On Error Resume Next
		mRst = Nothing
		mCnx = Nothing
	End Sub
	Protected Overloads Overrides Sub Finalize()
		Class_Terminate_VB6()
		MyBase.Finalize()
	End Sub
	
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not mRst Is Nothing Then
            If (mRst.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mRst.Close()
        End If
        Class_Terminate_VB6()
    End Sub
End Class
