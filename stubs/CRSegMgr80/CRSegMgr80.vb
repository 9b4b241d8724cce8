' Stand-in for the suite's security manager CRSegMgr80: the privilege positions, the resources a
' user's profiles grant in a module (RecursoSistema) and a user's profiles (Usuario), read from
' SIS_USUARIO_PERFIL (CodUsuario, CodPerfil) and SIS_PERFIL_RECURSO (CodPerfil, NroModulo,
' CodRecurso, Privilegio, CustomID).
' A privilege is a text of flags, one character per position below: "1" grants, anything else
' denies. Example: "10001" allows access and execution only.
Imports CR77LibLogin

Namespace Global.CRSegMgr80

    ''' <summary>Positions (1-based) in a privilege text. The program names each position in
    ''' several ways; names of one position share its number.</summary>
    Public Enum crEnumPrivilegios
        ' 1: access / read (menus and functions)
        crFuncionalidades = 1
        crEnumPrivAcesso = 1
        crPRIVLeitura = 1
        ' 2: include / alter / save
        crPrivIncluir = 2
        crPrivInclui = 2
        crPrivInclusao = 2
        crPrivInc = 2
        crPrivilIncluir = 2
        crpIncluir = 2
        crINC = 2
        crINCLUI = 2
        cr_Incluir = 2
        cr1Privilegio_Incluir = 2
        crOperInclusao = 2
        I_Incluir = 2
        PodeIncluir = 2
        PWR_INCLUIR = 2
        crPrivAlterar = 2
        crAlt = 2
        priAlterar = 2
        crEnumPrivAlteracao = 2
        crEnumPrivEdicao = 2
        crPriv_Atualizar = 2
        L_Atualizar = 2
        CR_MANUTENCAO = 2
        crGrava = 2
        crIncluir = 2
        Inclusao = 2
        ' 3: delete
        crPrivExcluir = 3
        crPrivExclui = 3
        crPrivExcl = 3
        crPrivExclusao = 3
        crPrivilExcluir = 3
        crPriv_Excluir = 3
        cr_Excluir = 3
        crEXCLUI = 3
        crExc = 3
        I_Excluir = 3
        crEnumPrivExclusao = 3
        Exclusao = 3
        ' 4: print / reports
        crRelatorio = 4
        crPrivImprimir = 4
        crPrivImpr = 4
        crImp = 4
        crImprimir = 4
        ' 5: run processes
        crPrivExecuta = 5
        crPrivExec = 5
    End Enum

    Public Enum crEnumModoBusca
        crOrdMatrBusca = 0
    End Enum

    Public Enum crEnumRetornoBusca
        crBuscaOk = 0
        crBuscaFim = 1
        crBuscaFail = 2
    End Enum

    ''' <summary>The resources a user's profiles grant in one module, one at a time.</summary>
    Public Class RecursoSistema
        Public Property NroModulo As Integer
        Public Property CodUsuario As String = ""
        Public Property CustomID As String = ""
        Public Property Retorno As crEnumRetornoBusca = crEnumRetornoBusca.crBuscaFim
        Public Property ItemID As String = ""
        Public Property PrivilegioIndividual As String = ""

        Private mLinhas As New List(Of String())
        Private mPos As Integer

        ''' <summary>Reads the user's resources of NroModulo and moves to the first.</summary>
        Public Sub BuscaRecurso(ByVal pModo As crEnumModoBusca)
            mLinhas.Clear()
            Try
                Dim rs As ADODB.Recordset = BDAux.BDConsulta(
                    "SELECT R.CodRecurso, R.Privilegio, R.CustomID FROM SIS_PERFIL_RECURSO R" &
                    " INNER JOIN SIS_USUARIO_PERFIL U ON U.CodPerfil = R.CodPerfil" &
                    " WHERE U.CodUsuario = ? AND R.NroModulo = ? ORDER BY R.CodRecurso, R.CodPerfil",
                    UCase(CodUsuario), NroModulo)
                While Not rs.EOF
                    mLinhas.Add(New String() {CStr(rs.Fields("CodRecurso").Value), "" & rs.Fields("Privilegio").Value, "" & rs.Fields("CustomID").Value})
                    rs.MoveNext()
                End While
                rs.Close()
            Catch
                Retorno = crEnumRetornoBusca.crBuscaFail
                Exit Sub
            End Try
            mPos = -1
            BuscaProximo(pModo)
        End Sub

        Public Sub BuscaProximo(ByVal pModo As crEnumModoBusca)
            mPos += 1
            If mPos >= mLinhas.Count Then
                Retorno = crEnumRetornoBusca.crBuscaFim
                ItemID = ""
                PrivilegioIndividual = ""
                Exit Sub
            End If
            ItemID = mLinhas(mPos)(0)
            PrivilegioIndividual = mLinhas(mPos)(1)
            CustomID = mLinhas(mPos)(2)
            Retorno = crEnumRetornoBusca.crBuscaOk
        End Sub
    End Class

    ''' <summary>A user's profiles, one at a time (Retorno 0 while one is current).</summary>
    Public Class Usuario
        Public Property Codigo As String = ""
        Public Property CodPerfil As String = ""
        Public Property Retorno As Integer = 1

        Private mPerfis As New List(Of String)
        Private mPos As Integer

        Public Sub BuscaPerfil(Optional ByVal pOrdenado As Boolean = True)
            mPerfis.Clear()
            Try
                Dim rs As ADODB.Recordset = BDAux.BDConsulta(
                    "SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?" & If(pOrdenado, " ORDER BY CodPerfil", ""), UCase(Codigo))
                While Not rs.EOF
                    mPerfis.Add(CStr(rs.Fields("CodPerfil").Value))
                    rs.MoveNext()
                End While
                rs.Close()
            Catch
                Retorno = 2
                Exit Sub
            End Try
            mPos = -1
            BuscaProximoPerfil()
        End Sub

        Public Sub BuscaProximoPerfil()
            mPos += 1
            If mPos >= mPerfis.Count Then
                Retorno = 1
                CodPerfil = ""
            Else
                CodPerfil = mPerfis(mPos)
                Retorno = 0
            End If
        End Sub
    End Class

End Namespace
