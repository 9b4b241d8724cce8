' Holds the settings of one email type in memory: codes, a description, signature and flag values,
' an attachment and ten text slots. Nothing here reads from or writes to a database, so the values
' come from and go to whatever code uses the object. Every string field starts as "" in the
' constructor, so reading a text property before it is set never returns Nothing. The numeric
' fields start at 0. The only conversion happens in TipoEmail, which is stored as a Short but
' exchanged as a String.
Option Strict On
Option Explicit On
Imports ADODB
Public Class o77CadastroEmail
    Const ctObj As String = "o77CadastroEmail"
    Private mCodTipoEmail As String
    Private mDescricao As String
    Private mCodEmailCorp As String
    Private mCodAssinatura As Integer
    Private mTipoEmail As Short
    Private mHabilitado As Short
    Private mAutomatico As Short
    Private mAnexoEmail As String
    Private mTextoEmail1 As String
    Private mTextoEmail2 As String
    Private mTextoEmail3 As String
    Private mTextoEmail4 As String
    Private mTextoEmail5 As String
    Private mTextoEmail6 As String
    Private mTextoEmail7 As String
    Private mTextoEmail8 As String
    Private mTextoEmail9 As String
    Private mTextoEmail10 As String
    ''' <summary>
    ''' Setting every string field to "" lets callers concatenate or compare the values without
    ''' checking for Nothing. CodAssinatura, TipoEmail, Habilitado and Automatico keep their default
    ''' of 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mCodTipoEmail = ""
        mDescricao = ""
        mCodEmailCorp = ""
        mAnexoEmail = ""
        mTextoEmail1 = ""
        mTextoEmail2 = ""
        mTextoEmail3 = ""
        mTextoEmail4 = ""
        mTextoEmail5 = ""
        mTextoEmail6 = ""
        mTextoEmail7 = ""
        mTextoEmail8 = ""
        mTextoEmail9 = ""
        mTextoEmail10 = ""
    End Sub
    Public Property CodTipoEmail() As String
        Get
            CodTipoEmail = mCodTipoEmail
        End Get
        Set(ByVal Value As String)
            mCodTipoEmail = Value
        End Set
    End Property
    Public Property Descricao() As String
        Get
            Descricao = mDescricao
        End Get
        Set(ByVal Value As String)
            mDescricao = Value
        End Set
    End Property
    Public Property CodEmailCorp() As String
        Get
            CodEmailCorp = mCodEmailCorp
        End Get
        Set(ByVal Value As String)
            mCodEmailCorp = Value
        End Set
    End Property
    Public Property CodAssinatura() As Integer
        Get
            CodAssinatura = mCodAssinatura
        End Get
        Set(ByVal Value As Integer)
            mCodAssinatura = Value
        End Set
    End Property
    ''' <summary>
    ''' The property is exposed as text but kept as a number, so the value passes through CShort on
    ''' the way in and CStr on the way out.
    ''' </summary>
    Public Property TipoEmail() As String
        Get
            ' Before any assignment this returns "0", because the underlying Short starts at 0.
            TipoEmail = CStr(mTipoEmail)
        End Get
        Set(ByVal Value As String)
            ' CShort parses the text as a number and rounds it, so "3" is stored as 3 and "3.6" as
            ' 4. An empty or non-numeric string throws an InvalidCastException, and a value
            ' outside the Short range throws an OverflowException.
            mTipoEmail = CShort(Value)
        End Set
    End Property
    Public Property Habilitado() As Short
        Get
            Habilitado = mHabilitado
        End Get
        Set(ByVal Value As Short)
            mHabilitado = Value
        End Set
    End Property
    Public Property Automatico() As Short
        Get
            Automatico = mAutomatico
        End Get
        Set(ByVal Value As Short)
            mAutomatico = Value
        End Set
    End Property
    Public Property AnexoEmail() As String
        Get
            AnexoEmail = mAnexoEmail
        End Get
        Set(ByVal Value As String)
            mAnexoEmail = Value
        End Set
    End Property
    ''' <summary>
    ''' The ten TextoEmail properties are independent slots with no length limit or joining logic
    ''' here. Each one returns exactly what was last assigned, or "" if it was never set.
    ''' </summary>
    Public Property TextoEmail1() As String
        Get
            TextoEmail1 = mTextoEmail1
        End Get
        Set(ByVal Value As String)
            mTextoEmail1 = Value
        End Set
    End Property
    Public Property TextoEmail2() As String
        Get
            TextoEmail2 = mTextoEmail2
        End Get
        Set(ByVal Value As String)
            mTextoEmail2 = Value
        End Set
    End Property
    Public Property TextoEmail3() As String
        Get
            TextoEmail3 = mTextoEmail3
        End Get
        Set(ByVal Value As String)
            mTextoEmail3 = Value
        End Set
    End Property
    Public Property TextoEmail4() As String
        Get
            TextoEmail4 = mTextoEmail4
        End Get
        Set(ByVal Value As String)
            mTextoEmail4 = Value
        End Set
    End Property
    Public Property TextoEmail5() As String
        Get
            TextoEmail5 = mTextoEmail5
        End Get
        Set(ByVal Value As String)
            mTextoEmail5 = Value
        End Set
    End Property
    Public Property TextoEmail6() As String
        Get
            TextoEmail6 = mTextoEmail6
        End Get
        Set(ByVal Value As String)
            mTextoEmail6 = Value
        End Set
    End Property
    Public Property TextoEmail7() As String
        Get
            TextoEmail7 = mTextoEmail7
        End Get
        Set(ByVal Value As String)
            mTextoEmail7 = Value
        End Set
    End Property
    Public Property TextoEmail8() As String
        Get
            TextoEmail8 = mTextoEmail8
        End Get
        Set(ByVal Value As String)
            mTextoEmail8 = Value
        End Set
    End Property
    Public Property TextoEmail9() As String
        Get
            TextoEmail9 = mTextoEmail9
        End Get
        Set(ByVal Value As String)
            mTextoEmail9 = Value
        End Set
    End Property
    Public Property TextoEmail10() As String
        Get
            TextoEmail10 = mTextoEmail10
        End Get
        Set(ByVal Value As String)
            mTextoEmail10 = Value
        End Set
    End Property
End Class
