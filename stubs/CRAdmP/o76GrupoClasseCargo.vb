' Stand-in for CRAdmP (suite job and salary administration library): o76GrupoClasseCargo, the
' activity group and class of a job (CES_CLASSE_CARGO, CES_GRUPO_ATIVIDADE), and
' o76TabelaSalarial, a salary table (RGL_TABELA_SALARIAL) and its levels for a class
' (RGL_TABELA_SALARIAL_NIVEL). Retorno: 0 found, 1 not found, 2 error.
Namespace CRAdmP

    Public Enum crEnumTBSModoMontaSet
        e0tbsSemDatas = 0
    End Enum

    Public Class o76GrupoClasseCargo

        Public TipoBanco As Integer
        Public BD As ADODB.Connection
        Public CodEmpresa As String = ""
        Public CodCargo As String = ""
        Public CodGrupo As String = ""
        Public CodClasse As String = ""
        Public Denominacao As String = ""
        Public Retorno As Short

        ''' <summary>Group and class of job CodCargo (of group CodGrupo when given) and the group's name.</summary>
        Public Sub LocalizaCargo()
            Try
                Dim sSql As String = "SELECT CC.CodGrupo, CC.CodClasse, CG.Denominacao FROM CES_CLASSE_CARGO CC LEFT JOIN CES_GRUPO_ATIVIDADE CG ON CG.CodGrupo = CC.CodGrupo" &
                                     " WHERE CC.CodEmpresa = ? AND CC.CodCargo = ?"
                If Trim(CodGrupo) <> "" Then sSql &= " AND CC.CodGrupo = ?"
                Dim rs As ADODB.Recordset = AdmP.Consulta(BD, sSql & " ORDER BY CC.CodGrupo", CodEmpresa, CodCargo, Trim(CodGrupo))
                If rs.EOF Then
                    Retorno = 1
                Else
                    CodGrupo = AdmP.Nz(rs.Fields(0).Value)
                    CodClasse = AdmP.Nz(rs.Fields(1).Value)
                    Denominacao = AdmP.Nz(rs.Fields(2).Value)
                    Retorno = 0
                End If
                rs.Close()
            Catch ex As Exception
                Retorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "Grupo/Classe do Cargo")
            End Try
        End Sub

    End Class

    Public Class o76TabelaSalarial

        Public TipoBanco As Integer
        Public BD As ADODB.Connection
        Public CodEmpresa As String = ""
        Public CodGrupo As String = ""
        Public CodTabela As String = ""
        Public DataVigencia As String = ""
        Public TotalSet As Boolean
        Public Denominacao As String = ""
        Public CodSindicato As String = ""
        Public Retorno As Short

        ''' <summary>Reads table CodTabela of group CodGrupo (in force on DataVigencia when given).</summary>
        Public Sub MontaSet(ByVal pModo As crEnumTBSModoMontaSet)
            Try
                Dim sSql As String = "SELECT * FROM RGL_TABELA_SALARIAL WHERE CodGrupo = ? AND CodTabela = ?"
                Dim dVig As Object = ""
                If IsDate(DataVigencia) Then
                    sSql &= " AND DataVigencia = ?"
                    dVig = CDate(DataVigencia)
                End If
                Dim rs As ADODB.Recordset = AdmP.Consulta(BD, sSql, CodGrupo, CodTabela, dVig)
                If rs.EOF Then
                    Retorno = 1
                Else
                    Denominacao = AdmP.Nz(rs.Fields("Denominacao").Value)
                    CodSindicato = AdmP.Nz(rs.Fields("CodSindicato").Value)
                    Retorno = 0
                End If
                rs.Close()
            Catch ex As Exception
                Retorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "Tabela Salarial")
            End Try
        End Sub

        ''' <summary>
        ''' Fills the level list of class pCodClasse: item 0 is empty, item k is "NN - value" with
        ''' the level as ItemData. Retorno 1 when the class has no level.
        ''' </summary>
        Public Sub CarregaNiveis(ByVal pCombo As Object, ByVal pCodClasse As String)
            Try
                pCombo.Clear()
                Dim rs As ADODB.Recordset = AdmP.Consulta(BD, "SELECT Nivel, Valor FROM RGL_TABELA_SALARIAL_NIVEL WHERE CodGrupo = ? AND CodTabela = ? AND CodClasse = ? ORDER BY Nivel", CodGrupo, CodTabela, pCodClasse)
                Retorno = 1
                If Not rs.EOF Then
                    pCombo.AddItem("")
                    While Not rs.EOF
                        Dim iNivel As Integer = CInt(Val(AdmP.Nz(rs.Fields(0).Value)))
                        pCombo.AddItem(Format(iNivel, "00") & " - " & Format(CDbl(Val(AdmP.Nz(rs.Fields(1).Value))), "0.00"))
                        pCombo.ItemData(pCombo.NewIndex) = iNivel
                        rs.MoveNext()
                    End While
                    Retorno = 0
                End If
                rs.Close()
            Catch ex As Exception
                Retorno = 2
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "Níveis Salariais")
            End Try
        End Sub

    End Class

    Friend Module AdmP

        ''' <summary>Runs pSql on pBD with the ? parameters it has (extra values are ignored).</summary>
        Friend Function Consulta(ByVal pBD As ADODB.Connection, ByVal pSql As String, ParamArray pValores() As Object) As ADODB.Recordset
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = pBD
            cmd.CommandText = pSql
            Dim n As Integer = pSql.Split("?"c).Length - 1
            For i As Integer = 0 To n - 1
                Dim v As Object = pValores(i)
                If TypeOf v Is Date Then v = CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(v)))
            Next
            Return cmd.Execute()
        End Function

        Friend Function Nz(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return CStr(v)
        End Function

    End Module

End Namespace
