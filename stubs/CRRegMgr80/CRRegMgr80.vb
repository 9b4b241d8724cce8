' Stand-in for the suite's registry manager CRRegMgr80. The values the program keeps in the
' Windows registry are kept in a settings file instead: ZenbeTra.reg.ini next to the program (or
' the file named by the environment variable ZENBETRA_REG), one [HKEY\key\subkey\section] block
' per key, "name=value" lines.
Namespace Global.CRRegMgr80

    Public Enum crEnumTipoHKEY
        crHKEYCurrentUser = 1
        crHKEYLocalMachine = 2
        crHKEY_LOCAL_MACHINE = 2
    End Enum

    Public Class CRGerenciadorRegistro
        Public Property CR_HKEY As crEnumTipoHKEY = crEnumTipoHKEY.crHKEYLocalMachine
        Public Property CR_PermanentKey As String = ""
        Public Property CR_SubKey As String = ""

        Public Shared Function Arquivo() As String
            Dim s As String = Environment.GetEnvironmentVariable("ZENBETRA_REG")
            If s <> "" Then Return s
            Return System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZenbeTra.reg.ini")
        End Function

        Private Function Secao(ByVal pSecao As String) As String
            Return CInt(CR_HKEY).ToString() & "\" & CR_PermanentKey & "\" & CR_SubKey & "\" & pSecao
        End Function

        ''' <summary>Writes name=value under the section; 0 when written, 1 on failure.</summary>
        Public Function CR_GravaValor(ByVal pSecao As String, ByVal pNome As String, ByVal pValor As String) As Short
            Try
                Dim arq As String = Arquivo()
                Dim linhas As New List(Of String)
                If System.IO.File.Exists(arq) Then linhas.AddRange(System.IO.File.ReadAllLines(arq))
                Dim cab As String = "[" & Secao(pSecao) & "]"
                Dim i As Integer = linhas.FindIndex(Function(l) String.Equals(l.Trim(), cab, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then
                    linhas.Add(cab)
                    linhas.Add(pNome & "=" & pValor)
                Else
                    Dim j As Integer = i + 1
                    Dim achou As Boolean = False
                    While j < linhas.Count AndAlso Not linhas(j).Trim().StartsWith("[")
                        Dim p As Integer = linhas(j).IndexOf("="c)
                        If p > 0 AndAlso String.Equals(linhas(j).Substring(0, p).Trim(), pNome, StringComparison.OrdinalIgnoreCase) Then
                            linhas(j) = pNome & "=" & pValor
                            achou = True
                            Exit While
                        End If
                        j += 1
                    End While
                    If Not achou Then linhas.Insert(j, pNome & "=" & pValor)
                End If
                System.IO.File.WriteAllLines(arq, linhas)
                Return 0
            Catch
                Return 1
            End Try
        End Function

        ''' <summary>Reads name under the section ("" when absent).</summary>
        Public Function CR_LeValor(ByVal pSecao As String, ByVal pNome As String) As String
            Dim arq As String = Arquivo()
            If Not System.IO.File.Exists(arq) Then Return ""
            Dim cab As String = "[" & Secao(pSecao) & "]"
            Dim dentro As Boolean = False
            For Each l As String In System.IO.File.ReadAllLines(arq)
                If l.Trim().StartsWith("[") Then
                    dentro = String.Equals(l.Trim(), cab, StringComparison.OrdinalIgnoreCase)
                ElseIf dentro Then
                    Dim p As Integer = l.IndexOf("="c)
                    If p > 0 AndAlso String.Equals(l.Substring(0, p).Trim(), pNome, StringComparison.OrdinalIgnoreCase) Then Return l.Substring(p + 1)
                End If
            Next
            Return ""
        End Function
    End Class

End Namespace
