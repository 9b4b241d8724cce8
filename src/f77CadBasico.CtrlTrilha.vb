' Keeps an audit trail of edits to a person's registration record. sSalvaCamposCtrlTrilha copies
' the current oCadPes values into the CtAltCmp snapshot. sComparaCamposCtrlTrilha later compares
' that snapshot field by field against oCadPes and writes one audit entry through
' oAudit.CR_Registra for each value that differs. The snapshot must therefore be taken before the
' edit and the comparison run after it, or the "Ant." (previous) values will be wrong. Two small
' validators reject CPF and PIS strings made of one repeated digit.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports VBLibrary
Imports VBLibrary.Compatibility
Imports VBLibrary.Support
Partial Friend Class f77CadBasico
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' The related forms are held WithEvents so that handlers in this class can react to events
    ''' they raise.
    ''' </summary>
    Private WithEvents CadFunc As f76CadFuncional
    Private WithEvents CadFunc1 As VBLibrary.VB6Form
    Private WithEvents CadExt As f76CadExtensao
    Private WithEvents CadDoc As VBLibrary.VB6Form
    Private WithEvents CadCand As f76CadCandidatoNew
    Private WithEvents CadDep As f76CadDependEdita

    Private WithEvents CadAdmis As f76CadAdmissao
    Private WithEvents CadAdmis1 As VBLibrary.VB6Form

    Private WithEvents CadPrefer As f77CadPreferencias
    Private WithEvents CadPessoalImp As VBLibrary.VB6Form
    Private WithEvents CadFoto As F77CadFoto
    Private WithEvents fCadRV As f77CadRequisVaga

    ''' <summary>
    ''' Returns True only when pCPF equals one of the ten eleven-character strings of a single
    ''' repeated digit. It computes no check digits, so "12345678909" returns False, and so does any
    ''' shorter or punctuated value.
    ''' </summary>
    Private Function fCpfInvalido(ByRef pCPF As Object) As Boolean
        ' The result defaults to True, so Exit Function in a matching case returns True without
        ' reaching the reset to False below.
        fCpfInvalido = True
        Select Case pCPF
            Case "00000000000", "11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777", "88888888888", "99999999999"
                Exit Function
            Case Else
        End Select

        fCpfInvalido = False
    End Function

    ''' <summary>
    ''' Returns True only for the eleven-zero string, and False for every other value.
    ''' </summary>
    Private Function fPisInvalido(ByRef pPIS As Object) As Boolean
        fPisInvalido = True
        Select Case pPIS
            ' The empty branch leaves the True set above as the result.
            Case "00000000000"
                '// PULAR A LINHA DE BAIXO
            Case Else
                fPisInvalido = False
        End Select
    End Function

    ''' <summary>
    ''' For each field, a mismatch between the CtAltCmp snapshot and oCadPes logs a message built as
    ''' "…/Matr: &lt;lMatricula&gt; - &lt;label&gt;/Atual: &lt;current&gt;  Ant.: &lt;snapshot&gt;".
    ''' nNumCampo records which comparison was running so that an error report can name it.
    ''' </summary>
    Private Sub sComparaCamposCtrlTrilha()
        ' Any runtime error jumps to ErrorHand, which reports it and ends the method, so fields
        ' after the failing one are not compared.
        On Error GoTo ErrorHand
        Dim sMsgAudit As String
        Dim nNumCampo As Short

        sMsgAudit = ""
        nNumCampo = 1
        ' Trim affects only the ends of the assembled message; the embedded field values keep
        ' their inner spacing.
        If CtAltCmp.NomeExtenso <> oCadPes.CR_EEMNomeExtenso Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nome/Atual: " & oCadPes.CR_EEMNomeExtenso & "  Ant.: " & CtAltCmp.NomeExtenso
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If


        nNumCampo = 2
        If CtAltCmp.Sexo <> oCadPes.CR_PFISexo Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            ' A sex code of "0" is shown as "Fem." and any other value as "Masc.". For example, a
            ' change from "0" to "1" logs "Atual: Masc.  Ant.: Fem.".
            sMsgAudit = sMsgAudit & " - Sexo/Atual: " & If(oCadPes.CR_PFISexo = "0", "Fem.", "Masc.") & "  Ant.: " & If(CtAltCmp.Sexo = "0", "Fem.", "Masc.")
            oAudit.CR_Registra(sMsgAudit)
        End If

        nNumCampo = 3
        ' The snapshot date is converted with CStr, so the comparison is made on its text form
        ' against the oCadPes value.
        If CStr(CtAltCmp.DataNascimento) <> oCadPes.CR_PFIDataNascimento Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Dt.Nasc./Atual: " & oCadPes.CR_PFIDataNascimento & "  Ant.: " & CtAltCmp.DataNascimento
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 4
        If CtAltCmp.LocaNascimento <> oCadPes.CR_PFILocalNascimento Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Local Nasc./Atual: " & oCadPes.CR_PFILocalNascimento & "  Ant.: " & CtAltCmp.LocaNascimento
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 5
        If CtAltCmp.EstadoNascimento <> oCadPes.CR_PFIEstadoNascimento Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Estado Nasc./Atual: " & oCadPes.CR_PFIEstadoNascimento & "  Ant.: " & CtAltCmp.EstadoNascimento
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 6
        If CtAltCmp.EstadoCivil <> oCadPes.CR_PFIEstadoCivil Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Est.Civil/Atual: " & oCadPes.CR_PFIEstadoCivil & "  Ant.: " & CtAltCmp.EstadoCivil
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 7
        If CtAltCmp.Nacionalidade <> oCadPes.CR_PFINacionalidade Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nacionalidade/Atual: " & oCadPes.CR_PFINacionalidade & "  Ant.: " & CtAltCmp.Nacionalidade
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 8
        If CtAltCmp.GrauInstrucao <> oCadPes.CR_PFIGrauInstrucao Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Grau Instr./Atual: " & oCadPes.CR_PFIGrauInstrucao & "  Ant.: " & CtAltCmp.GrauInstrucao
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 9
        If CtAltCmp.DINumero <> oCadPes.CR_PFIDINumero Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Identidade/Atual: " & oCadPes.CR_PFIDINumero & "  Ant.: " & CtAltCmp.DINumero
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 10
        If CtAltCmp.CPFNumeroDigito <> oCadPes.CR_PFICPFNumeroDigito Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - CPF/Atual: " & oCadPes.CR_PFICPFNumeroDigito & "  Ant.: " & CtAltCmp.CPFNumeroDigito
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 11
        If CtAltCmp.Email <> oCadPes.CR_PESEmail Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Email/Atual: " & oCadPes.CR_PESEmail & "  Ant.: " & CtAltCmp.Email
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 12
        ' For customer ID "CST0042", unless bDadosCadTrilha is True, the method exits after field
        ' 11. In that case reduced name, parents' names, address, escaninho, personal email,
        ' social name and category code are never audited.
        If CR77LibLogin.HSIS.CustomID = "CST0042" And (bDadosCadTrilha = False) Then
            GoTo ErrorHandNoError
        End If

        If CtAltCmp.NomeReduzido <> oCadPes.CR_PESNomeReduzido Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nome Reduzido/Atual: " & oCadPes.CR_PESNomeReduzido & "  Ant.: " & CtAltCmp.NomeReduzido
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 13
        If CtAltCmp.NomePai <> oCadPes.CR_PFINomePai Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nome Pai/Atual: " & oCadPes.CR_PFINomePai & "  Ant.: " & CtAltCmp.NomePai
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 14
        If CtAltCmp.NomeMae <> oCadPes.CR_PFINomeMae Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nome Mãe/Atual: " & oCadPes.CR_PFINomeMae & "  Ant.: " & CtAltCmp.NomeMae
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 15
        If CtAltCmp.Logradouro <> oCadPes.CR_PESEndRua Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nome Logradouro/Atual: " & oCadPes.CR_PESEndRua & "  Ant.: " & CtAltCmp.Logradouro
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 16
        If CtAltCmp.numero <> oCadPes.CR_PESEndNumero Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Nro.Logradour/Atual: " & oCadPes.CR_PESEndNumero & "  Ant.: " & CtAltCmp.numero
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 17
        If CtAltCmp.Complemento <> oCadPes.CR_PESEndComplem Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - Compl.Logradouro/Atual: " & oCadPes.CR_PESEndComplem & "  Ant.: " & CtAltCmp.Complemento
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        nNumCampo = 18
        ' Escaninho is compared only for customer ID "CST0003". The current value is read from
        ' text box txCampo(87), not from oCadPes, while the snapshot side comes from
        ' sMobilityEscaninho.
        If CR77LibLogin.HSIS.CustomID = "CST0003" Then
            If CtAltCmp.Escaninho <> txCampo(87).Text Then
                sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
                sMsgAudit = Trim(sMsgAudit) & " - Escaninho/Atual: " & txCampo(87).Text & "  Ant.: " & CtAltCmp.Escaninho
                oAudit.CR_Registra(Trim(sMsgAudit))
            End If
            nNumCampo = 19
        End If

        nNumCampo = 20
        If CtAltCmp.EmailPessoal <> oCadPes.CR_PESEmailPessoal Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - EmailPessoal/Atual: " & oCadPes.CR_PESEmailPessoal & "  Ant.: " & CtAltCmp.EmailPessoal
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        ' These last two comparisons do not update nNumCampo, so an error in them is reported as
        ' field 20.
        If CtAltCmp.NomeSocial <> oCadPes.CR_pfiNomeSocial Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - NomeSocial/Atual: " & oCadPes.CR_pfiNomeSocial & "  Ant.: " & CtAltCmp.NomeSocial
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

        If CtAltCmp.CodSindCategProf <> oCadPes.CR_pfiCodSindCategProf Then
            sMsgAudit = "Cadastro Pessoal/Dados Pessoais/Edita/Alt.Campo/Matr: " & lMatricula
            sMsgAudit = Trim(sMsgAudit) & " - CodSindCategProf/Atual: " & oCadPes.CR_pfiCodSindCategProf & "  Ant.: " & CtAltCmp.CodSindCategProf
            oAudit.CR_Registra(Trim(sMsgAudit))
        End If

' Shared exit point for a normal finish, for the early skip above and for the Resume after an
' error.
ErrorHandNoError:
        Exit Sub

ErrorHand:
        ' Passes the error number and description along with the number of the field being
        ' compared, for example "Compara Campos Trilha Nr.Campo: 9" if the identity comparison
        ' failed.
        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Compara Campos Trilha Nr.Campo: " & CInt(nNumCampo))
        ' Resume clears the pending error and leaves through the normal exit, so the caller never
        ' receives the exception.
        Resume ErrorHandNoError
    End Sub
    ''' <summary>
    ''' Captures the "before" values that sComparaCamposCtrlTrilha reports as "Ant.". Calling it
    ''' again after an edit overwrites the snapshot, so a later comparison would find no changes.
    ''' </summary>
    Private Sub sSalvaCamposCtrlTrilha()

        With CtAltCmp
            .NomeExtenso = oCadPes.CR_EEMNomeExtenso
            .Sexo = oCadPes.CR_PFISexo
            .DataNascimento = oCadPes.CR_PFIDataNascimento
            .LocaNascimento = oCadPes.CR_PFILocalNascimento
            .EstadoNascimento = oCadPes.CR_PFIEstadoNascimento
            .EstadoCivil = oCadPes.CR_PFIEstadoCivil
            .Nacionalidade = oCadPes.CR_PFINacionalidade
            .GrauInstrucao = oCadPes.CR_PFIGrauInstrucao
            .DINumero = oCadPes.CR_PFIDINumero
            .CPFNumeroDigito = oCadPes.CR_PFICPFNumeroDigito
            .Email = oCadPes.CR_PESEmail
            .EmailPessoal = oCadPes.CR_PESEmailPessoal
            .NomeReduzido = oCadPes.CR_PESNomeReduzido
            .NomePai = oCadPes.CR_PFINomePai
            .NomeMae = oCadPes.CR_PFINomeMae
            .Logradouro = oCadPes.CR_PESEndRua
            .numero = oCadPes.CR_PESEndNumero
            .Complemento = oCadPes.CR_PESEndComplem

            ' Escaninho is taken from sMobilityEscaninho rather than from oCadPes, matching the
            ' text-box source used when it is compared.
            .Escaninho = sMobilityEscaninho
            .NomeSocial = oCadPes.CR_pfiNomeSocial
            .CodSindCategProf = oCadPes.CR_pfiCodSindCategProf

        End With

    End Sub

End Class
