Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports CR77Lib
Friend Class o77ADOAgentes
	Implements System.IDisposable
	
	Const ctObj As String = "o77ADOAgentes"
	Dim mChaveExiste As Boolean
	Dim mBuscaChave As Boolean
	
	Dim mCnx As ADODB.Connection
	Dim mDset As ADODB.Recordset
	Dim mRetorno As Short
	Dim mTotalSet As Boolean
	Dim mOrdemSet As Short
	
	Dim mTipoBanco As Short
	
	Dim mINT_IN_SEQUENCIA As Integer 'INT_IN_SEQUENCIA int NOT NULL ,
	Dim mINT_ST_OPERACAO As String 'INT_ST_OPERACAO varchar (1) NOT NULL ,
	Dim mINT_DT_OPERACAO As String 'INT_DT_OPERACAO datetime NULL ,
	Dim mINT_DT_PROCESSAMENTO As String 'INT_DT_PROCESSAMENTO datetime NULL ,
	Dim mAGN_ST_CPF As String 'AGN_ST_CPF char (11) NOT NULL ,
	Dim mAGN_ST_NOME As String 'AGN_ST_NOME varchar (70) NULL ,
	Dim mAGN_CH_TIPOPESSOAFJ As String 'AGN_CH_TIPOPESSOAFJ char (1) NULL ,
	Dim mUF_ST_SIGLA As String 'UF_ST_SIGLA char (3) NULL ,
	Dim mPA_ST_SIGLA As String 'PA_ST_SIGLA char (3) NULL ,
	Dim mAGN_ST_STATUS As String 'AGN_ST_STATUS varchar (20) NULL ,
	Dim mAGN_DT_INICIOMOV As String 'AGN_DT_INICIOMOV datetime NULL ,
	Dim mAGN_DT_NASC As String 'AGN_DT_NASCIMENTO datetime NULL 
	Dim mAGN_ST_CNPJ_EMPRESA As String 'AGN_ST_CNPJ_EMPRESA varchar (18) NULL ,
	Dim mFNC_ST_ALTERNATIVO As String 'FNC_ST_ALTERNATIVO char (1) NULL ,
	Dim mPRO_ST_CODIGO As String 'PRO_ST_CODIGO varchar (10) NULL ,
	Dim mTIP_ST_ALTERNATIVO As String 'TIP_ST_ALTERNATIVO char (1) NULL ,
	Dim mTUR_ST_ALTERNATIVO As String 'TUR_ST_ALTERNATIVO char (1) NULL ,
	Dim mAGN_CH_MULTIOBRA As String 'Multiobra Sim ou Não

    Public Property INT_IN_SEQUENCIA() As Integer
        Get
            INT_IN_SEQUENCIA = mINT_IN_SEQUENCIA
        End Get
        Set(ByVal Value As Integer)
            mINT_IN_SEQUENCIA = Value
        End Set
    End Property
	
	
	Public Property INT_ST_OPERACAO() As String
		Get
			INT_ST_OPERACAO = mINT_ST_OPERACAO
		End Get
		Set(ByVal Value As String)
			mINT_ST_OPERACAO = Value
		End Set
	End Property
	
	
	Public Property INT_DT_OPERACAO() As String
		Get
			INT_DT_OPERACAO = mINT_DT_OPERACAO
		End Get
		Set(ByVal Value As String)
			mINT_DT_OPERACAO = Value
		End Set
	End Property
	
	
	Public Property INT_DT_PROCESSAMENTO() As String
		Get
			INT_DT_PROCESSAMENTO = mINT_DT_PROCESSAMENTO
		End Get
		Set(ByVal Value As String)
			mINT_DT_PROCESSAMENTO = Value
		End Set
	End Property
	
	
	Public Property AGN_ST_CPF() As String
		Get
			AGN_ST_CPF = mAGN_ST_CPF
		End Get
		Set(ByVal Value As String)
			mAGN_ST_CPF = Value
		End Set
	End Property
	
	
	Public Property AGN_ST_NOME() As String
		Get
			AGN_ST_NOME = mAGN_ST_NOME
		End Get
		Set(ByVal Value As String)
			mAGN_ST_NOME = Value
		End Set
	End Property
	
	
	Public Property AGN_CH_TIPOPESSOAFJ() As String
		Get
			AGN_CH_TIPOPESSOAFJ = mAGN_CH_TIPOPESSOAFJ
		End Get
		Set(ByVal Value As String)
			mAGN_CH_TIPOPESSOAFJ = Value
		End Set
	End Property
	
	
	Public Property UF_ST_SIGLA() As String
		Get
			UF_ST_SIGLA = mUF_ST_SIGLA
		End Get
		Set(ByVal Value As String)
			mUF_ST_SIGLA = Value
		End Set
	End Property
	
	
	Public Property PA_ST_SIGLA() As String
		Get
			PA_ST_SIGLA = mPA_ST_SIGLA
		End Get
		Set(ByVal Value As String)
			mPA_ST_SIGLA = Value
		End Set
	End Property
	
	
	Public Property AGN_ST_STATUS() As String
		Get
			AGN_ST_STATUS = mAGN_ST_STATUS
		End Get
		Set(ByVal Value As String)
			mAGN_ST_STATUS = Value
		End Set
	End Property
	
	
	Public Property AGN_DT_INICIOMOV() As String
		Get
			AGN_DT_INICIOMOV = mAGN_DT_INICIOMOV
		End Get
		Set(ByVal Value As String)
			mAGN_DT_INICIOMOV = Value
		End Set
	End Property
	
	Public Property AGN_DT_NASC() As String
		Get
			AGN_DT_NASC = mAGN_DT_NASC
		End Get
		Set(ByVal Value As String)
			mAGN_DT_NASC = Value
		End Set
	End Property
	
	
	Public Property AGN_ST_CNPJ_EMPRESA() As String
		Get
			AGN_ST_CNPJ_EMPRESA = mAGN_ST_CNPJ_EMPRESA
		End Get
		Set(ByVal Value As String)
			mAGN_ST_CNPJ_EMPRESA = Value
		End Set
	End Property
	
	
	Public Property FNC_ST_ALTERNATIVO() As String
		Get
			FNC_ST_ALTERNATIVO = mFNC_ST_ALTERNATIVO
		End Get
		Set(ByVal Value As String)
			mFNC_ST_ALTERNATIVO = Value
		End Set
	End Property
	
	
	Public Property PRO_ST_CODIGO() As String
		Get
			PRO_ST_CODIGO = mPRO_ST_CODIGO
		End Get
		Set(ByVal Value As String)
			mPRO_ST_CODIGO = Value
		End Set
	End Property
	
	
	Public Property TIP_ST_ALTERNATIVO() As String
		Get
			TIP_ST_ALTERNATIVO = mTIP_ST_ALTERNATIVO
		End Get
		Set(ByVal Value As String)
			mTIP_ST_ALTERNATIVO = Value
		End Set
	End Property
	
	
	Public Property TUR_ST_ALTERNATIVO() As String
		Get
			TUR_ST_ALTERNATIVO = mTUR_ST_ALTERNATIVO
		End Get
		Set(ByVal Value As String)
			mTUR_ST_ALTERNATIVO = Value
		End Set
	End Property
	
    Public Property AGN_CH_MULTIOBRA() As String
        Get
            AGN_CH_MULTIOBRA = mAGN_CH_MULTIOBRA
        End Get
        Set(ByVal Value As String)
            mAGN_CH_MULTIOBRA = Value
        End Set
    End Property
	
	
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			' Setting this also marks TotalSet True. Salva does not read this connection; it runs
			' its SQL on CR77LibLogin.HSIS.BDConexao.
			mCnx = New ADODB.Connection
			mCnx = Value
			mTotalSet = True
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mRetorno
		End Get
	End Property
	
	
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mTotalSet = Value
		End Set
	End Property
	
	
	
	''' <summary>
	''' Stored only; Salva formats dates with CR77LibLogin.HSIS.BDClasse instead.
	''' </summary>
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
	
	
	''' <summary>
	''' Appends one queue record for the current CPF. Both the lookup and the insert use the login's
	''' shared connection, with S_ZenbeTra.sOwner as the table prefix.
	''' </summary>
	Public Sub Salva()
		On Error GoTo TrataErro
		
		Dim xSQL As String
		Dim vRs As ADODB.Recordset
        Dim vOperacao As String

        xSQL = "Select * from " & S_ZenbeTra.sOwner & "ADO_INT_AGENTES where AGN_ST_CPF = '" & Replace(mAGN_ST_CPF, "'", "''") & "'"

        vRs = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)
		
		vOperacao = ""
		
		If vRs.EOF = True Then
			' The quotes are part of the value so it can be spliced straight into the VALUES list.
			vOperacao = "'I'"
		Else
			vOperacao = "'U'"
		End If
		vRs.Close()
		vRs = Nothing

        ' INT_IN_SEQUENCIA is not in the column list, so the insert supplies no value for it.
        xSQL = "Insert into " & S_ZenbeTra.sOwner & "ADO_INT_AGENTES(INT_ST_OPERACAO,INT_DT_OPERACAO,INT_DT_PROCESSAMENTO,AGN_ST_CPF,AGN_ST_NOME,"
		xSQL = xSQL & "AGN_CH_TIPOPESSOAFJ,UF_ST_SIGLA,PA_ST_SIGLA,AGN_ST_STATUS,AGN_DT_INICIOMOV,AGN_ST_CNPJ_EMPRESA,FNC_ST_ALTERNATIVO,"
		xSQL = xSQL & "PRO_ST_CODIGO,TIP_ST_ALTERNATIVO,TUR_ST_ALTERNATIVO,AGN_DT_NASCIMENTO, AGN_CH_MULTIOBRA)"
		' The operation date is today's date, not INT_DT_OPERACAO, and INT_DT_PROCESSAMENTO is
		' written as Null. CR_fFormatDataEdit results are spliced in without quotes, so they must
		' already be complete date expressions for the database class in HSIS.BDClasse.
		xSQL = xSQL & " values(" & vOperacao & "," & CR_fFormatDataEdit(Today, CR77LibLogin.HSIS.BDClasse, "") & ",Null,"
		xSQL = xSQL & "'" & Replace(mAGN_ST_CPF, "'", "''") & "',"
		xSQL = xSQL & "'" & Replace(mAGN_ST_NOME, "'", "''") & "',"
		' Person type is written as F whatever AGN_CH_TIPOPESSOAFJ holds.
		xSQL = xSQL & "'F',"
		xSQL = xSQL & "'" & Replace(mUF_ST_SIGLA, "'", "''") & "',"
		' Country code is written as BRA whatever PA_ST_SIGLA holds.
		xSQL = xSQL & "'BRA',"
		xSQL = xSQL & "'" & Replace(mAGN_ST_STATUS, "'", "''") & "',"
		xSQL = xSQL & CR_fFormatDataEdit(mAGN_DT_INICIOMOV, CR77LibLogin.HSIS.BDClasse, "") & ","
		xSQL = xSQL & "'" & Replace(mAGN_ST_CNPJ_EMPRESA, "'", "''") & "',"
		xSQL = xSQL & "'" & Replace(mFNC_ST_ALTERNATIVO, "'", "''") & "',"
		xSQL = xSQL & "'" & Replace(mPRO_ST_CODIGO, "'", "''") & "',"
		xSQL = xSQL & "'" & Replace(mTIP_ST_ALTERNATIVO, "'", "''") & "',"
		xSQL = xSQL & "'" & Replace(mTUR_ST_ALTERNATIVO, "'", "''") & "',"
		' Birth date goes to column AGN_DT_NASCIMENTO, while sMoveDados reads a field named
		' AGN_DT_NASC.
		xSQL = xSQL & CR_fFormatDataEdit(mAGN_DT_NASC, CR77LibLogin.HSIS.BDClasse, "") & ","
		xSQL = xSQL & "'" & Replace(mAGN_CH_MULTIOBRA, "'", "''") & "')"
		
        CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , -1)
		
		
		mRetorno = 0
TrataFim: 
		Exit Sub
		
TrataErro: 
		
		' Any failure, in the lookup or in the insert, shows the error and returns 2; nothing is
		' retried.
		Call CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva(ADO)", 0)
		
		mRetorno = 2
		Resume TrataFim
		
	End Sub
	
	
	''' <summary>
	''' Copies the current row of mDset into the fields, mapping Null to an empty string, or to 0
	''' for INT_IN_SEQUENCIA. If a column is missing, the handler returns 2; fields copied before it
	''' keep the new row's values and later ones keep the old.
	''' </summary>
	Private Sub sMoveDados()
		On Error GoTo TrataErro
		
		'Verifica se ha dados no recordset
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		'Se não existe
		If mDset.EOF Then
			mRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mDset.Fields("INT_IN_SEQUENCIA").Value) Then
			mINT_IN_SEQUENCIA = 0
		Else
			mINT_IN_SEQUENCIA = mDset.Fields("INT_IN_SEQUENCIA").Value
		End If
		
		If IsDBNull(mDset.Fields("INT_ST_OPERACAO").Value) Then
			mINT_ST_OPERACAO = ""
		Else
			mINT_ST_OPERACAO = mDset.Fields("INT_ST_OPERACAO").Value
		End If
		
		If IsDBNull(mDset.Fields("INT_DT_OPERACAO").Value) Then
			mINT_DT_OPERACAO = ""
		Else
			mINT_DT_OPERACAO = mDset.Fields("INT_DT_OPERACAO").Value
		End If
		
		If IsDBNull(mDset.Fields("INT_DT_PROCESSAMENTO").Value) Then
			mINT_DT_PROCESSAMENTO = ""
		Else
			mINT_DT_PROCESSAMENTO = mDset.Fields("INT_DT_PROCESSAMENTO").Value
		End If
		
		If IsDBNull(mDset.Fields("AGN_ST_CPF").Value) Then
			mAGN_ST_CPF = ""
		Else
			mAGN_ST_CPF = mDset.Fields("AGN_ST_CPF").Value
		End If
		
		If IsDBNull(mDset.Fields("AGN_ST_NOME").Value) Then
			mAGN_ST_NOME = ""
		Else
			mAGN_ST_NOME = mDset.Fields("AGN_ST_NOME").Value
		End If
		
		If IsDBNull(mDset.Fields("AGN_CH_TIPOPESSOAFJ").Value) Then
			mAGN_CH_TIPOPESSOAFJ = ""
		Else
			mAGN_CH_TIPOPESSOAFJ = mDset.Fields("AGN_CH_TIPOPESSOAFJ").Value
		End If
		
		If IsDBNull(mDset.Fields("UF_ST_SIGLA").Value) Then
			mUF_ST_SIGLA = ""
		Else
			mUF_ST_SIGLA = mDset.Fields("UF_ST_SIGLA").Value
		End If
		
		If IsDBNull(mDset.Fields("PA_ST_SIGLA").Value) Then
			mPA_ST_SIGLA = ""
		Else
			mPA_ST_SIGLA = mDset.Fields("PA_ST_SIGLA").Value
		End If
		
		If IsDBNull(mDset.Fields("AGN_ST_STATUS").Value) Then
			mAGN_ST_STATUS = ""
		Else
			mAGN_ST_STATUS = mDset.Fields("AGN_ST_STATUS").Value
		End If
		
		If IsDBNull(mDset.Fields("AGN_DT_INICIOMOV").Value) Then
			mAGN_DT_INICIOMOV = ""
		Else
			mAGN_DT_INICIOMOV = mDset.Fields("AGN_DT_INICIOMOV").Value
		End If
		
		If IsDBNull(mDset.Fields("AGN_ST_CNPJ_EMPRESA").Value) Then
			mAGN_ST_CNPJ_EMPRESA = ""
		Else
			mAGN_ST_CNPJ_EMPRESA = mDset.Fields("AGN_ST_CNPJ_EMPRESA").Value
		End If
		
		If IsDBNull(mDset.Fields("FNC_ST_ALTERNATIVO").Value) Then
			mFNC_ST_ALTERNATIVO = ""
		Else
			mFNC_ST_ALTERNATIVO = mDset.Fields("FNC_ST_ALTERNATIVO").Value
		End If
		
		If IsDBNull(mDset.Fields("PRO_ST_CODIGO").Value) Then
			mPRO_ST_CODIGO = ""
		Else
			mPRO_ST_CODIGO = mDset.Fields("PRO_ST_CODIGO").Value
		End If
		
		If IsDBNull(mDset.Fields("TIP_ST_ALTERNATIVO").Value) Then
			mTIP_ST_ALTERNATIVO = ""
		Else
			mTIP_ST_ALTERNATIVO = mDset.Fields("TIP_ST_ALTERNATIVO").Value
		End If
		
		If IsDBNull(mDset.Fields("TUR_ST_ALTERNATIVO").Value) Then
			mTUR_ST_ALTERNATIVO = ""
		Else
			mTUR_ST_ALTERNATIVO = mDset.Fields("TUR_ST_ALTERNATIVO").Value
		End If
		
        If IsDBNull(mDset.Fields("AGN_CH_MULTIOBRA").Value) Then
            mAGN_CH_MULTIOBRA = ""
        Else
            mAGN_CH_MULTIOBRA = mDset.Fields("AGN_CH_MULTIOBRA").Value
        End If
		
		If IsDBNull(mDset.Fields("AGN_DT_NASC").Value) Then
            mAGN_DT_NASC = ""
        Else
            mAGN_DT_NASC = mDset.Fields("AGN_DT_NASC").Value
        End If
		
		mRetorno = 0
		
		Exit Sub
		
