Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One dependant of a person (DEPENDENTE, keyed by depCodPessoa and depNroDepend), with the names of its
''' dependant type (TIPO_DEPEND) and beneficiary type (TIPBENEF) for display. With TotalSet True MontaSet
''' reads every dependant of CodPessoa in number order.
''' Retorno: 0 loaded/saved, 1 none, 2 error, 15 insert of an existing key, 45 update of a missing one.
''' </summary>
Friend Class o76Dependente
    Implements IDisposable

    ''' <summary>
    ''' Connection that every query and statement uses via fConexao; the class never opens or closes
    ''' it. Setting it through BD leaves TotalSet as it was, so a whole-person read needs TotalSet
    ''' True set explicitly.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset from MontaSet, left open so LeProximo can move through it. The next MontaSet or
    ''' Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last MontaSet, LeProximo, BuscaChave caller, Salva or Exclui. ProximoRegistro
    ''' reports its errors only through its own -1 result and leaves this unchanged.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' Starts as False, so MontaSet reads a single dependant unless TotalSet True was set.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' First key column. depCodPessoa with depNroDepend is the pair that BuscaChave, Salva and
    ''' Exclui select by, and depCodPessoa alone is the filter of a whole-set read and of
    ''' ProximoRegistro.
    ''' </summary>
    Private mCodPessoa As Integer
    ''' <summary>
    ''' Starts at 0, and 0 makes Exclui remove every dependant of the person, so it must be set
    ''' before deleting a single one.
    ''' </summary>
    Private mNroDepend As Short
    Private mTipoDepend As String = ""
    Private mNomeDepend As String = ""
    ''' <summary>
    ''' Dates are held as text: sMoveDados fills them through fDataTexto, and Salva passes them
    ''' through fDataParam. The form read back is therefore the form handed over when saving.
    ''' </summary>
    Private mDataNascDep As String = ""
    ''' <summary>
    ''' The Short columns are loaded with fValorCampo and written back by Salva as they stand.
    ''' </summary>
    Private mSexoDepend As Short
    Private mTipoBeneficiario As String = ""
    Private mBenefPenJudic As Short
    Private mBeneficiario As Short
    Private mCPFNumeroDigito As String = ""
    Private mReserva As String = ""
    Private mEstadoCivil As String = ""
    Private mEstudante As Short
    Private mBenefAssMedica As Short
    Private mNomeMae As String = ""
    Private mDataNascMae As String = ""
    Private mDINumero As String = ""
    Private mDIDtEmissao As String = ""
    Private mDIOrgaoEmissor As String = ""
    Private mDIEstado As String = ""
    Private mNroCartNacSaude As String = ""
    Private mNroDeclNascVivo As String = ""
    Private mNroRegIdentCivil As String = ""
    Private mESTpDepESocial As String = ""
    Private mESRICOrgaoEmissor As String = ""
    Private mESRICDtExpedicao As String = ""
    Private mIdPrevind As Short
    Private mIdSegVida As Short
    ''' <summary>
    ''' The only fractional column of the record, kept as Double both on read and on write.
    ''' </summary>
    Private mPercSegVida As Double
    Private mCartAssistMedica As String = ""
    Private mIdDep1 As Short
    Private mIdDep2 As Short
    Private mIdDep3 As Short
    Private mCartAssistOdonto As String = ""
    Private mIdFalecimento As Short
    Private mDtFalecimento As String = ""
    Private mESDepPrevid As Short
    Private mESDepPrevidPermanente As Short
    Private mESDepPrevidIdadeLim As Short
    Private mDataExcAssMedDirf As String = ""
    Private mESPlanPrivSaude As Short
    Private mESIncapFisicaMental As Short
    Private mdepDtCasamento As String = ""
    Private mdepDtTutela As String = ""
    Private mdepDtAdocao As String = ""
    ''' <summary>
    ''' Display-only descriptions taken from the joined TIPO_DEPEND and TIPBENEF tables; Salva never
    ''' writes them.
    ''' </summary>
    Private mTipoDepExt As String = ""
    Private mTpBenefExt As String = ""


    ''' <summary>
    ''' Part of the key. It is also the only filter when MontaSet reads a whole set, and the scope
    ''' of ProximoRegistro.
    ''' </summary>
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    ''' <summary>
    ''' Second part of the key. ProximoRegistro gives the value to use for a new dependant of the
    ''' same person.
    ''' </summary>
    Public Property NroDepend() As Short
        Get
            NroDepend = mNroDepend
        End Get
        Set(ByVal pValue As Short)
            mNroDepend = pValue
        End Set
    End Property

    ''' <summary>
    ''' Code that MontaSet matches against TIPO_DEPEND.tdpTipoDepend to fetch TipoDepExt. A code
    ''' with no match still reads, with an empty description.
    ''' </summary>
    Public Property TipoDepend() As String
        Get
            TipoDepend = mTipoDepend
        End Get
        Set(ByVal pValue As String)
            mTipoDepend = pValue
        End Set
    End Property

    Public Property NomeDepend() As String
        Get
            NomeDepend = mNomeDepend
        End Get
        Set(ByVal pValue As String)
            mNomeDepend = pValue
        End Set
    End Property

    ''' <summary>
    ''' Held as text; sMoveDados and Salva convert it as described for the date fields above.
    ''' </summary>
    Public Property DataNascDep() As String
        Get
            DataNascDep = mDataNascDep
        End Get
        Set(ByVal pValue As String)
            mDataNascDep = pValue
        End Set
    End Property

    Public Property SexoDepend() As Short
        Get
            SexoDepend = mSexoDepend
        End Get
        Set(ByVal pValue As Short)
            mSexoDepend = pValue
        End Set
    End Property

    ''' <summary>
    ''' Code that MontaSet matches against TIPBENEF.cadCodDetAssunto to fetch TpBenefExt. A code
    ''' with no match leaves that description empty.
    ''' </summary>
    Public Property TipoBeneficiario() As String
        Get
            TipoBeneficiario = mTipoBeneficiario
        End Get
        Set(ByVal pValue As String)
            mTipoBeneficiario = pValue
        End Set
    End Property

    Public Property BenefPenJudic() As Short
        Get
            BenefPenJudic = mBenefPenJudic
        End Get
        Set(ByVal pValue As Short)
            mBenefPenJudic = pValue
        End Set
    End Property

    Public Property Beneficiario() As Short
        Get
            Beneficiario = mBeneficiario
        End Get
        Set(ByVal pValue As Short)
            mBeneficiario = pValue
        End Set
    End Property

    Public Property CPFNumeroDigito() As String
        Get
            CPFNumeroDigito = mCPFNumeroDigito
        End Get
        Set(ByVal pValue As String)
            mCPFNumeroDigito = pValue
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

    Public Property EstadoCivil() As String
        Get
            EstadoCivil = mEstadoCivil
        End Get
        Set(ByVal pValue As String)
            mEstadoCivil = pValue
        End Set
    End Property

    Public Property Estudante() As Short
        Get
            Estudante = mEstudante
        End Get
        Set(ByVal pValue As Short)
            mEstudante = pValue
        End Set
    End Property

    Public Property BenefAssMedica() As Short
        Get
            BenefAssMedica = mBenefAssMedica
        End Get
        Set(ByVal pValue As Short)
            mBenefAssMedica = pValue
        End Set
    End Property

    Public Property NomeMae() As String
        Get
            NomeMae = mNomeMae
        End Get
        Set(ByVal pValue As String)
            mNomeMae = pValue
        End Set
    End Property

    Public Property DataNascMae() As String
        Get
            DataNascMae = mDataNascMae
        End Get
        Set(ByVal pValue As String)
            mDataNascMae = pValue
        End Set
    End Property

    Public Property DINumero() As String
        Get
            DINumero = mDINumero
        End Get
        Set(ByVal pValue As String)
            mDINumero = pValue
        End Set
    End Property

    Public Property DIDtEmissao() As String
        Get
            DIDtEmissao = mDIDtEmissao
        End Get
        Set(ByVal pValue As String)
            mDIDtEmissao = pValue
        End Set
    End Property

    Public Property DIOrgaoEmissor() As String
        Get
            DIOrgaoEmissor = mDIOrgaoEmissor
        End Get
        Set(ByVal pValue As String)
            mDIOrgaoEmissor = pValue
        End Set
    End Property

    Public Property DIEstado() As String
        Get
            DIEstado = mDIEstado
        End Get
        Set(ByVal pValue As String)
            mDIEstado = pValue
        End Set
    End Property

    Public Property NroCartNacSaude() As String
        Get
            NroCartNacSaude = mNroCartNacSaude
        End Get
        Set(ByVal pValue As String)
            mNroCartNacSaude = pValue
        End Set
    End Property

    Public Property NroDeclNascVivo() As String
        Get
            NroDeclNascVivo = mNroDeclNascVivo
        End Get
        Set(ByVal pValue As String)
            mNroDeclNascVivo = pValue
        End Set
    End Property

    Public Property NroRegIdentCivil() As String
        Get
            NroRegIdentCivil = mNroRegIdentCivil
        End Get
        Set(ByVal pValue As String)
            mNroRegIdentCivil = pValue
        End Set
    End Property

    Public Property ESTpDepESocial() As String
        Get
            ESTpDepESocial = mESTpDepESocial
        End Get
        Set(ByVal pValue As String)
            mESTpDepESocial = pValue
        End Set
    End Property

    Public Property ESRICOrgaoEmissor() As String
        Get
            ESRICOrgaoEmissor = mESRICOrgaoEmissor
        End Get
        Set(ByVal pValue As String)
            mESRICOrgaoEmissor = pValue
        End Set
    End Property

    Public Property ESRICDtExpedicao() As String
        Get
            ESRICDtExpedicao = mESRICDtExpedicao
        End Get
        Set(ByVal pValue As String)
            mESRICDtExpedicao = pValue
        End Set
    End Property

    Public Property IdPrevind() As Short
        Get
            IdPrevind = mIdPrevind
        End Get
        Set(ByVal pValue As Short)
            mIdPrevind = pValue
        End Set
    End Property

    Public Property IdSegVida() As Short
        Get
            IdSegVida = mIdSegVida
        End Get
        Set(ByVal pValue As Short)
            mIdSegVida = pValue
        End Set
    End Property

    Public Property PercSegVida() As Double
        Get
            PercSegVida = mPercSegVida
        End Get
        Set(ByVal pValue As Double)
            mPercSegVida = pValue
        End Set
    End Property

    Public Property CartAssistMedica() As String
        Get
            CartAssistMedica = mCartAssistMedica
        End Get
        Set(ByVal pValue As String)
            mCartAssistMedica = pValue
        End Set
    End Property

    Public Property IdDep1() As Short
        Get
            IdDep1 = mIdDep1
        End Get
        Set(ByVal pValue As Short)
            mIdDep1 = pValue
        End Set
    End Property

    Public Property IdDep2() As Short
        Get
            IdDep2 = mIdDep2
        End Get
        Set(ByVal pValue As Short)
            mIdDep2 = pValue
        End Set
    End Property

    Public Property IdDep3() As Short
        Get
            IdDep3 = mIdDep3
        End Get
        Set(ByVal pValue As Short)
            mIdDep3 = pValue
        End Set
    End Property

    Public Property CartAssistOdonto() As String
        Get
            CartAssistOdonto = mCartAssistOdonto
        End Get
        Set(ByVal pValue As String)
            mCartAssistOdonto = pValue
        End Set
    End Property

    Public Property IdFalecimento() As Short
        Get
            IdFalecimento = mIdFalecimento
        End Get
        Set(ByVal pValue As Short)
            mIdFalecimento = pValue
        End Set
    End Property

    Public Property DtFalecimento() As String
        Get
            DtFalecimento = mDtFalecimento
        End Get
        Set(ByVal pValue As String)
            mDtFalecimento = pValue
        End Set
    End Property

    Public Property ESDepPrevid() As Short
        Get
            ESDepPrevid = mESDepPrevid
        End Get
        Set(ByVal pValue As Short)
            mESDepPrevid = pValue
        End Set
    End Property

    Public Property ESDepPrevidPermanente() As Short
        Get
            ESDepPrevidPermanente = mESDepPrevidPermanente
        End Get
        Set(ByVal pValue As Short)
            mESDepPrevidPermanente = pValue
        End Set
    End Property

    Public Property ESDepPrevidIdadeLim() As Short
        Get
            ESDepPrevidIdadeLim = mESDepPrevidIdadeLim
        End Get
        Set(ByVal pValue As Short)
            mESDepPrevidIdadeLim = pValue
        End Set
    End Property

    Public Property DataExcAssMedDirf() As String
        Get
            DataExcAssMedDirf = mDataExcAssMedDirf
        End Get
        Set(ByVal pValue As String)
            mDataExcAssMedDirf = pValue
        End Set
    End Property

    Public Property ESPlanPrivSaude() As Short
        Get
            ESPlanPrivSaude = mESPlanPrivSaude
        End Get
        Set(ByVal pValue As Short)
            mESPlanPrivSaude = pValue
        End Set
    End Property

    Public Property ESIncapFisicaMental() As Short
        Get
            ESIncapFisicaMental = mESIncapFisicaMental
        End Get
        Set(ByVal pValue As Short)
            mESIncapFisicaMental = pValue
        End Set
    End Property

    Public Property depDtCasamento() As String
        Get
            depDtCasamento = mdepDtCasamento
        End Get
        Set(ByVal pValue As String)
            mdepDtCasamento = pValue
        End Set
    End Property

    Public Property depDtTutela() As String
        Get
            depDtTutela = mdepDtTutela
        End Get
        Set(ByVal pValue As String)
            mdepDtTutela = pValue
        End Set
    End Property

    Public Property depDtAdocao() As String
        Get
            depDtAdocao = mdepDtAdocao
        End Get
        Set(ByVal pValue As String)
            mdepDtAdocao = pValue
        End Set
    End Property

    ''' <summary>
    ''' Filled only by sMoveDados from tdpDescTpDepend. A value set here is replaced on the next
    ''' read and never reaches the database.
    ''' </summary>
    Public Property TipoDepExt() As String
        Get
            TipoDepExt = mTipoDepExt
        End Get
        Set(ByVal pValue As String)
            mTipoDepExt = pValue
        End Set
    End Property

    ''' <summary>
    ''' Filled only from cadDenominacao of TIPBENEF; like TipoDepExt, it is not saved.
    ''' </summary>
    Public Property TpBenefExt() As String
        Get
            TpBenefExt = mTpBenefExt
        End Get
        Set(ByVal pValue As String)
            mTpBenefExt = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (CodPessoa); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        ' An earlier set is closed first, so each call restarts from the first matching dependant.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' The LEFT JOINs keep dependants whose type or beneficiary code has no description row;
        ' those two columns then come back Null. DEPENDENTE.* supplies every dep column that
        ' sMoveDados reads, so a renamed or dropped column makes sMoveDados fail with Retorno 2.
        xSQL = "SELECT DEPENDENTE.*, tdpDescTpDepend, cadDenominacao FROM DEPENDENTE LEFT JOIN TIPO_DEPEND ON tdpTipoDepend = depTipoDepend LEFT JOIN TIPBENEF ON cadCodDetAssunto = depTipoBeneficiario"
        If mvarTotalSet Then
            ' Example: CodPessoa 10 with dependants 1, 2 and 4 gives three rows in that order.
            ' MontaSet loads 1, two LeProximo calls load 2 and 4, and a third sets Retorno 1.
            xSQL = xSQL & " WHERE DEPENDENTE.depCodPessoa = ?"
            xSQL = xSQL & " ORDER BY DEPENDENTE.depCodPessoa, DEPENDENTE.depNroDepend"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodPessoa)
        Else
            ' Single read: both key values must match, so at most one row comes back.
            xSQL = xSQL & " WHERE DEPENDENTE.depCodPessoa = ? AND DEPENDENTE.depNroDepend = ?"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodPessoa, mNroDepend)
        End If
        ' With no row, Retorno is 1 and the fields keep the caller's values, including the key.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76Dependente: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        On Error Resume Next
        ' Without a set from MontaSet there is nothing to move through, so the walk reports its
        ' end instead of raising.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        ' At the end the fields keep the last dependant read; Retorno 0 is set only by sMoveDados.
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
    End Sub

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Existence test on the two-column key; the parameters go in placeholder order CodPessoa,
        ' NroDepend.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT depCodPessoa, depNroDepend FROM DEPENDENTE WHERE depCodPessoa = ? AND depNroDepend = ?", mCodPessoa, mNroDepend)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76Dependente: BuscaChave")
        ' An error counts as not found, so Salva goes on to the INSERT.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' Example: pModo 1 for an existing dependant stops with 15, and pModo 2 for a missing one
        ' stops with 45. Any other mode updates or inserts as BuscaChave found. Nothing is written
        ' in the two refused cases.
        xExiste = BuscaChave()
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        If xExiste Then
            ' 43 SET values come first, then the two keys for WHERE: 45 parameters matching the
            ' placeholders one for one, with every date passed through fDataParam. The key columns
            ' are not changed by an update. A new column has to be added here and in the INSERT,
            ' each time at the same position as its placeholder.
            sExecParam(fConexao(mvarCn), "UPDATE DEPENDENTE SET depTipoDepend = ?, depNomeDepend = ?, depDataNascDep = ?, depSexoDepend = ?, depTipoBeneficiario = ?, depBenefPenJudic = ?, depBeneficiario = ?, depCPFNumeroDigito = ?, depReserva = ?, depEstadoCivil = ?, depEstudante = ?, depBenefAssMedica = ?, depNomeMae = ?, depDataNascMae = ?, depDINumero = ?, depDIDtEmissao = ?, depDIOrgaoEmissor = ?, depDIEstado = ?, depNroCartNacSaude = ?, depNroDeclNascVivo = ?, depNroRegIdentCivil = ?, depESTpDepESocial = ?, depESRICOrgaoEmissor = ?, depESRICDtExpedicao = ?, depIdPrevind = ?, depIdSegVida = ?, depPercSegVida = ?, depCartAssistMedica = ?, depIdDep1 = ?, depIdDep2 = ?, depIdDep3 = ?, depCartAssistOdonto = ?, depIdFalecimento = ?, depDtFalecimento = ?, depESDepPrevid = ?, depESDepPrevidPermanente = ?, depESDepPrevidIdadeLim = ?, depDataExcAssMedDirf = ?, depESPlanPrivSaude = ?, depESIncapFisicaMental = ?, depDtCasamento = ?, depDtTutela = ?, depDtAdocao = ? WHERE depCodPessoa = ? AND depNroDepend = ?", mTipoDepend, mNomeDepend, fDataParam(mDataNascDep), mSexoDepend, mTipoBeneficiario, mBenefPenJudic, mBeneficiario, mCPFNumeroDigito, mReserva, mEstadoCivil, mEstudante, mBenefAssMedica, mNomeMae, fDataParam(mDataNascMae), mDINumero, fDataParam(mDIDtEmissao), mDIOrgaoEmissor, mDIEstado, mNroCartNacSaude, mNroDeclNascVivo, mNroRegIdentCivil, mESTpDepESocial, mESRICOrgaoEmissor, fDataParam(mESRICDtExpedicao), mIdPrevind, mIdSegVida, mPercSegVida, mCartAssistMedica, mIdDep1, mIdDep2, mIdDep3, mCartAssistOdonto, mIdFalecimento, fDataParam(mDtFalecimento), mESDepPrevid, mESDepPrevidPermanente, mESDepPrevidIdadeLim, fDataParam(mDataExcAssMedDirf), mESPlanPrivSaude, mESIncapFisicaMental, fDataParam(mdepDtCasamento), fDataParam(mdepDtTutela), fDataParam(mdepDtAdocao), mCodPessoa, mNroDepend)
        Else
            ' Same values as the UPDATE, but with the key first and in column-list order, 45 in
            ' all. TipoDepExt and TpBenefExt have no column and are not written.
            sExecParam(fConexao(mvarCn), "INSERT INTO DEPENDENTE (depCodPessoa, depNroDepend, depTipoDepend, depNomeDepend, depDataNascDep, depSexoDepend, depTipoBeneficiario, depBenefPenJudic, depBeneficiario, depCPFNumeroDigito, depReserva, depEstadoCivil, depEstudante, depBenefAssMedica, depNomeMae, depDataNascMae, depDINumero, depDIDtEmissao, depDIOrgaoEmissor, depDIEstado, depNroCartNacSaude, depNroDeclNascVivo, depNroRegIdentCivil, depESTpDepESocial, depESRICOrgaoEmissor, depESRICDtExpedicao, depIdPrevind, depIdSegVida, depPercSegVida, depCartAssistMedica, depIdDep1, depIdDep2, depIdDep3, depCartAssistOdonto, depIdFalecimento, depDtFalecimento, depESDepPrevid, depESDepPrevidPermanente, depESDepPrevidIdadeLim, depDataExcAssMedDirf, depESPlanPrivSaude, depESIncapFisicaMental, depDtCasamento, depDtTutela, depDtAdocao) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodPessoa, mNroDepend, mTipoDepend, mNomeDepend, fDataParam(mDataNascDep), mSexoDepend, mTipoBeneficiario, mBenefPenJudic, mBeneficiario, mCPFNumeroDigito, mReserva, mEstadoCivil, mEstudante, mBenefAssMedica, mNomeMae, fDataParam(mDataNascMae), mDINumero, fDataParam(mDIDtEmissao), mDIOrgaoEmissor, mDIEstado, mNroCartNacSaude, mNroDeclNascVivo, mNroRegIdentCivil, mESTpDepESocial, mESRICOrgaoEmissor, fDataParam(mESRICDtExpedicao), mIdPrevind, mIdSegVida, mPercSegVida, mCartAssistMedica, mIdDep1, mIdDep2, mIdDep3, mCartAssistOdonto, mIdFalecimento, fDataParam(mDtFalecimento), mESDepPrevid, mESDepPrevidPermanente, mESDepPrevidIdadeLim, fDataParam(mDataExcAssMedDirf), mESPlanPrivSaude, mESIncapFisicaMental, fDataParam(mdepDtCasamento), fDataParam(mdepDtTutela), fDataParam(mdepDtAdocao))
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76Dependente: Salva")
        mvarRetorno = 2
    End Sub

    ''' <summary>Highest NroDepend of the set plus one; 1 for an empty set.</summary>
    Public Function ProximoRegistro() As Short
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' MAX over the person's rows. With no dependants the aggregate still returns one row whose
        ' M is Null, which the next test handles.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT MAX(depNroDepend) AS M FROM DEPENDENTE WHERE depCodPessoa = ?", mCodPessoa)
        ' Example: dependants 1, 2 and 5 give MAX 5 and a result of 6, so gaps in the numbering
        ' are not reused. A person with no dependants gives 1.
        If xDset.EOF OrElse IsDBNull(xDset.Fields("M").Value) Then
            ProximoRegistro = 1
        Else
            ' The result is a Short, so a MAX of 32767 cannot take one more and goes to the error
            ' path, giving -1.
            ProximoRegistro = xDset.Fields("M").Value + 1
        End If
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76Dependente: ProximoRegistro")
        ' -1 is the error result; Retorno is not touched here.
        ProximoRegistro = -1
    End Function

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' Every column named in this routine must come back from the SELECT of MontaSet:
        ' DEPENDENTE.* supplies the dep columns, and the joins supply the two descriptions.
        mCodPessoa = fValorCampo(mvarDset.Fields("depCodPessoa").Value, True)
        mNroDepend = fValorCampo(mvarDset.Fields("depNroDepend").Value, True)
        ' Prefixing "" turns a Null text column into an empty string instead of raising.
        mTipoDepend = "" & mvarDset.Fields("depTipoDepend").Value
        mNomeDepend = "" & mvarDset.Fields("depNomeDepend").Value
        ' Each date column goes through fDataTexto into the text form the date fields hold.
        mDataNascDep = fDataTexto(mvarDset.Fields("depDataNascDep").Value)
        mSexoDepend = fValorCampo(mvarDset.Fields("depSexoDepend").Value, True)
        mTipoBeneficiario = "" & mvarDset.Fields("depTipoBeneficiario").Value
        mBenefPenJudic = fValorCampo(mvarDset.Fields("depBenefPenJudic").Value, True)
        mBeneficiario = fValorCampo(mvarDset.Fields("depBeneficiario").Value, True)
        mCPFNumeroDigito = "" & mvarDset.Fields("depCPFNumeroDigito").Value
        mReserva = "" & mvarDset.Fields("depReserva").Value
        mEstadoCivil = "" & mvarDset.Fields("depEstadoCivil").Value
        mEstudante = fValorCampo(mvarDset.Fields("depEstudante").Value, True)
        mBenefAssMedica = fValorCampo(mvarDset.Fields("depBenefAssMedica").Value, True)
        mNomeMae = "" & mvarDset.Fields("depNomeMae").Value
        mDataNascMae = fDataTexto(mvarDset.Fields("depDataNascMae").Value)
        mDINumero = "" & mvarDset.Fields("depDINumero").Value
        mDIDtEmissao = fDataTexto(mvarDset.Fields("depDIDtEmissao").Value)
        mDIOrgaoEmissor = "" & mvarDset.Fields("depDIOrgaoEmissor").Value
        mDIEstado = "" & mvarDset.Fields("depDIEstado").Value
        mNroCartNacSaude = "" & mvarDset.Fields("depNroCartNacSaude").Value
        mNroDeclNascVivo = "" & mvarDset.Fields("depNroDeclNascVivo").Value
        mNroRegIdentCivil = "" & mvarDset.Fields("depNroRegIdentCivil").Value
        mESTpDepESocial = "" & mvarDset.Fields("depESTpDepESocial").Value
        mESRICOrgaoEmissor = "" & mvarDset.Fields("depESRICOrgaoEmissor").Value
        mESRICDtExpedicao = fDataTexto(mvarDset.Fields("depESRICDtExpedicao").Value)
        mIdPrevind = fValorCampo(mvarDset.Fields("depIdPrevind").Value, True)
        mIdSegVida = fValorCampo(mvarDset.Fields("depIdSegVida").Value, True)
        mPercSegVida = fValorCampo(mvarDset.Fields("depPercSegVida").Value, True)
        mCartAssistMedica = "" & mvarDset.Fields("depCartAssistMedica").Value
        mIdDep1 = fValorCampo(mvarDset.Fields("depIdDep1").Value, True)
        mIdDep2 = fValorCampo(mvarDset.Fields("depIdDep2").Value, True)
        mIdDep3 = fValorCampo(mvarDset.Fields("depIdDep3").Value, True)
        mCartAssistOdonto = "" & mvarDset.Fields("depCartAssistOdonto").Value
        mIdFalecimento = fValorCampo(mvarDset.Fields("depIdFalecimento").Value, True)
        mDtFalecimento = fDataTexto(mvarDset.Fields("depDtFalecimento").Value)
        mESDepPrevid = fValorCampo(mvarDset.Fields("depESDepPrevid").Value, True)
        mESDepPrevidPermanente = fValorCampo(mvarDset.Fields("depESDepPrevidPermanente").Value, True)
        mESDepPrevidIdadeLim = fValorCampo(mvarDset.Fields("depESDepPrevidIdadeLim").Value, True)
        mDataExcAssMedDirf = fDataTexto(mvarDset.Fields("depDataExcAssMedDirf").Value)
        mESPlanPrivSaude = fValorCampo(mvarDset.Fields("depESPlanPrivSaude").Value, True)
        mESIncapFisicaMental = fValorCampo(mvarDset.Fields("depESIncapFisicaMental").Value, True)
        mdepDtCasamento = fDataTexto(mvarDset.Fields("depDtCasamento").Value)
        mdepDtTutela = fDataTexto(mvarDset.Fields("depDtTutela").Value)
        mdepDtAdocao = fDataTexto(mvarDset.Fields("depDtAdocao").Value)
        ' Null here when the type or beneficiary code had no matching description row; the ""
        ' prefix then leaves the field empty.
        mTipoDepExt = "" & mvarDset.Fields("tdpDescTpDepend").Value
        mTpBenefExt = "" & mvarDset.Fields("cadDenominacao").Value

        ' Reached only when every column was read. A failure part way leaves the earlier fields
        ' already holding the new row's values, with Retorno 2.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76Dependente: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>Removes dependant NroDepend of CodPessoa; with NroDepend 0, every dependant of CodPessoa.</summary>
    Public Sub Exclui()
        On Error GoTo TrataErro
        ' Example: CodPessoa 10 with NroDepend 0 deletes all of person 10's dependants, while
        ' NroDepend 3 deletes only that one.
        If mNroDepend = 0 Then
            sExecParam(fConexao(mvarCn), "DELETE FROM DEPENDENTE WHERE depCodPessoa = ?", mCodPessoa)
        Else
            sExecParam(fConexao(mvarCn), "DELETE FROM DEPENDENTE WHERE depCodPessoa = ? AND depNroDepend = ?", mCodPessoa, mNroDepend)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76Dependente: Exclui")
        mvarRetorno = 2
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        ' Only the recordset is closed; the connection given through BD stays open for the caller.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

