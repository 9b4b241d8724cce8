Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The registration number (MATRICULA_EXTERNA) of a person: BuscaPessoa reads the number and name of
''' CodPessoa (Retorno 0 found, 1 not, 2 error); Exclui removes every registration of CodPessoa.
''' </summary>
Friend Class oMatrExterna
    Implements IDisposable

    ''' <summary>
    ''' The connection comes from BD through fConexao, and Dispose leaves it open.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' BuscaPessoa opens this recordset; the next BuscaPessoa or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Retorno is 0 when found or deleted, 1 when BuscaPessoa finds no row, and 2 on error.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodPessoa filters both BuscaPessoa and Exclui; sMoveDados rewrites it with the same value
    ''' taken from the row.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mNroMatrExterno As Integer
    Private mNomeExtenso As String = ""


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mNroMatrExterno
        End Get
        Set(ByVal pValue As Integer)
            mNroMatrExterno = pValue
        End Set
    End Property

    Public Property NomeExtenso() As String
        Get
            NomeExtenso = mNomeExtenso
        End Get
        Set(ByVal pValue As String)
            mNomeExtenso = pValue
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
    ''' Deletes every row of CodPessoa, whatever its company or number. A person with no rows still
    ''' ends with Retorno 0.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo TrataErro
        sExecParam(fConexao(mvarCn), "DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ?", mCodPessoa)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oMatrExterna: Exclui")
        mvarRetorno = 2
    End Sub

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' The numeric columns go through fValorCampo before being stored in Integer fields, while
        ' the name uses "" concatenation so that Null becomes an empty string.
        mCodPessoa = fValorCampo(mvarDset.Fields("mteCodPessoa").Value, True)
        mNroMatrExterno = fValorCampo(mvarDset.Fields("mteNroMatrExterno").Value, True)
        mNomeExtenso = "" & mvarDset.Fields("mteNomeExtenso").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oMatrExterna: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Only the first row is loaded, and no method here moves further. With rows (company 02,
    ''' number 5) and (company 01, number 9), the ordering puts company 01 first, so number 9 is
    ''' read.
    ''' </summary>
    Public Sub BuscaPessoa()
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        mvarDset = fAbreParam(fConexao(mvarCn), "SELECT mteCodPessoa, mteNroMatrExterno, mteNomeExtenso FROM MATRICULA_EXTERNA WHERE mteCodPessoa = ? ORDER BY mteCodEmpresa, mteNroMatrExterno", mCodPessoa)
        ' When there is no row, Retorno is 1 and NroMatrExterno and NomeExtenso keep their earlier
        ' values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oMatrExterna: BuscaPessoa")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Only the recordset is closed; the connection belongs to the caller.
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

