' Stand-in for CR77Email (suite e-mail notice library), a plain stand-in: no mail server; the
' notice (to the e-mail of the addressee in PESSOA_PESS, subject and text) is written to a file
' CR77Email_*.txt in the temp folder (HSIS.DiretorioTemp).
Imports CR77LibLogin

Namespace CR77Email

    Public Module CR77EmailMod

        ''' <summary>
        ''' Notice to person pCodPessoaDest. pTipo 1: admission of pCodPessoa awaiting approval or
        ''' rejected (its observation in PESSOA_FUNC goes along); 2: the candidate was dismissed from
        ''' the selection process. pErro comes back True when the notice could not be written;
        ''' pMensagem gets the text written.
        ''' </summary>
        Public Sub CR_s77EnviaEmail(ByVal pForm As Object, ByVal pCodPessoaDest As Integer, ByVal pCodPessoa As Integer, ByVal pTipo As Short,
                                    ByRef pErro As Boolean, ByVal pCustomID As String, ByRef pMensagem As String)
            Try
                Dim sPara As String = BDAux.BDTexto("SELECT pesEmail FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoaDest)
                Dim sNomeDest As String = BDAux.BDTexto("SELECT pesNomeExtenso FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoaDest)
                Dim sAssunto As String
                Dim sTexto As String
                If pTipo = 1 Then
                    Dim sNome As String = BDAux.BDTexto("SELECT pesNomeExtenso FROM PESSOA_PESS WHERE pesCodPessoa = ?", pCodPessoa)
                    Dim sObs As String = BDAux.BDTexto("SELECT pfuObservacao FROM PESSOA_FUNC WHERE pfuCodPessoa = ?", pCodPessoa)
                    sAssunto = "Aprovação de Admissão"
                    sTexto = "Prezado(a) " & sNomeDest & "," & vbCrLf & "a admissão de " & sNome & " (código " & pCodPessoa & ") aguarda sua análise."
                    If Trim(sObs) <> "" Then sTexto &= vbCrLf & "Observação: " & sObs
                Else
                    sAssunto = "Processo Seletivo"
                    sTexto = "Prezado(a) " & sNomeDest & "," & vbCrLf & "agradecemos sua participação; você não foi selecionado(a) neste processo seletivo."
                End If
                pMensagem = "Para: " & sPara & vbCrLf & "Assunto: " & sAssunto & vbCrLf & vbCrLf & sTexto & vbCrLf
                Dim sDir As String = If(HSIS.DiretorioTemp <> "", HSIS.DiretorioTemp, IO.Path.GetTempPath())
                IO.File.WriteAllText(IO.Path.Combine(sDir, "CR77Email_" & Now.ToString("yyyyMMddHHmmssfff") & ".txt"), pMensagem)
                pErro = False
            Catch ex As Exception
                pErro = True
                pMensagem = ex.Message
            End Try
        End Sub

    End Module

End Namespace
