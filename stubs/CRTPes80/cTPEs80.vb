' Stand-in for the non-control part of CRTPes80 (suite person-type library): the module cTPEs80
' (imported by sLoteInfoAdm, nothing of it is called) and the enumerations of person kind,
' registration kind and the load mode of the CRTPES person-type list.
Namespace CRTPes80

    Public Module cTPEs80
    End Module

    ''' <summary>Natural (1) or legal (2) person, as PesFisJur stores it.</summary>
    Public Enum crEnumPessoa
        I_Pessoa_Fisica = 1
        I_Pessoa_Juridica = 2
    End Enum

    ''' <summary>Normal (1) or reduced (2) registration, as PesFisCadastro stores it.</summary>
    Public Enum crEnumCadastro
        I_Cadastro_Normal = 1
        I_Cadastro_Reduzido = 2
    End Enum

    ''' <summary>What the CRTPES list loads: every person type of TIPO_PESSOA.</summary>
    Public Enum crEnumTPESModoCarga
        crTPEModoComTipoPessoa = 1
    End Enum

End Namespace
