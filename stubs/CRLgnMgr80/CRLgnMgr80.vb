' Stand-in for the suite's login manager CRLgnMgr80 (plain sign-in, no single sign-on): a login
' dialog checking user and password against SIS_USUARIO (Codigo, Nome, Senha, Nivel, NomeNivel,
' PrivilegioNivel), the re-login that unlocks the module, and the password change stored there.
' Passwords are kept as CR_EncriptaSenha's SHA-256 hex digest of the typed text.
Imports CR77LibLogin

Namespace Global.CRLgnMgr80

    ''' <summary>The profile of a user who signed in.</summary>
    Public Class CRPerfil
        Public Property CR_UserID As String = ""
        Public Property CR_UserNome As String = ""
        Public Property CR_UserNivel As Integer
        Public Property CR_UserNomeNivel As String = ""
        Public Property CR_UserPrivilegioNivel As String = ""
    End Class

    Public Class CRGerenciadorLogin

        ''' <summary>Last refusal text ("" after a successful check).</summary>
        Public Property CR_MsgErro As String = ""

        Public Function CR_EncriptaSenha(ByVal pSenha As String) As String
            Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
                Dim h As Byte() = sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(pSenha, "")))
                Return BitConverter.ToString(h).Replace("-", "")
            End Using
        End Function

        ''' <summary>The profile when user and password match SIS_USUARIO, else Nothing (reason in CR_MsgErro).</summary>
        Public Function CR_Valida(ByVal pUsuario As String, ByVal pSenha As String) As CRPerfil
            CR_MsgErro = ""
            Dim rs As ADODB.Recordset = BDAux.BDConsulta(
                "SELECT Codigo, Nome, Senha, Nivel, NomeNivel, PrivilegioNivel FROM SIS_USUARIO WHERE Codigo = ?", UCase(Trim(pUsuario)))
            Try
                If rs.EOF Then
                    CR_MsgErro = "Usuário ou senha inválidos."
                    Return Nothing
                End If
                If Not String.Equals("" & rs.Fields("Senha").Value, CR_EncriptaSenha(pSenha), StringComparison.OrdinalIgnoreCase) Then
                    CR_MsgErro = "Usuário ou senha inválidos."
                    Return Nothing
                End If
                Return New CRPerfil With {.CR_UserID = CStr(rs.Fields("Codigo").Value), .CR_UserNome = "" & rs.Fields("Nome").Value,
                    .CR_UserNivel = CInt(Val("" & rs.Fields("Nivel").Value)), .CR_UserNomeNivel = "" & rs.Fields("NomeNivel").Value,
                    .CR_UserPrivilegioNivel = "" & rs.Fields("PrivilegioNivel").Value}
            Finally
                rs.Close()
            End Try
        End Function

        ''' <summary>Login dialog; pUsuarioFixo locks the user field. Nothing when cancelled.</summary>
        Public Function CR_DialogoLogin(ByVal pTitulo As String, ByVal pUsuario As String, ByVal pUsuarioFixo As Boolean) As CRPerfil
            Do
                Using f As New fLogin(pTitulo, pUsuario, pUsuarioFixo)
                    If f.ShowDialog() <> DialogResult.OK Then Return Nothing
                    pUsuario = f.txUsuario.Text
                    Dim p As CRPerfil = CR_Valida(f.txUsuario.Text, f.txSenha.Text)
                    If p IsNot Nothing Then Return p
                    MsgBox(CR_MsgErro, MsgBoxStyle.Critical, pTitulo)
                End Using
            Loop
        End Function

        ''' <summary>Unlock: the same user types the password again.</summary>
        Public Function CR_LoginInterno(ByVal pUsuario As String) As CRPerfil
            Return CR_DialogoLogin("Desbloqueio do Módulo", pUsuario, True)
        End Function

        ''' <summary>Unlock after an idle or time lock: any user may sign in.</summary>
        Public Function CR_LoginInternoFlexivel(ByVal pUsuario As String) As CRPerfil
            Return CR_DialogoLogin("Módulo Bloqueado", pUsuario, False)
        End Function

        ''' <summary>Password change dialog for pUsuario; True when the new password was stored. The
        ''' minimum length is option 9/1 of SIS_OPCAO_MODULO (6 to 10; 6 otherwise).</summary>
        Public Function CR_TrocaSenha(ByVal pUsuario As String) As Boolean
            Dim pTamMinimo As Integer = 6
            Try
                Dim v As Object = BDAux.BDValor("SELECT Valor FROM SIS_OPCAO_MODULO WHERE NroModulo = 9 AND NroOpcao = 1")
                If v IsNot Nothing AndAlso Val(CStr(v)) >= 6 AndAlso Val(CStr(v)) <= 10 Then pTamMinimo = CInt(Val(CStr(v)))
            Catch
            End Try
            Using f As New fTrocaSenha(pUsuario)
                Do
                    If f.ShowDialog() <> DialogResult.OK Then Return False
                    Dim sMsg As String = CR_GravaSenha(pUsuario, f.txAtual.Text, f.txNova.Text, f.txConfirma.Text, pTamMinimo)
                    If sMsg = "" Then Return True
                    MsgBox(sMsg, MsgBoxStyle.Critical, "Troca de Senha")
                Loop
            End Using
        End Function

        ''' <summary>Checks and stores a new password; "" when stored, else the reason it was refused.</summary>
        Public Function CR_GravaSenha(ByVal pUsuario As String, ByVal pAtual As String, ByVal pNova As String, ByVal pConfirma As String, ByVal pTamMinimo As Integer) As String
            If CR_Valida(pUsuario, pAtual) Is Nothing Then Return "Senha atual inválida."
            If pNova <> pConfirma Then Return "A confirmação não confere com a nova senha."
            If Len(pNova) < pTamMinimo Then Return "A nova senha deve ter ao menos " & pTamMinimo & " caracteres."
            BDAux.BDConsulta("UPDATE SIS_USUARIO SET Senha = ? WHERE Codigo = ?", CR_EncriptaSenha(pNova), UCase(Trim(pUsuario)))
            Return ""
        End Function
    End Class

    Friend Class fLogin
        Inherits Form
        Friend txUsuario As New TextBox With {.Left = 90, .Top = 12, .Width = 160, .Name = "txUsuario"}
        Friend txSenha As New TextBox With {.Left = 90, .Top = 42, .Width = 160, .UseSystemPasswordChar = True, .Name = "txSenha"}

        Public Sub New(ByVal pTitulo As String, ByVal pUsuario As String, ByVal pFixo As Boolean)
            Text = pTitulo
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MaximizeBox = False : MinimizeBox = False
            ClientSize = New Size(270, 115)
            txUsuario.Text = pUsuario
            txUsuario.ReadOnly = pFixo
            Dim ok As New Button With {.Text = "OK", .Left = 90, .Top = 78, .Width = 75, .DialogResult = DialogResult.OK}
            Dim cancela As New Button With {.Text = "Cancelar", .Left = 175, .Top = 78, .Width = 75, .DialogResult = DialogResult.Cancel}
            Controls.AddRange(New Control() {New Label With {.Text = "Usuário:", .Left = 12, .Top = 15, .AutoSize = True}, txUsuario,
                New Label With {.Text = "Senha:", .Left = 12, .Top = 45, .AutoSize = True}, txSenha, ok, cancela})
            AcceptButton = ok : CancelButton = cancela
            If pFixo OrElse pUsuario <> "" Then ActiveControl = txSenha
        End Sub
    End Class

    Friend Class fTrocaSenha
        Inherits Form
        Friend txAtual As New TextBox With {.Left = 110, .Top = 12, .Width = 150, .UseSystemPasswordChar = True}
        Friend txNova As New TextBox With {.Left = 110, .Top = 42, .Width = 150, .UseSystemPasswordChar = True}
        Friend txConfirma As New TextBox With {.Left = 110, .Top = 72, .Width = 150, .UseSystemPasswordChar = True}

        Public Sub New(ByVal pUsuario As String)
            Text = "Troca de Senha - " & pUsuario
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MaximizeBox = False : MinimizeBox = False
            ClientSize = New Size(280, 145)
            Dim ok As New Button With {.Text = "OK", .Left = 100, .Top = 108, .Width = 75, .DialogResult = DialogResult.OK}
            Dim cancela As New Button With {.Text = "Cancelar", .Left = 185, .Top = 108, .Width = 75, .DialogResult = DialogResult.Cancel}
            Controls.AddRange(New Control() {New Label With {.Text = "Senha atual:", .Left = 12, .Top = 15, .AutoSize = True}, txAtual,
                New Label With {.Text = "Nova senha:", .Left = 12, .Top = 45, .AutoSize = True}, txNova,
                New Label With {.Text = "Confirmação:", .Left = 12, .Top = 75, .AutoSize = True}, txConfirma, ok, cancela})
            AcceptButton = ok : CancelButton = cancela
        End Sub
    End Class

End Namespace
