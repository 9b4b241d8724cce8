' Keeps one row of the HIST_SUBSTITUICAO table, a CodPessoa and CodPessoaDemitido pair, in two
' fields and moves it to and from the database over an ADO connection. Each query is built as text
' with "%"-marked values and handed to CR77Lib.oSQL.CR_Traduz. Only the CR_SQLGerado text it
' yields is executed. MontaSet opens a recordset and loads its first row through MoveDados, and
' LeProximo then steps forward. Inclui, Edita and Exclui write from the current fields. Retorno
' reports 0 for success, 1 for no row or end of set, and 2 for failure.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary.VB6Methods

Friend Class oHist_Substituicao
	Implements System.IDisposable
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Fixas
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	Const ctObj As String = "oHist_Substituicao"
	
	Dim mChaveExiste As Boolean
	Dim mBuscaChave As Boolean = False
	''' <summary>
	''' Connection used by every query; it is supplied through BDConexao.
	''' </summary>
	Dim mCnx As ADODB.Connection = Nothing
	''' <summary>
	''' Recordset opened by MontaSet; it keeps the read position between LeProximo calls.
	''' </summary>
	Dim mDset As ADODB.Recordset = Nothing
	Dim mRetorno As Short
	''' <summary>
	''' When True, MontaSet and Exclui drop the CodPessoa filter and act on the whole table.
	''' </summary>
	Dim mTotalSet As Boolean
	''' <summary>
	''' Sort used by MontaSet: 1 is ascending by CodPessoa, 2 is descending, and any other value
	''' adds no ORDER BY.
	''' </summary>
	Dim mOrdemSet As Short
	''' <summary>
	''' A value of -1 means BDClasse was never set, and CalcNroRegs and MontaSet refuse to run in
	''' that state.
	''' </summary>
	Dim mTipoBanco As Short = -1
	
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Properties
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'Propriedades da chave
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	Dim mCodPessoa As Integer
	''' <summary>
	''' Key used as the filter by Edita, Exclui and MontaSet; every row MoveDados loads overwrites
	''' it.
	''' </summary>
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mCodPessoa = Value
			
		End Set
	End Property
	
	Dim mCodPessoaDemitido As Integer
	Public Property CodPessoaDemitido() As Integer
		Get
			CodPessoaDemitido = mCodPessoaDemitido
		End Get
		Set(ByVal Value As Integer)
			mCodPessoaDemitido = Value
			
		End Set
	End Property
	
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = Value
			' Assigning the connection switches to whole-table mode. For a single-key MontaSet or
			' Exclui, a caller must set TotalSet to False after BDConexao, not before.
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
    ''' Counts all rows of the table and ignores the key and mTotalSet. It returns 0 on a
    ''' translation failure, on a runtime error, or when BDClasse is unset (after error 1020), so a
    ''' result of 0 does not by itself mean the table is empty.
    ''' </summary>
    Public Function CalcNroRegs() As Integer
        '10000
        On Error GoTo L1
        Dim sSQL As String
        Dim registros As ADODB.Recordset	'UPGRADE_NOTE: (9B7D5ADB-D8FE-4819-A36B-3CAB12FED7D1) A variável de registro foi atualizada para ajudar a evitar um erro ActiveX durante a limpeza.
        Dim oSQL As CRSql80.CRSql
        sSQL = vbNullString
        '10005
        If mTipoBanco = -1 Then
            CR77Lib.oErr.CR_ExibeErros(1020, vbNullString, MsgBoxStyle.Critical, "Método: CalcNroRegs", 1)
            '10020
            Exit Function
            '10025
        End If
        '10035
        sSQL = "SELECT COUNT(*) AS C "
        '10045
        sSQL = sSQL & " FROM "
        '10050
        sSQL = sSQL & "HIST_SUBSTITUICAO"

        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: CalcNroRegs", 0)
            '10065
            GoTo L0
            '10070
        End If
        '10105
        registros = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
        '10110
        oSQL = Nothing
        '10115
        CalcNroRegs = registros.Fields("c").Value
        registros.Close()
        '10120
L0:
        registros = Nothing
        '10130
        Exit Function
L1:
        '10140
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: CalcNroRegs", 0)
        '10150
        CalcNroRegs = 0
        '10155
        Resume L0
        '10160
    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Métodos
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Edita()
        '10000
        On Error GoTo L1
        ' Rewrites CodPessoaDemitido for rows matching the key and always filters, whatever
        ' mTotalSet holds. For example, key 7 and value 3 give "UPDATE HIST_SUBSTITUICAO SET
        ' CodPessoaDemitido = %3 WHERE CodPessoa = %7". A key with no row still ends with Retorno
        ' 0.
        Dim sSQL As String
        Dim oSQL As CRSql80.CRSql
        sSQL = "UPDATE HIST_SUBSTITUICAO SET "
        sSQL = sSQL & "CodPessoaDemitido = %" & mCodPessoaDemitido
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & "CodPessoa = %" & mCodPessoa
        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: Edita", 0)
            mRetorno = 2
            '10055
            GoTo L0
            '10060
        End If
        '10085
        mCnx.Execute(oSQL.CR_SQLGerado)
        '10090
        oSQL = Nothing
        '10095
        mRetorno = 0
        '10100
L0:

        Exit Sub
L1:
        '10120
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Edita", 0)
        '10125
        mRetorno = 2
        '10135
        Resume L0
        '10140
    End Sub

    ''' <summary>
    ''' Deletes the row of the current CodPessoa, or every row when mTotalSet is True. Calling this
    ''' right after assigning BDConexao, without TotalSet = False, therefore empties the table.
    ''' </summary>
    Public Sub Exclui()
        '10000
        On Error GoTo L1
        Dim sSQL As String
        Dim oSQL As CRSql80.CRSql
        sSQL = "DELETE FROM HIST_SUBSTITUICAO"

        If mTotalSet = False Then
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & "CodPessoa = %" & mCodPessoa
        End If

        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: Exclui", 0)
            '10012
            mRetorno = 2
            '10014
            GoTo L0
            '10015
        End If
        '10025
        mCnx.Execute(oSQL.CR_SQLGerado)
        '10030
        oSQL = Nothing
        '10035
        mRetorno = 0
        '10040
L0:

        Exit Sub
L1:
        '10110
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Exclui", 0)
        '10115
        mRetorno = 2
        '10135
        Resume L0
        '10140
    End Sub

    ''' <summary>
    ''' Inserts the current pair as a new row. Any error raised by the database lands in L1 and
    ''' leaves Retorno 2.
    ''' </summary>
    Public Sub Inclui()
        '10000
        On Error GoTo L1
        Dim sSQL As String
        Dim oSQL As CRSql80.CRSql
        sSQL = "INSERT INTO HIST_SUBSTITUICAO "
        '10015
        sSQL = sSQL & "("
        '10020
        sSQL = sSQL & "CodPessoa, "
        sSQL = sSQL & "CodPessoaDemitido"
        sSQL = sSQL & ")"
        '10060
        sSQL = sSQL & " VALUES "
        '10065
        sSQL = sSQL & "("
        '10070
        sSQL = sSQL & "%" & mCodPessoa & ","
        sSQL = sSQL & "%" & mCodPessoaDemitido
        sSQL = sSQL & ")"
        '10110
        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: Inclui", 0)
            mRetorno = 2
            '10125
            GoTo L0
            '10130
        End If
        '10135
        mCnx.Execute(oSQL.CR_SQLGerado)
        '10140
        oSQL = Nothing
        '10145
        mRetorno = 0
        '10150
L0:

        Exit Sub
L1:
        '10170
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: Inclui", 0)
        '10175
        mRetorno = 2
        '10195
        Resume L0
        '10200
    End Sub

    ''' <summary>
    ''' Advances the set and loads the next row. Because of On Error Resume Next, a failing MoveNext
    ''' is not reported and the EOF test decides the outcome. Without a prior MontaSet the result is
    ''' 1.
    ''' </summary>
    Public Sub LeProximo()
        '10000
        On Error Resume Next
        '10005
        If mDset Is Nothing Then
            mRetorno = 1
            '10015
            Exit Sub
            '10020
        End If
        '10025
        mDset.MoveNext()
        '10030
        If mDset.EOF Then
            '10035
            mRetorno = 1
            '10040
            Exit Sub
            '10045
        Else
            '10050
            MoveDados()
        End If
    End Sub

    ''' <summary>
    ''' Checks the connection (error 1002) and BDClasse (error 1020), then replaces any previous
    ''' set. It selects all rows, or only those of the current key, and loads the first row. An
    ''' empty result gives Retorno 1 and leaves the fields unchanged.
    ''' </summary>
    Public Sub MontaSet()
        '10000
        Dim sSQL As String
        Dim oSQL As CRSql80.CRSql
        sSQL = vbNullString
        '10005
        On Error GoTo L1
        If mCnx Is Nothing Then
            CR77Lib.oErr.CR_ExibeErros(1002, vbNullString, MsgBoxStyle.Critical, "Método: MontaSet", 1)
            '10015
            mRetorno = 2
            '10020
            Exit Sub
            '10025
        ElseIf mTipoBanco = -1 Then
            CR77Lib.oErr.CR_ExibeErros(1020, vbNullString, MsgBoxStyle.Critical, "Método: MontaSet", 1)
            '10015
            mRetorno = 2
            '10020
            Exit Sub
            '10025
        End If
        '10030
        If Not mDset Is Nothing Then
            ' Closing only when the open bit is set avoids an error on a set that is already
            ' closed.
            If (mDset.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mDset.Close()
        End If
        mDset = Nothing
        '10035
        mDset = New ADODB.Recordset
        '10045
        sSQL = "SELECT *"
        '10050
        sSQL = sSQL & " FROM "
        '10055
        sSQL = sSQL & "HIST_SUBSTITUICAO"
        If mTotalSet = False Then
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & "CodPessoa = %" & mCodPessoa
        End If
        ' Example: mTotalSet False, key 7 and mOrdemSet 2 give "... WHERE CodPessoa = %7 ORDER BY
        ' CodPessoa DESC". Sorting by the filtered column only matters in whole-table mode.
        Select Case mOrdemSet
            Case 1
                '10125
                sSQL = sSQL & " ORDER BY CodPessoa ASC"
                '10130
            Case 2
                '10135
                sSQL = sSQL & " ORDER BY CodPessoa DESC"
                '10140
            Case 0
                '10145
        End Select

        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: MontaSet", 0)
            '10155
            mRetorno = 2
            '10160
            Exit Sub
            '10165
        End If
        '10175
        mDset = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
        '10180
        oSQL = Nothing
        '10185
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If
        '10190
        MoveDados()
        '10195
L0:

        Exit Sub
L1:
        '10200
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: MontaSet", 0)
        '10205
        mRetorno = 2
        '10210
        Resume L0
        '10215
    End Sub

    Private Sub MoveDados()
        On Error GoTo L1
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If
        ' Prefixing "0" with & makes a string that Option Strict Off converts back to Integer: 12
        ' becomes "012" and then 12, and a null column becomes "0" and then 0.
        mCodPessoa = 0 & mDset.Fields("CodPessoa").Value
        mCodPessoaDemitido = 0 & mDset.Fields("CodPessoaDemitido").Value
        mRetorno = 0
L0:
        Exit Sub
L1:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: MoveDados", 0)
        mRetorno = 2
        Resume L0
    End Sub

    ''' <summary>
    ''' Returns True only if a row with exactly this pair exists. The arguments are read, not
    ''' changed, and the member key is not used. A translation failure or runtime error also yields
    ''' False.
    ''' </summary>
    Public Function VerificaReferenciaCircular(ByRef pCodPessoa As Integer, ByRef pCodPessoaDemitido As Integer) As Boolean
        '10000
        On Error GoTo L1
        'UPGRADE_NOTE: (9B7D5ADB-D8FE-4819-A36B-3CAB12FED7D1) A variável de registro foi atualizada para ajudar a evitar um erro ActiveX durante a limpeza.
        Dim registros As ADODB.Recordset
        Dim sSQL As String
        Dim oSQL As CRSql80.CRSql
        '10015
        sSQL = "SELECT CodPessoa"
        sSQL = sSQL & " FROM "
        sSQL = sSQL & "HIST_SUBSTITUICAO"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & "CodPessoa = %" & pCodPessoa
        sSQL = sSQL & " AND CodPessoaDemitido = %" & pCodPessoaDemitido

        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: VerificaReferenciaCircular", 0)
            '10065
            GoTo L0
            '10070
        End If
        '10105
        registros = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
        '10110
        oSQL = Nothing
        '10115
        If registros.EOF Then
            '10120
            registros.Close()
            GoTo L0
            '10125
        Else
            '10130
            VerificaReferenciaCircular = True
            registros.Close()
        End If
