Option Strict Off
Option Explicit On

''' <summary>
''' One person's preferences (PESSOA_PREFERENCIA), carried between o77CadPreferencias and its screen.
''' CodPessoa 0 means no saved record.
''' </summary>
Friend Class o77Preferencias

    ''' <summary>
    ''' Values are carried as given, with no database access and no range check. A new object has
    ''' CodPessoa 0, blank texts and sizes of 0.
    ''' </summary>
    Private mCodPessoa As Integer
    ''' <summary>
    ''' The five free-text fields start blank, so they hold Nothing only if a caller assigns it.
    ''' </summary>
    Private mHobbies As String = ""
    Private mPreferencias As String = ""
    Private mReconhecimento As String = ""
    Private mRestricoes As String = ""
    Private mSugestoes As String = ""
    ''' <summary>
    ''' The sizes are whole numbers in a Short, up to 32767. Any Short, including a negative one, is
    ''' accepted, and 0 remains until a value is set.
    ''' </summary>
    Private mTamCalcado As Short
    Private mTamCamisa As Short
    Private mTamCalca As Short

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property Hobbies() As String
        Get
            Hobbies = mHobbies
        End Get
        Set(ByVal pValue As String)
            mHobbies = pValue
        End Set
    End Property

    Public Property Preferencias() As String
        Get
            Preferencias = mPreferencias
        End Get
        Set(ByVal pValue As String)
            mPreferencias = pValue
        End Set
    End Property

    Public Property Reconhecimento() As String
        Get
            Reconhecimento = mReconhecimento
        End Get
        Set(ByVal pValue As String)
            mReconhecimento = pValue
        End Set
    End Property

    Public Property Restricoes() As String
        Get
            Restricoes = mRestricoes
        End Get
        Set(ByVal pValue As String)
            mRestricoes = pValue
        End Set
    End Property

    Public Property Sugestoes() As String
        Get
            Sugestoes = mSugestoes
        End Get
        Set(ByVal pValue As String)
            mSugestoes = pValue
        End Set
    End Property

    Public Property TamCalcado() As Short
        Get
            TamCalcado = mTamCalcado
        End Get
        Set(ByVal pValue As Short)
            mTamCalcado = pValue
        End Set
    End Property

    Public Property TamCamisa() As Short
        Get
            TamCamisa = mTamCamisa
        End Get
        Set(ByVal pValue As Short)
            mTamCamisa = pValue
        End Set
    End Property

    ''' <summary>
    ''' Like the other two sizes, TamCalca is a plain Short that is stored without any check.
    ''' </summary>
    Public Property TamCalca() As Short
        Get
            TamCalca = mTamCalca
        End Get
        Set(ByVal pValue As Short)
            mTamCalca = pValue
        End Set
    End Property

End Class
