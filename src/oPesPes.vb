Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The PESSOA_PESS row of one person: name, address, contacts and portal access. Salva(1) inserts
''' (Retorno 15 when CodPessoa exists), Salva(2) updates (45 when it does not).
''' </summary>
Friend Class oPesPes
    Implements IDisposable

    ''' <summary>
    ''' The connection is supplied through BD and passed to fConexao by each statement. Dispose does
    ''' not close it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Retorno is 0 when saved, 2 on error, 15 when Salva(1) finds CodPessoa, and 45 when Salva(2)
    ''' does not. It starts at 0, and BuscaChave never sets it.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodPessoa is the only key: BuscaChave looks it up and the UPDATE matches on it, so it must
    ''' be set before Salva.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mNroFilial As Short
    ''' <summary>
    ''' The string fields start as "", so a field never set is saved as an empty string rather than
    ''' Null.
    ''' </summary>
    Private mNomeExtenso As String = ""
    Private mNomeReduzido As String = ""
    Private mEndRua As String = ""
    Private mEndNumero As String = ""
    Private mEndComplem As String = ""
    Private mEndBairro As String = ""
    Private mEndCidade As String = ""
    Private mEndEstado As String = ""
    Private mEndCEP As String = ""
    Private mTelefone As String = ""
    Private mRamal As String = ""
    Private mFax As String = ""
    Private mEmail As String = ""
    ''' <summary>
    ''' Candidato and Confidencial are Short values sent to their columns without conversion.
    ''' </summary>
    Private mCandidato As Short
    Private mTipoPessoa As String = ""
    ''' <summary>
    ''' This is a text column of PESSOA_PESS, separate from the Integer NroMatrExterno handled by
    ''' oMatrExterna.
    ''' </summary>
    Private mMatrExterna As String = ""
    Private mConfidencial As Short
    Private mTelComercial As String = ""
    Private mTelCelular As String = ""
    Private mLocalizacao As String = ""
    Private mReserva As String = ""
    ''' <summary>
    ''' UserID and UserPWD are written to pesUserId and pesUserPwd exactly as the properties hold
    ''' them; no method here changes them.
    ''' </summary>
    Private mUserID As String = ""
    Private mUserPWD As String = ""


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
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

    Public Property NomeExtenso() As String
        Get
            NomeExtenso = mNomeExtenso
        End Get
        Set(ByVal pValue As String)
            mNomeExtenso = pValue
        End Set
    End Property

    Public Property NomeReduzido() As String
        Get
            NomeReduzido = mNomeReduzido
        End Get
        Set(ByVal pValue As String)
            mNomeReduzido = pValue
        End Set
    End Property

    Public Property EndRua() As String
        Get
            EndRua = mEndRua
        End Get
        Set(ByVal pValue As String)
            mEndRua = pValue
        End Set
    End Property

    Public Property EndNumero() As String
        Get
            EndNumero = mEndNumero
        End Get
        Set(ByVal pValue As String)
            mEndNumero = pValue
        End Set
    End Property

    Public Property EndComplem() As String
        Get
            EndComplem = mEndComplem
        End Get
        Set(ByVal pValue As String)
            mEndComplem = pValue
        End Set
    End Property

    Public Property EndBairro() As String
        Get
            EndBairro = mEndBairro
        End Get
        Set(ByVal pValue As String)
            mEndBairro = pValue
        End Set
    End Property

    Public Property EndCidade() As String
        Get
            EndCidade = mEndCidade
        End Get
        Set(ByVal pValue As String)
            mEndCidade = pValue
        End Set
    End Property

    Public Property EndEstado() As String
        Get
            EndEstado = mEndEstado
        End Get
        Set(ByVal pValue As String)
            mEndEstado = pValue
        End Set
    End Property

    Public Property EndCEP() As String
        Get
            EndCEP = mEndCEP
        End Get
        Set(ByVal pValue As String)
            mEndCEP = pValue
        End Set
    End Property

    Public Property Telefone() As String
        Get
            Telefone = mTelefone
        End Get
        Set(ByVal pValue As String)
            mTelefone = pValue
        End Set
    End Property

    Public Property Ramal() As String
        Get
            Ramal = mRamal
        End Get
        Set(ByVal pValue As String)
            mRamal = pValue
        End Set
    End Property

    Public Property Fax() As String
        Get
            Fax = mFax
        End Get
        Set(ByVal pValue As String)
            mFax = pValue
        End Set
    End Property

    Public Property Email() As String
        Get
            Email = mEmail
        End Get
        Set(ByVal pValue As String)
            mEmail = pValue
        End Set
    End Property

    Public Property Candidato() As Short
        Get
            Candidato = mCandidato
        End Get
        Set(ByVal pValue As Short)
            mCandidato = pValue
        End Set
    End Property

    Public Property TipoPessoa() As String
        Get
            TipoPessoa = mTipoPessoa
        End Get
        Set(ByVal pValue As String)
            mTipoPessoa = pValue
        End Set
    End Property

    Public Property MatrExterna() As String
        Get
            MatrExterna = mMatrExterna
        End Get
        Set(ByVal pValue As String)
            mMatrExterna = pValue
        End Set
    End Property

    Public Property Confidencial() As Short
        Get
            Confidencial = mConfidencial
        End Get
        Set(ByVal pValue As Short)
            mConfidencial = pValue
        End Set
    End Property

    Public Property TelComercial() As String
        Get
            TelComercial = mTelComercial
        End Get
        Set(ByVal pValue As String)
            mTelComercial = pValue
        End Set
    End Property

    Public Property TelCelular() As String
        Get
            TelCelular = mTelCelular
        End Get
        Set(ByVal pValue As String)
            mTelCelular = pValue
        End Set
    End Property

    Public Property Localizacao() As String
        Get
            Localizacao = mLocalizacao
        End Get
        Set(ByVal pValue As String)
            mLocalizacao = pValue
        End Set
    End Property

    Public Property Reserva() As String
        Get
            Reserva = mReserva
        End Get
        Set(ByVal pValue As String)
            mReserva = pValue
        End Set
    End Property

    Public Property UserID() As String
        Get
            UserID = mUserID
        End Get
        Set(ByVal pValue As String)
            mUserID = pValue
        End Set
    End Property

    Public Property UserPWD() As String
        Get
            UserPWD = mUserPWD
        End Get
        Set(ByVal pValue As String)
            mUserPWD = pValue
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

    ''' <summary>
    ''' Read Retorno after Salva. The result of BuscaChave comes only through its return value.
    ''' </summary>
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        ' The recordset is local and closed before return, so a lookup does not touch any other
        ' state of the object.
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Only the key column is selected because the lookup just tests existence.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT pesCodPessoa FROM PESSOA_PESS WHERE pesCodPessoa = ?", mCodPessoa)
        ' Any row at all means CodPessoa exists.
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oPesPes: BuscaChave")
        ' A failed lookup returns False, so Salva then tries the INSERT, or returns 45 in mode 2.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        ' One lookup result drives both the mode checks and the choice of statement.
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' The checks below exit before writing, so Retorno 15 or 45 means nothing was saved.
        xExiste = BuscaChave()
        ' For example, Salva(1) for a CodPessoa already in the table returns 15 and leaves the row
        ' as it was.
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        ' For example, Salva(2) for a CodPessoa not yet in the table returns 45 without inserting
        ' it.
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        ' Any mode other than 1 or 2 reaches here and writes whichever statement the lookup calls
        ' for.
        If xExiste Then
            ' All 24 non-key columns are overwritten from the fields, and nothing here loads a row
            ' first, so fill every property before updating or stored values are replaced by "" or
            ' 0. The arguments follow the SET order, with CodPessoa last for the WHERE clause.
            sExecParam(fConexao(mvarCn), "UPDATE PESSOA_PESS SET pesNroFilial = ?, pesNomeExtenso = ?, pesNomeReduzido = ?, pesEndRua = ?, pesEndNumero = ?, pesEndComplem = ?, pesEndBairro = ?, pesEndCidade = ?, pesEndEstado = ?, pesEndCEP = ?, pesTelefone = ?, pesRamal = ?, pesFax = ?, pesEmail = ?, pesCandidato = ?, pesTipoPessoa = ?, pesMatrExterna = ?, pesConfidencial = ?, pesTelComercial = ?, pesTelCelular = ?, pesLocalizacao = ?, pesReserva = ?, pesUserId = ?, pesUserPwd = ? WHERE pesCodPessoa = ?", mNroFilial, mNomeExtenso, mNomeReduzido, mEndRua, mEndNumero, mEndComplem, mEndBairro, mEndCidade, mEndEstado, mEndCEP, mTelefone, mRamal, mFax, mEmail, mCandidato, mTipoPessoa, mMatrExterna, mConfidencial, mTelComercial, mTelCelular, mLocalizacao, mReserva, mUserID, mUserPWD, mCodPessoa)
        Else
            ' All 25 columns are written with CodPessoa first, and the argument list follows the
            ' column list. A new column needs a ? and an argument at the same position here and in
            ' the UPDATE.
            sExecParam(fConexao(mvarCn), "INSERT INTO PESSOA_PESS (pesCodPessoa, pesNroFilial, pesNomeExtenso, pesNomeReduzido, pesEndRua, pesEndNumero, pesEndComplem, pesEndBairro, pesEndCidade, pesEndEstado, pesEndCEP, pesTelefone, pesRamal, pesFax, pesEmail, pesCandidato, pesTipoPessoa, pesMatrExterna, pesConfidencial, pesTelComercial, pesTelCelular, pesLocalizacao, pesReserva, pesUserId, pesUserPwd) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodPessoa, mNroFilial, mNomeExtenso, mNomeReduzido, mEndRua, mEndNumero, mEndComplem, mEndBairro, mEndCidade, mEndEstado, mEndCEP, mTelefone, mRamal, mFax, mEmail, mCandidato, mTipoPessoa, mMatrExterna, mConfidencial, mTelComercial, mTelCelular, mLocalizacao, mReserva, mUserID, mUserPWD)
        End If
        ' Reached only when the write returned without raising an error.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        ' CR_TrataErros receives the error with the class and method name, then Retorno becomes 2.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oPesPes: Salva")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Only the recordset is closed; the connection from BD is left to its owner.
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

