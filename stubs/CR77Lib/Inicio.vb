' Stand-in for the part of the suite's CR77Lib that a module's MDI window runs at start and on
' company selection: sign-in, version check, the user's companies, company start, help,
' customisations, closing, and the two licence key look-ups. The key look-ups get the answer of a
' licence server that refuses: no key is made here, so there is no customer key (no
' customisation, no licence version) and no crypto key (the refusal is shown and logged).
Imports CR77LibLogin

Namespace Global.CR77Lib

    Public Module CR77LibInicio
        ''' <summary>Licence version confirmed by the licence server ("" when none).</summary>
        Public gVersaoLicenca As String = ""

        Private mCustomizacoes As New List(Of Process)

        ''' <summary>Opens the connection and signs the user in. False when the program must stop.</summary>
        Public Function CR_f77Inicializa(ByVal pInstanciaAnterior As Short, ByVal pComando As String, ByRef pNroModulo As Integer) As Boolean
            If pInstanciaAnterior <> 0 Then
                cErr.CR_Mostra("O módulo já está em execução nesta estação.", 16, "Inicialização")
                Return False
            End If
            If pNroModulo <> 0 Then HSIS.NroModulo = pNroModulo
            Try
                If HSIS.BDConexao Is Nothing OrElse HSIS.BDConexao.State <> 1 Then HSIS.AbreConexao()
            Catch ex As Exception
                cErr.CR_Mostra("Não foi possível conectar ao banco de dados." & vbCrLf & ex.Message, 16, "Inicialização")
                Return False
            End Try

            Dim perfil As CRLgnMgr80.CRPerfil
            Dim usr As String = Nothing, pwd As String = Nothing
            LeArgumentos(pComando, usr, pwd)
            If usr Is Nothing Then LeArgumentos(Environment.GetEnvironmentVariable("ZENBETRA_ARGS"), usr, pwd)
            If usr IsNot Nothing Then
                perfil = oLogin.CR_Valida(usr, If(pwd, ""))
                If perfil Is Nothing Then
                    cErr.CR_Mostra(oLogin.CR_MsgErro, 16, "Login")
                    Return False
                End If
            Else
                perfil = oLogin.CR_DialogoLogin("Login - ZenbeTra", "", False)
                If perfil Is Nothing Then Return False
            End If
            HSIS.UsrNome = perfil.CR_UserID
            HSIS.UsrNivel = perfil.CR_UserNivel
            HSIS.UsrNomeNivel = perfil.CR_UserNomeNivel
            HSIS.UsrPrivilegioNivel = perfil.CR_UserPrivilegioNivel
            oAudit.CR_aUserID = UCase(HSIS.UsrNome)

            P_InsNumMatr = CShort(Val(o77CRLib.ParIns("NumMatr")))
            P_InsControleMatricula = CShort(Val(o77CRLib.ParIns("ControleMatricula")))
            P_InsMatriculaPorAgrupamento = CShort(Val(o77CRLib.ParIns("MatriculaPorAgrupamento")))
            ' Idle lock (option 9/3, minutes) and user hour restriction (option 9/4).
            Dim s As String = ""
            oFAD.CR_fGetOpcaoModulo(9, 3, s) : I_TempoMaxInatividade = CInt(Val(s))
            oFAD.CR_fGetOpcaoModulo(9, 4, s) : I_RestricaoHorario = CShort(Val(s))
            oFAD.CR_fGetParametrosSistema(0, "", 0, 5, s) : I_TpMatrESocial = CShort(Val(s))
            HSIS.NroEstacao = Math.Max(1, CInt(Val(HSIS.LeConfig("Estacao", "Nro"))))
            If Not System.IO.Directory.Exists(HSIS.DiretorioTemp) Then System.IO.Directory.CreateDirectory(HSIS.DiretorioTemp)
            oAudit.CR_Registra("Entrada no módulo")
            Return True
        End Function

        ''' <summary>Reads "/user:NAME" and "/pwd:PASSWORD" from a start command line.</summary>
        Friend Sub LeArgumentos(ByVal pComando As String, ByRef pUsuario As String, ByRef pSenha As String)
            If String.IsNullOrEmpty(pComando) Then Exit Sub
            For Each m As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(pComando, "/(user|pwd):(""[^""]*""|\S*)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                Dim v As String = m.Groups(2).Value.Trim(""""c)
                If m.Groups(1).Value.ToLowerInvariant() = "user" Then pUsuario = v Else pSenha = v
            Next
        End Sub

        ''' <summary>0 when the program is the version registered in SIS_VERSAO_PROGRAMA (or none is
        ''' registered); 2, after a message, when a newer one is registered.</summary>
        Public Function CR_f77VerificaAtualizacao() As Short
            Dim reg As String = o77CRLib.T("SELECT vpgVersao FROM SIS_VERSAO_PROGRAMA WHERE vpgNomePrograma = ?", "ZenbeTra")
            If reg = "" Then Return 0
            Dim vReg As Version = Nothing, vProg As Version = Nothing
            If Version.TryParse(reg, vReg) AndAlso Version.TryParse(HSIS.VERSAO, vProg) AndAlso vReg > vProg Then
                cErr.CR_Mostra("Existe uma versão mais nova do módulo (" & reg & "). Atualize a instalação.", 16, "Atualização")
                Return 2
            End If
            Return 0
        End Function

        ''' <summary>Fills the MDI window's company list (cbEmpresa) with "code - name" of the companies
        ''' the user may use: all for level 0 or a user whose profiles name no branch, else those of
        ''' the profiles' branches (SIS_PERFIL_FILIAL). False, after a message, when there is none.</summary>
        Public Function CR_f76CarregaEmpresasUsuario() As Boolean
            Dim sql As String = "SELECT empCodEmpresa, empRazaoSocial FROM EMPRESA ORDER BY empCodEmpresa"
            Dim lista = o77CRLib.Linhas(sql)
            If HSIS.UsrNivel <> 0 Then
                Dim restrita = o77CRLib.Linhas("SELECT DISTINCT E.empCodEmpresa, E.empRazaoSocial FROM EMPRESA E, SIS_PERFIL_FILIAL PF WHERE PF.CodEmpresa = E.empCodEmpresa" &
                                               " AND PF.CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?) ORDER BY E.empCodEmpresa", UCase(HSIS.UsrNome))
                If o77CRLib.N("SELECT COUNT(*) FROM SIS_PERFIL_FILIAL WHERE CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?)", UCase(HSIS.UsrNome)) > 0 Then lista = restrita
            End If
            If lista.Count = 0 Then
                cErr.CR_Mostra("Não há empresa liberada para o usuário " & HSIS.UsrNome & ".", 16, "Empresas")
                Return False
            End If
            Dim cb As Object = CR77LibView.FMDI.cbEmpresa
            cb.Clear()
            For Each r In lista
                cb.AddItem(o77CRLib.S(r(0)) & " - " & o77CRLib.S(r(1)))
            Next
            Return True
        End Function

        ''' <summary>Starts work in the company HSIS.CodEmpresa: checks it, points the shared tables at
        ''' it and counts its people. False, after a message, when it is not registered.</summary>
        Public Function CR_f77IniciaEmpresa() As Boolean
            Dim nome As String = o77CRLib.T("SELECT empRazaoSocial FROM EMPRESA WHERE empCodEmpresa = ?", HSIS.CodEmpresa)
            If nome = "" Then
                cErr.CR_Mostra("Empresa " & HSIS.CodEmpresa & " não cadastrada.", 16, "Seleção de Empresa")
                Return False
            End If
            Dim c As String = HSIS.CodEmpresa
            P_EmpBenef = c : P_EmpCCusto = c : P_EmpCargo = c : P_EmpCurso = c : P_EmpEquip = c : P_EmpExMed = c : P_EmpHorar = c
            P_EmpLotac = c : P_EmpPlnContbl = c : P_EmpPrest = c : P_EmpRubrica = c : P_EmpTabSalar = c : P_EmpTpFolha = c
            I_EmprSelec = c
            o77CRLib.CR_CodEmpresa = c
            HSIS.NroPessoasCadastradas = CR_f77PessoasCadastradas()
            oAudit.CR_aCodEmpresa = c
            oAudit.CR_Registra("Seleção de empresa " & c)
            Return True
        End Function

        Public Sub CR_s76SetMDI(ByVal pForm As Form)
            CR77LibView.FMDI = pForm
        End Sub

        ''' <summary>Help stand-in: names the help file and topic (no help viewer is rebuilt).</summary>
        Public Sub CR_s77ObtemAjuda(ByVal pArquivo As String)
            cErr.CR_Mostra("Ajuda: " & pArquivo & If(System.IO.File.Exists(pArquivo), "", " (arquivo não instalado)"), 64, "Ajuda")
        End Sub

        ''' <summary>Path of a help file in the program's Ajuda folder.</summary>
        Public Function CR_f76SetCaminhoAjuda(ByVal pArquivo As String) As String
            Return System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Ajuda", pArquivo)
        End Function

        ''' <summary>True when a process whose name or main window title contains pNome is running.</summary>
        Public Function CR_f76Executando(ByVal pNome As String) As Boolean
            For Each p As Process In Process.GetProcesses()
                Try
                    If p.ProcessName.IndexOf(pNome, StringComparison.OrdinalIgnoreCase) >= 0 OrElse p.MainWindowTitle.IndexOf(pNome, StringComparison.OrdinalIgnoreCase) >= 0 Then Return True
                Catch
                End Try
            Next
            Return False
        End Function

        ''' <summary>Loads the customisation menu: visible only when the installation has a customer
        ''' key (HSIS.CustomID) with programs in SIS_CUSTOMIZACAO. Returns the number loaded.</summary>
        Public Function CR_f77CarregaCustomizacoes() As Short
            Dim lista = If(HSIS.CustomID = "", New List(Of Object()),
                           o77CRLib.Linhas("SELECT Titulo, Comando FROM SIS_CUSTOMIZACAO WHERE NroModulo = ? AND CustomID = ? ORDER BY Ordem", HSIS.NroModulo, HSIS.CustomID))
            Try
                If lista.Count = 0 Then
                    CR77LibView.FMDI.mnuCustom.Visible = False
                Else
                    Dim item As Object = CR77LibView.FMDI.mnuCustomOpc(0)
                    item.Caption = o77CRLib.S(lista(0)(0))
                    item.Tag = o77CRLib.S(lista(0)(1))
                    CR77LibView.FMDI.mnuCustom.Visible = True
                End If
            Catch ex As Exception
                cErr.CR_Log("Customizações", ex.Message)
            End Try
            Return CShort(lista.Count)
        End Function

        ''' <summary>Runs the customisation program named by a menu item's Tag.</summary>
        Public Sub CR_s77ExecutaCustomizacao(ByVal pNroModulo As Integer, ByVal pComando As String)
            If Trim(pComando) = "" Then Exit Sub
            Try
                mCustomizacoes.Add(Process.Start(pComando))
            Catch ex As Exception
                cErr.CR_Mostra("Não foi possível executar a customização " & pComando & "." & vbCrLf & ex.Message, 16, "Customização")
            End Try
        End Sub

        ''' <summary>Asks the customisation programs started from the menu to close.</summary>
        Public Sub CR_s77FechaCustomizacoes()
            For Each p As Process In mCustomizacoes
                Try
                    If Not p.HasExited Then p.CloseMainWindow()
                Catch
                End Try
            Next
            mCustomizacoes.Clear()
        End Sub

        ''' <summary>Asks whether to close the module: 0 to close (audit written), 1 to stay.</summary>
        Public Function CR_f76ConfirmaEncerramento() As Short
            If cErr.CR_Mostra("Deseja encerrar o módulo?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Encerramento") = MsgBoxResult.Yes Then
                oAudit.CR_Registra("Saída do módulo")
                Return 0
            End If
            Return 1
        End Function

        ' ---- licence keys ----
        ' This stand-in answers as the licence server does when it refuses: no key exists here and
        ' none is made.

        ''' <summary>Customer key of the installation. Refused: no customisation (HSIS.CustomID stays
        ''' empty) and no licence version; the refusal is logged.</summary>
        Public Function fBuscaChaveClienteNaMitadex() As Boolean
            gVersaoLicenca = ""
            cErr.CR_Log("Licença", "Chave do cliente recusada pelo servidor de licenças.")
            Return False
        End Function

        ''' <summary>Crypto key of the chosen company. Refused: the refusal is shown and logged.</summary>
        Public Function fVerificaChaveCripto() As Boolean
            cErr.CR_Mostra("Chave de criptografia da empresa " & HSIS.CodEmpresa & " recusada pelo servidor de licenças.", 48, "Licença")
            Return False
        End Function
    End Module

End Namespace
