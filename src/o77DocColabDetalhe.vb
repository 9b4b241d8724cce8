Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The groups of collaborator documents (DOCUMENTO_GRUPO) and the documents of each group
''' (DOCUMENTO_DETALHE): code, name, the identification that starts the file names and the folder the files
''' are in (NomeExt). MontaSet(group) reads every group (blank) or one group with its documents, by group
''' and document; a group without documents comes once with a blank CodDocumento.
''' </summary>
Friend Class o77DocColabDetalhe
    Implements IDisposable

    ''' <summary>
    ''' Connection handed to fConexao for each query; the caller sets it through BD.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset opened by MontaSet and walked by LeProximo. MontaSet closes the previous one
    ''' before opening a new one, and Dispose closes the last one.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last call: 0 means a row was loaded into the properties, 1 means no row or
    ''' past the last row, 2 means an error was passed to CR_TrataErros.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Values of the current row, blank until sMoveDados loads a row. When LeProximo reaches the
    ''' end, the last row's values stay in place.
    ''' </summary>
    Private mCodGrupo As String = ""
    Private mGrupoDenominacao As String = ""
    Private mCodDocumento As String = ""
    Private mDenominacao As String = ""
    Private mCodIdentificacao As String = ""
    Private mNomeExt As String = ""


    Public Property CodGrupo() As String
        Get
            CodGrupo = mCodGrupo
        End Get
        Set(ByVal pValue As String)
            mCodGrupo = pValue
        End Set
    End Property

    Public Property GrupoDenominacao() As String
        Get
            GrupoDenominacao = mGrupoDenominacao
        End Get
        Set(ByVal pValue As String)
            mGrupoDenominacao = pValue
        End Set
    End Property

    Public Property CodDocumento() As String
        Get
            CodDocumento = mCodDocumento
        End Get
        Set(ByVal pValue As String)
            mCodDocumento = pValue
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = mDenominacao
        End Get
        Set(ByVal pValue As String)
            mDenominacao = pValue
        End Set
    End Property

    Public Property CodIdentificacao() As String
        Get
            CodIdentificacao = mCodIdentificacao
        End Get
        Set(ByVal pValue As String)
            mCodIdentificacao = pValue
        End Set
    End Property

    Public Property NomeExt() As String
        Get
            NomeExt = mNomeExt
        End Get
        Set(ByVal pValue As String)
            mNomeExt = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (all rows); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public Sub LeProximo()
        ' Errors in this routine are dropped instead of being passed to CR_TrataErros as they are
        ' in MontaSet and sMoveDados.
        On Error Resume Next
        ' Before the first MontaSet there is no recordset, so the caller's loop ends at once with
        ' Retorno 1.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
    End Sub

    ''' <summary>
    ''' Copies the current row into the properties by column name. The "" &amp; prefix turns a Null
    ''' field into a blank string. This is how a group without documents gets a blank CodDocumento,
    ''' Denominacao, CodIdentificacao and NomeExt from the LEFT JOIN.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodGrupo = "" & mvarDset.Fields("dcgCodGrupo").Value
        mGrupoDenominacao = "" & mvarDset.Fields("dcgDenominacao").Value
        mCodDocumento = "" & mvarDset.Fields("CodDocumento").Value
        mDenominacao = "" & mvarDset.Fields("Denominacao").Value
        mCodIdentificacao = "" & mvarDset.Fields("CodIdentificacao").Value
        mNomeExt = "" & mvarDset.Fields("Localizacao").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        ' Fields copied before the failing one already hold the new row; the later ones still hold
        ' the previous row.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77DocColabDetalhe: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' A caller opens the set with MontaSet, uses the properties while Retorno is 0, and calls
    ''' LeProximo for each next row. Example: pCodGrupo "" or "   " trims to blank, so every group
    ''' is read.
    ''' </summary>
    Public Sub MontaSet(ByVal pCodGrupo As String)
        Dim xSQL As String
        On Error GoTo TrataErro
        ' Closing the earlier set first means a repeated call leaves only one recordset open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' The dcg aliases keep the group's CodGrupo and Denominacao apart from the document's
        ' Denominacao, and sMoveDados reads them by these names.
        xSQL = "SELECT G.CodGrupo AS dcgCodGrupo, G.Denominacao AS dcgDenominacao, D.CodDocumento, D.Denominacao, D.CodIdentificacao, D.Localizacao"
        xSQL = xSQL & " FROM DOCUMENTO_GRUPO G LEFT JOIN DOCUMENTO_DETALHE D ON D.CodGrupo = G.CodGrupo"
        ' Only this test trims. The parameter is pCodGrupo as given, so " 7" passes the test and
        ' is compared with its leading space.
        If Trim(pCodGrupo) <> "" Then
            ' The group goes in as a parameter. Ordering by group and then document keeps each
            ' group's documents together in document order.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " WHERE G.CodGrupo = ? ORDER BY G.CodGrupo, D.CodDocumento", pCodGrupo)
        Else
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY G.CodGrupo, D.CodDocumento")
        End If
        ' An empty result leaves the properties with whatever they held before.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77DocColabDetalhe: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Errors while closing are ignored, and the reference is cleared either way.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

