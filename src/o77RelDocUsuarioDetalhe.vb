Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The user documents (reports) of a category (RELDOC_DETAL of RELDOC_HEADER CodIdent) as the print screen
''' lists them. TpAcesso 0 (administrator) gets every document of the category. TpAcesso 1 gets a document
''' when the user owns it (IdDono) or when it is open to the module (NroModulo, 0 for all), to the user's
''' level (NivelAcesso, the lowest level that may see it; blank for all) and to one of the user's profiles
''' (CodPerfil, blank for all).
''' </summary>
Friend Class o77RelDocUsuarioDetalhe
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodIdent As String = ""
    Private mCodDetal As String = ""
    Private mDenominacao As String = ""
    Private mNroModulo As Short
    Private mNivelAcesso As Short
    Private mIdDono As String = ""
    Private mCodPerfil As String = ""
    Private mTpAcesso As Short


    Public Property CodIdent() As String
        Get
            CodIdent = mCodIdent
        End Get
        Set(ByVal pValue As String)
            mCodIdent = pValue
        End Set
    End Property

    Public Property CodDetal() As String
        Get
            CodDetal = mCodDetal
        End Get
        Set(ByVal pValue As String)
            mCodDetal = pValue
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

    Public Property NroModulo() As Short
        Get
            NroModulo = mNroModulo
        End Get
        Set(ByVal pValue As Short)
            mNroModulo = pValue
        End Set
    End Property

    Public Property NivelAcesso() As Short
        Get
            NivelAcesso = mNivelAcesso
        End Get
        Set(ByVal pValue As Short)
            mNivelAcesso = pValue
        End Set
    End Property

    Public Property IdDono() As String
        Get
            IdDono = mIdDono
        End Get
        Set(ByVal pValue As String)
            mIdDono = pValue
        End Set
    End Property

    Public Property TpAcesso() As Short
        Get
            TpAcesso = mTpAcesso
        End Get
        Set(ByVal pValue As Short)
            mTpAcesso = pValue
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

    ''' <summary>Kept for the callers; TpAcesso decides what MontaSet reads.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public Sub LeProximo()
        On Error Resume Next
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

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodIdent = "" & mvarDset.Fields("rldCodIdent").Value
        mCodDetal = "" & mvarDset.Fields("rldCodDetal").Value
        mDenominacao = "" & mvarDset.Fields("rldDenominacao").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77RelDocUsuarioDetalhe: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>How many documents category pCodIdent has (for sizing the caller's list).</summary>
    Public Function NroRegistros(ByVal pCodIdent As String) As Short
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        xDset = fAbreParam(fConexao(mvarCn), "SELECT COUNT(*) AS C FROM RELDOC_DETAL WHERE rldCodIdent = ?", pCodIdent)
        NroRegistros = fValorCampo(xDset.Fields("C").Value, True)
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77RelDocUsuarioDetalhe: NroRegistros")
        NroRegistros = -1
    End Function

    ''' <summary>
    ''' Opens the documents of CodIdent the user may see, in code order. pListaPerfil is the user's
    ''' profiles as a list of quoted codes ('A','B').
    ''' </summary>
    Public Sub MontaSet(ByVal pListaPerfil As String)
        Dim xSQL As String
        Dim xValores As New List(Of Object)
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM RELDOC_DETAL WHERE rldCodIdent = ?"
        xValores.Add(mCodIdent)
        If mTpAcesso <> 0 Then
            xSQL = xSQL & " AND (rldIdDono = ? OR ((rldNroModulo IS NULL OR rldNroModulo = 0 OR rldNroModulo = ?)"
            xSQL = xSQL & " AND (rldNivelAcesso IS NULL OR rldNivelAcesso >= ?) AND (rldCodPerfil IS NULL OR rldCodPerfil = ''"
            xValores.Add(mIdDono)
            xValores.Add(mNroModulo)
            xValores.Add(mNivelAcesso)
            For Each xPerfil As String In Split(pListaPerfil, ",")
                xPerfil = Trim(Replace(xPerfil, "'", ""))
                If xPerfil <> "" Then
                    xSQL = xSQL & " OR rldCodPerfil = ?"
                    xValores.Add(xPerfil)
                End If
            Next
            xSQL = xSQL & ")))"
        End If
        mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY rldCodDetal", xValores.ToArray())
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77RelDocUsuarioDetalhe: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

