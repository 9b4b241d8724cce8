' Part of the stand-in for the suite's CR77Lib: the routines kept from older suite versions
' (CRObsoletas) and the error numbers of the data classes (CR_MsgID).
Imports CR77LibLogin

Namespace Global.CRObsoletas
    Public Module CRObsoletasModule
        ''' <summary>Parameter 4 of the global parameters (salary table by union), kept by the screens.</summary>
        Public P_tbsParGbl4 As Short

        ''' <summary>Empties an MSFlexGrid-like grid down to its fixed rows.</summary>
        Public Sub CR_sLimpaGrid(ByVal pGrid As Object)
            pGrid.Rows = pGrid.FixedRows + 1
            For c As Integer = 0 To pGrid.Cols - 1
                pGrid.TextMatrix(pGrid.FixedRows, c) = ""
            Next
        End Sub

        ''' <summary>Fills a list with "code - name" of the companies the user may use, ticking pCodEmpresa.</summary>
        Public Sub CR_sCarregaEmpresasLstBox(ByVal pLista As Object, ByVal pUsuario As String, ByVal pNivel As Integer, ByVal pCodEmpresa As String)
            pLista.Clear()
            Dim sql As String = "SELECT empCodEmpresa, empRazaoSocial FROM EMPRESA"
            Dim l As List(Of Object())
            If pNivel = 0 OrElse Global.CR77Lib.o77CRLib.N("SELECT COUNT(*) FROM SIS_PERFIL_FILIAL WHERE CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?)", UCase(pUsuario)) = 0 Then
                l = Global.CR77Lib.o77CRLib.Linhas(sql & " ORDER BY empCodEmpresa")
            Else
                l = Global.CR77Lib.o77CRLib.Linhas(sql & " WHERE empCodEmpresa IN (SELECT CodEmpresa FROM SIS_PERFIL_FILIAL WHERE CodPerfil IN" &
                                                   " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?)) ORDER BY empCodEmpresa", UCase(pUsuario))
            End If
            For Each r In l
                pLista.AddItem(Global.CR77Lib.o77CRLib.S(r(0)) & " - " & Global.CR77Lib.o77CRLib.S(r(1)))
                If Trim(Global.CR77Lib.o77CRLib.S(r(0))) = Trim(pCodEmpresa) Then pLista.Selected(pLista.NewIndex) = True
            Next
        End Sub

        ''' <summary>Inserts the MATRICULA_EXTERNA row described by a TD_MatrExterna (CodEmp, FilChave,
        ''' Filial, Agrup, Cand, NroMatr, CodPessoa, Nome). 0 when written, else the error number.</summary>
        Public Function CR_fIncluiMatricExt(ByRef pMT As Object) As Integer
            Try
                BDAux.BDConsulta("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteNroFilial, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso)" &
                                 " VALUES (?, ?, ?, ?, ?, ?, ?, ?)", CStr(pMT.CodEmp), CInt(pMT.FilChave), CInt(pMT.Filial), CStr(pMT.Agrup), CInt(pMT.Cand),
                                 CInt(pMT.NroMatr), CInt(pMT.CodPessoa), CStr(pMT.Nome))
                Return 0
            Catch ex As Exception
                Global.CR77Lib.cErr.CR_Log("CR_fIncluiMatricExt", ex.Message)
                Return If(Err.Number <> 0, Err.Number, 1)
            End Try
        End Function
    End Module
End Namespace

Namespace Global.CR_MsgID
    ''' <summary>Error numbers the data classes show through oErr.CR_ExibeErros (texts in SIS_MENSAGEM).</summary>
    Public Module CR_MsgIDModule
        Public Const CRErr_ConexaoNaoAberta As Integer = 1002
        Public Const CRErr_ErroSQLTraduz As Integer = 1019
        Public Const CRErr_MetodoBuscaChave As Integer = 1020
        Public Const CRErr_RegExisteGrava As Integer = 1021
    End Module
End Namespace