L0:

        Exit Function
L1:
        '10140
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: VerificaReferenciaCircular", 0)
        '10150
        VerificaReferenciaCircular = False
        '10155
        Resume L0
        '10160
    End Function

    ''' <summary>
    ''' Returns the CodPessoa of the first row with this CodPessoaDemitido. With no ORDER BY, the
    ''' database picks among several matches. The result is 0 for no match or a translation failure,
    ''' and -1 for a runtime error.
    ''' </summary>
    Public Function VerificaSubstituido(ByRef pCodPessoaDemitido As Integer) As Integer
        '10000
        On Error GoTo L1
        'UPGRADE_NOTE: (9B7D5ADB-D8FE-4819-A36B-3CAB12FED7D1) A variável de registro foi atualizada para ajudar a evitar um erro ActiveX durante a limpeza.
        Dim registros As ADODB.Recordset
        Dim sSQL As String
        Dim oSQL As CRSql80.CRSql
        '10015
        sSQL = "SELECT *"
        sSQL = sSQL & " FROM "
        '10050
        sSQL = sSQL & "HIST_SUBSTITUICAO"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & "CodPessoaDemitido = %" & pCodPessoaDemitido
        oSQL = CR77Lib.oSQL
        If oSQL.CR_Traduz(sSQL, False) = False Then
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, MsgBoxStyle.Critical, "Método: CalcNroRegs", 0)
            '10065
            GoTo L0
            '10070
        End If
        '10105
        registros = mCnx.Execute(oSQL.CR_SQLGerado, , 0)
        '10110
        oSQL = Nothing
        '10115
        If Not registros.EOF Then
            VerificaSubstituido = registros.Fields("CodPessoa").Value
            '10120
        Else
            VerificaSubstituido = 0
        End If
        registros.Close()
L0:
        '10130
        Exit Function
L1:
        '10140
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Método: VerificaSubstituido", 0)
        '10150
        VerificaSubstituido = -1
        '10155
        Resume L0
        '10160
    End Function

    Private Sub Class_Initialize_VB6()

    End Sub

    ''' <summary>
    ''' Drops both references with errors ignored; the recordset is not closed here.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        '10000
        On Error Resume Next
        'UPGRADE_NOTE: Object mDset may not be destroyed until it is garbage collected.
        mDset = Nothing
        'UPGRADE_NOTE: Object mCnx may not be destroyed until it is garbage collected.
        mCnx = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not read; both paths run the same cleanup.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
