Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The print image of the exit-interview tabulation (RES_ENTRDESL_TABIMP), one row per answer column or
''' text answer, kept per workstation (NroEstacao) for the report. Exclui empties the workstation's rows;
''' Inclui adds the current one.
''' </summary>
Friend Class o76EDTabulaImp
    Implements IDisposable

    ''' <summary>
    ''' Connection supplied by the caller through BD; Exclui and Inclui both run their statement
    ''' through fConexao with it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status read through Retorno: 0 after a statement ran, 2 after an error passed to the shared
    ''' handler.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Workstation number: the only column Exclui filters on, so clearing one workstation's print
    ''' rows leaves those of every other workstation in place.
    ''' </summary>
    Private mNroEstacao As Short
    ''' <summary>
    ''' These fields carry no logic of their own; Inclui writes each one to the column of the same
    ''' name prefixed with eti.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mCodRelatorio As String = ""
    Private mTipoQuebraRelatorio As Short
    Private mNroFilial As Short
    Private mCodLotacao As String = ""
    Private mTipoQuebraLotacao As Short
    Private mCodPessoa As Integer
    Private mCompetencia As Integer
    Private mTipo As Short
    Private mNroQuestao As Short
    Private mNroColunaResp As Short
    Private mCodQuestao As String = ""
    Private mTituloColuna As String = ""
    ''' <summary>
    ''' FreqResposta, Percentual and TotalRespostas are written exactly as set; the class does not
    ''' derive Percentual from the other two, so whatever the caller computed is what the report
    ''' gets.
    ''' </summary>
    Private mFreqResposta As Integer
    Private mPercentual As Double
    Private mTotalRespostas As Integer
    ''' <summary>
    ''' The six text-answer slots start as empty strings, so a slot the caller never sets is sent as
    ''' "" rather than Nothing.
    ''' </summary>
    Private mTextoResposta1 As String = ""
    Private mTextoResposta2 As String = ""
    Private mTextoResposta3 As String = ""
    Private mTextoResposta4 As String = ""
    Private mTextoResposta5 As String = ""
    Private mTextoResposta6 As String = ""
    ''' <summary>
    ''' Written with the row as given; nothing here assigns or increments it, so ordering the rows
    ''' is left to the caller.
    ''' </summary>
    Private mNroOrdem As Short


    Public Property NroEstacao() As Short
        Get
            NroEstacao = mNroEstacao
        End Get
        Set(ByVal pValue As Short)
            mNroEstacao = pValue
        End Set
    End Property

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodRelatorio() As String
        Get
            CodRelatorio = mCodRelatorio
        End Get
        Set(ByVal pValue As String)
            mCodRelatorio = pValue
        End Set
    End Property

    Public Property TipoQuebraRelatorio() As Short
        Get
            TipoQuebraRelatorio = mTipoQuebraRelatorio
        End Get
        Set(ByVal pValue As Short)
            mTipoQuebraRelatorio = pValue
        End Set
    End Property

    Public Property NroFilial() As Short
        Get
            NroFilial = mNroFilial
        End Get
        Set(ByVal pValue As Short)
            mNroFilial = pValue
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mCodLotacao
        End Get
        Set(ByVal pValue As String)
            mCodLotacao = pValue
        End Set
    End Property

    Public Property TipoQuebraLotacao() As Short
        Get
            TipoQuebraLotacao = mTipoQuebraLotacao
        End Get
        Set(ByVal pValue As Short)
            mTipoQuebraLotacao = pValue
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property Competencia() As Integer
        Get
            Competencia = mCompetencia
        End Get
        Set(ByVal pValue As Integer)
            mCompetencia = pValue
        End Set
    End Property

    Public Property Tipo() As Short
        Get
            Tipo = mTipo
        End Get
        Set(ByVal pValue As Short)
            mTipo = pValue
        End Set
    End Property

    Public Property NroQuestao() As Short
        Get
            NroQuestao = mNroQuestao
        End Get
        Set(ByVal pValue As Short)
            mNroQuestao = pValue
        End Set
    End Property

    Public Property NroColunaResp() As Short
        Get
            NroColunaResp = mNroColunaResp
        End Get
        Set(ByVal pValue As Short)
            mNroColunaResp = pValue
        End Set
    End Property

    Public Property CodQuestao() As String
        Get
            CodQuestao = mCodQuestao
        End Get
        Set(ByVal pValue As String)
            mCodQuestao = pValue
        End Set
    End Property

    Public Property TituloColuna() As String
        Get
            TituloColuna = mTituloColuna
        End Get
        Set(ByVal pValue As String)
            mTituloColuna = pValue
        End Set
    End Property

    Public Property FreqResposta() As Integer
        Get
            FreqResposta = mFreqResposta
        End Get
        Set(ByVal pValue As Integer)
            mFreqResposta = pValue
        End Set
    End Property

    Public Property Percentual() As Double
        Get
            Percentual = mPercentual
        End Get
        Set(ByVal pValue As Double)
            mPercentual = pValue
        End Set
    End Property

    Public Property TotalRespostas() As Integer
        Get
            TotalRespostas = mTotalRespostas
        End Get
        Set(ByVal pValue As Integer)
            mTotalRespostas = pValue
        End Set
    End Property

    Public Property TextoResposta1() As String
        Get
            TextoResposta1 = mTextoResposta1
        End Get
        Set(ByVal pValue As String)
            mTextoResposta1 = pValue
        End Set
    End Property

    Public Property TextoResposta2() As String
        Get
            TextoResposta2 = mTextoResposta2
        End Get
        Set(ByVal pValue As String)
            mTextoResposta2 = pValue
        End Set
    End Property

    Public Property TextoResposta3() As String
        Get
            TextoResposta3 = mTextoResposta3
        End Get
        Set(ByVal pValue As String)
            mTextoResposta3 = pValue
        End Set
    End Property

    Public Property TextoResposta4() As String
        Get
            TextoResposta4 = mTextoResposta4
        End Get
        Set(ByVal pValue As String)
            mTextoResposta4 = pValue
        End Set
    End Property

    Public Property TextoResposta5() As String
        Get
            TextoResposta5 = mTextoResposta5
        End Get
        Set(ByVal pValue As String)
            mTextoResposta5 = pValue
        End Set
    End Property

    Public Property TextoResposta6() As String
        Get
            TextoResposta6 = mTextoResposta6
        End Get
        Set(ByVal pValue As String)
            mTextoResposta6 = pValue
        End Set
    End Property

    Public Property NroOrdem() As Short
        Get
            NroOrdem = mNroOrdem
        End Get
        Set(ByVal pValue As Short)
            mNroOrdem = pValue
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            mvarCn = pValue
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal pValue As Short)
            mvarTipoBanco = pValue
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>
    ''' Deletes every row of workstation mNroEstacao whatever the other fields hold, so the image
    ''' can be rebuilt from empty before a series of Inclui calls; Retorno is 0 also when there were
    ''' no rows.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo TrataErro
        ' A single parameter is bound: the workstation number.
        sExecParam(fConexao(mvarCn), "DELETE FROM RES_ENTRDESL_TABIMP WHERE etiNroEstacao = ?", mNroEstacao)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDTabulaImp: Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Inserts one row from the current field values; nothing is reset afterwards, so when several
    ''' rows are added in turn, fields not set again carry over from the previous row.
    ''' </summary>
    Public Sub Inclui()
        On Error GoTo TrataErro
        ' Parameters bind by position: the 24 arguments follow the 24 columns in the same order,
        ' and a change to either list has to be mirrored in the other or values land in the wrong
        ' columns.
        sExecParam(fConexao(mvarCn), "INSERT INTO RES_ENTRDESL_TABIMP (etiNroEstacao, etiCodEmpresa, etiCodRelatorio, etiTipoQuebraRelatorio, etiNroFilial, etiCodLotacao, etiTipoQuebraLotacao, etiCodPessoa, etiCompetencia, etiTipo, etiNroQuestao, etiNroColunaResp, etiCodQuestao, etiTituloColuna, etiFreqResposta, etiPercentual, etiTotalRespostas, etiTextoResposta1, etiTextoResposta2, etiTextoResposta3, etiTextoResposta4, etiTextoResposta5, etiTextoResposta6, etiNroOrdem) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
            mNroEstacao, mCodEmpresa, mCodRelatorio, mTipoQuebraRelatorio, mNroFilial, mCodLotacao, mTipoQuebraLotacao, mCodPessoa, mCompetencia, mTipo, mNroQuestao, mNroColunaResp, mCodQuestao, mTituloColuna, mFreqResposta, mPercentual, mTotalRespostas, _
            mTextoResposta1, mTextoResposta2, mTextoResposta3, mTextoResposta4, mTextoResposta5, mTextoResposta6, mNroOrdem)
        ' Reached only when the insert raised no error.
        mvarRetorno = 0
        Exit Sub
' Any failure, such as a duplicate key or a type mismatch raised by the database, is passed to the
' shared handler and reported as Retorno 2.
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDTabulaImp: Inclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Closes the set if one is held; On Error Resume Next lets Dispose finish even if Close fails.
    ''' The connection belongs to the caller and stays open.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