TrataErro: 
		
		Call CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
		
		mRetorno = 2
		
	End Sub
	
	
	''' <summary>
	''' Advances mDset and loads the new row. Retorno is 1 when there is no recordset or when the
	''' move passes the last row. On Error Resume Next means a failed MoveNext is not reported, and
	''' the EOF test then decides.
	''' </summary>
	Public Sub LeProximo()
		On Error Resume Next
		
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		mDset.MoveNext()
		
		If mDset.EOF Then
			mRetorno = 1
		Else
			Call sMoveDados()
		End If
		
	End Sub
	
	
	Private Sub Class_Initialize_VB6()
		
	End Sub
	
	
	''' <summary>
	''' Drops the references to the recordset and connection without closing either, so a connection
	''' passed in through BDConexao stays open for its owner.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		mDset = Nothing
		mCnx = Nothing
		
	End Sub
	
	Public Sub New()
		MyBase.New()
		mChaveExiste = False
		mBuscaChave = False
		
		mCnx = Nothing
		mDset = Nothing
		
		mTipoBanco = -1
		
		mINT_ST_OPERACAO = "" 'INT_ST_OPERACAO varchar (1)=
		mAGN_ST_CPF = "" 'AGN_ST_CPF char (11)=
		mAGN_ST_NOME = "" 'AGN_ST_NOME varchar (70)=
		mAGN_CH_TIPOPESSOAFJ = "" 'AGN_CH_TIPOPESSOAFJ char (1)=
		mUF_ST_SIGLA = "" 'UF_ST_SIGLA char (3)=
		mPA_ST_SIGLA = "" 'PA_ST_SIGLA char (3)=
		mAGN_ST_STATUS = "" 'AGN_ST_STATUS varchar (20)=
		mAGN_ST_CNPJ_EMPRESA = "" 'AGN_ST_CNPJ_EMPRESA varchar (18)=
		mFNC_ST_ALTERNATIVO = "" 'FNC_ST_ALTERNATIVO char (1)=
		mPRO_ST_CODIGO = "" 'PRO_ST_CODIGO varchar (10)=
		mTIP_ST_ALTERNATIVO = "" 'TIP_ST_ALTERNATIVO char (1)=
		mTUR_ST_ALTERNATIVO = "" 'TUR_ST_ALTERNATIVO char (1)=
		mAGN_CH_MULTIOBRA = ""
		
		Class_Initialize_VB6()
	End Sub
	
	Protected Overrides Sub Finalize()
		Class_Terminate_VB6()
		MyBase.Finalize()
	End Sub
	''' <summary>
	''' Runs the same release as finalization whether it is called from Dispose or not; the
	''' disposing flag is not read.
	''' </summary>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		' Dispose has already released the references, so the finalizer is skipped.
		System.GC.SuppressFinalize(Me)
	End Sub
End Class
