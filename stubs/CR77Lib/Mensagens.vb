' Stand-in for the message and error layer of the suite's CR77Lib (oErr): numbered messages come
' from SIS_MENSAGEM (NroMensagem, Texto); every message is shown in a MsgBox and appended to the
' log ZenbeTra.log in the session's temp folder.
' Under automation: when the environment variable ZENBETRA_MSG_LOG names a file, no box is shown;
' the message is appended to that file and the box's default button is returned (the first
' button, or the second when the style asks for DefaultButton2). A box that asks Yes/No gets the
' answer that ZENBETRA_MSG_ANSWER names (Yes or No) instead, when a test sets it.
Imports CR77LibLogin

Namespace Global.CR77Lib

    Public Class cErr

        ''' <summary>Text of message pNro (the number itself when the table has none).</summary>
        Public Shared Function CR_TextoMsg(ByVal pNro As Integer) As String
            Try
                Dim s As String = BDAux.BDTexto("SELECT Texto FROM SIS_MENSAGEM WHERE NroMensagem = ?", pNro)
                If s <> "" Then Return s
            Catch
            End Try
            Return "Mensagem nº " & pNro & "."
        End Function

        Public Shared Sub CR_Log(ByVal pTitulo As String, ByVal pTexto As String)
            Try
                System.IO.File.AppendAllText(System.IO.Path.Combine(HSIS.DiretorioTemp, "ZenbeTra.log"),
                    Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & HSIS.UsrNome & "] " & pTitulo & ": " & Replace(pTexto, vbCrLf, " / ") & vbCrLf)
            Catch
            End Try
        End Sub

        ''' <summary>Shows pTexto (logged) and returns the button chosen.</summary>
        Public Shared Function CR_Mostra(ByVal pTexto As String, ByVal pEstilo As Integer, ByVal pTitulo As String) As Integer
            CR_Log(pTitulo, pTexto)
            Dim arq As String = Environment.GetEnvironmentVariable("ZENBETRA_MSG_LOG")
            If arq <> "" Then
                System.IO.File.AppendAllText(arq, pTitulo & "|" & pTexto.Replace(vbCrLf, " / ") & vbLf)
                Dim botoes As Integer = pEstilo And 7
                Dim segundo As Boolean = (pEstilo And 256) <> 0
                Dim resposta As String = Environment.GetEnvironmentVariable("ZENBETRA_MSG_ANSWER")
                If (botoes = 3 OrElse botoes = 4) AndAlso resposta <> "" Then segundo = (resposta = "No")
                Select Case botoes
                    Case 1 : Return If(segundo, MsgBoxResult.Cancel, MsgBoxResult.Ok)
                    Case 2 : Return If(segundo, MsgBoxResult.Retry, MsgBoxResult.Abort)
                    Case 3 : Return If(segundo, MsgBoxResult.No, MsgBoxResult.Yes)
                    Case 4 : Return If(segundo, MsgBoxResult.No, MsgBoxResult.Yes)
                    Case 5 : Return If(segundo, MsgBoxResult.Cancel, MsgBoxResult.Retry)
                    Case Else : Return MsgBoxResult.Ok
                End Select
            End If
            Return MsgBox(pTexto, CType(pEstilo, MsgBoxStyle), pTitulo)
        End Function

        ''' <summary>Shows message pNro (pComplemento added after it) with the MsgBox style pEstilo.</summary>
        Public Shared Function CR_Msg(ByVal pNro As Integer, Optional ByVal pEstilo As Integer = 0, Optional ByVal pTitulo As String = "", Optional ByVal pComplemento As String = "") As Integer
            Dim s As String = CR_TextoMsg(pNro)
            If pComplemento <> "" Then s = s & vbCrLf & pComplemento
            Return CR_Mostra(s, pEstilo, pTitulo)
        End Function

        ''' <summary>Shows an error and logs it. A message number (no description, or one of the
        ''' CR_MsgID numbers from 1000 up) shows its text with the description below it; a message
        ''' number whose description is its values, each followed by "|" (as "2|15|"), shows its text
        ''' with the values in the places %1, %2 ...; a run-time error shows its number and description.</summary>
        Public Shared Function CR_ExibeErros(ByVal pNro As Integer, Optional ByVal pDescricao As String = "", Optional ByVal pEstilo As Integer = 16, Optional ByVal pTitulo As String = "", Optional ByVal pTipoLog As Integer = 0) As Short
            Dim s As String
            If pNro > 0 AndAlso (pDescricao = "" OrElse pNro >= 1000) Then
                s = CR_TextoMsg(pNro)
                If pDescricao <> "" Then s = s & vbCrLf & pDescricao
            ElseIf pNro > 0 AndAlso pDescricao.EndsWith("|") Then
                s = CR_TextoMsg(pNro)
                Dim valores() As String = pDescricao.Split("|"c)
                For i As Integer = valores.Length - 2 To 0 Step -1
                    s = s.Replace("%" & (i + 1), valores(i))
                Next
            Else
                s = "Erro " & pNro & ": " & pDescricao
            End If
            Return CShort(CR_Mostra(s, pEstilo, pTitulo))
        End Function

        ''' <summary>Handles a run-time error of the program: shows number and description.</summary>
        Public Shared Function CR_TrataErros(ByVal pNro As Integer, ByVal pDescricao As String, Optional ByVal pTipoLog As Integer = 0, Optional ByVal pTitulo As String = "") As Short
            Return CShort(CR_Mostra("Erro " & pNro & ": " & pDescricao, 16, pTitulo))
        End Function
    End Class

End Namespace
