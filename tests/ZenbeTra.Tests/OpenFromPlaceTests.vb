' Screens opened from their place in the running program: the webcam from
' the photo button of the basic register, the salary-change date from the salary field of the
' functional data. Each modal is closed by the test once seen (any left after 15 s are closed).
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001, person type 1 = física).
' Message boxes go to the file named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

Public Class OpenFromPlaceTests

    ''' <summary>Signs in and sets up the personnel registry as MDIZenbeTra's load does (a caller of
    ''' another class points the message log at its own file after it).</summary>
    Friend Shared Function Entra() As ADODB.Connection
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_openplace_msgs.txt"))
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        CR77LibLogin.HSIS.IndCandidato = True
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        S_ZenbeTra.oCadPes = New CRCadPes80.CRCadastroDePessoal With {.CR_iDBClasse = CR77LibLogin.HSIS.BDClasse, .CR_iDBConectStr = CR77LibLogin.HSIS.BDCnxString}
        Assert.True(S_ZenbeTra.oCadPes.CR_Conecta())
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    ''' <summary>Deletes candidate pCod and, when pCria, inserts it again as a natural person.</summary>
    Private Shared Sub Pessoa(ByVal cnx As ADODB.Connection, ByVal pCod As Integer, ByVal pCria As Boolean)
        For Each s In {"MATRICULA_EXTERNA WHERE mteCodPessoa = ", "PESSOA_FIS_FUNC WHERE pffCodPessoa = ", "PESSOA_FUNC WHERE pfuCodPessoa = ",
                       "PESSOA_FISICA WHERE pfiCodPessoa = ", "PESSOA_PESS WHERE pesCodPessoa = "}
            cnx.Execute("DELETE FROM " & s & pCod)
        Next
        If Not pCria Then Exit Sub
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (" & pCod & ", 'Pessoa Teste', '1', 1, " & pCod & ", 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (" & pCod & ")")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao)" &
                    " VALUES ('001', 0, '', 1, " & pCod & ", " & pCod & ", 'Pessoa Teste', 1, '1')")
        cnx.Execute("INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuCodLotacao, pfuObservacao) VALUES (" & pCod & ", '01', '')")
        cnx.Execute("INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffNroRegistro, pffValorSalario) VALUES (" & pCod & ", '1', 1500.5)")
    End Sub

    ''' <summary>Runs pAbre, which must open the modal T (at once or through queued messages); T is
    ''' closed once visible (any modal left after 15 s too, so nothing hangs).</summary>
    Private Shared Sub AbreModal(Of T As Form)(ByVal pAbre As Action)
        Dim visto As Boolean = False
        Dim inicio As Date = Now
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                If (Now - inicio).TotalSeconds > 15 Then
                                    For Each m In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                        m.Close()
                                    Next
                                    Exit Sub
                                End If
                                ' A message box the screen shows (no webcam device) is answered first.
                                Dim mb As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                If mb IsNot Nothing Then mb.Close() : Exit Sub
                                Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Exit Sub
                                visto = True
                                f.Close()
                            End Sub
        tm.Start()
        Try
            pAbre()
            ' Focus changes reach the screen as queued messages: wait for them.
            Do While Not visto AndAlso (Now - inicio).TotalSeconds < 5
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        Finally
            tm.Stop()
            tm.Dispose()
        End Try
        Assert.True(visto, GetType(T).Name & " did not open")
    End Sub

    <Fact>
    Public Sub FotoDoCadastroBasicoAbreAWebcamDaPessoaMostrada()
        Dim cnx = Entra()
        Pessoa(cnx, 9841, True)
        Dim f As New f77CadBasico
        Try
            f.Show()
            Application.DoEvents()
            Assert.False(f.cmdFoto.Enabled)
            f.CRMATR1.txMatricula.Text = "9841"
            f.CRMATR1.cmdBusca.PerformClick()
            Application.DoEvents()
            ' Showing the person ends by enabling the photo button (it failed before when the
            ' foreign-worker class combo had no list).
            Assert.True(f.cmdFoto.Enabled)
            AbreModal(Of F77CaptaWebcam)(Sub() f.cmdFoto.PerformClick())
        Finally
            f.Dispose()
            Pessoa(cnx, 9841, False)
        End Try
    End Sub

    <Fact>
    Public Sub SalarioAlteradoPedeADataDaAlteracaoAoSairDoCampo()
        Dim cnx = Entra()
        Pessoa(cnx, 9842, True)
        ' A candidate pending admission approval (2) whose job has no salary group: the salary is
        ' typed by hand.
        cnx.Execute("UPDATE MATRICULA_EXTERNA SET mteCandidato = 2 WHERE mteCodPessoa = 9842")
        cnx.Execute("UPDATE PESSOA_FIS_FUNC SET pffCodCargo = 'T98' WHERE pffCodPessoa = 9842")
        Dim aprov As Short = CR77Lib.I_AprovAdmissao
        CR77Lib.I_AprovAdmissao = 1
        ' The registry holds the person f77CadBasico showed, as when its button opens this screen.
        With S_ZenbeTra.oCadPes
            .CR_iAprovAdmissao = 1
            .CR_iPessoaFisica = True
            .CR_EEMCodPessoa = 9842
            .CR_BuscaDadosPessoais()
        End With
        Dim f As New f76CadFuncional
        Try
            VBLibrary.VB6Methods.Load6(f)
            With f
                .CR_CadastroNormal = True
                .CR_PessoaFisica = True
                .CR_CodPessoa = 9842
                .CR_TipoPessoa = "1"
                .CR_CodAgrupMatricula = ""
                .CR_NomePessoa = "Pessoa Teste"
                .CR_Matricula = 9842
                .CR_NroFilial = 1
                .CR_AprovacaoFinal = False
                Assert.True(.CR_Exibe())
            End With
            f.Show()
            f.SSTab1.Tab = 3
            Application.DoEvents()
            Assert.True(f.txSalario.Enabled)
            f.txSalario.Text = "2000,00"
            ' Leaving the field (the focus event as the window system would raise it).
            AbreModal(Of fDtAltSal)(Sub() GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f.txSalario, {EventArgs.Empty}))
        Finally
            f.Dispose()
            CR77Lib.I_AprovAdmissao = aprov
            S_ZenbeTra.oCadPes.CR_iAprovAdmissao = 0
            Pessoa(cnx, 9842, False)
        End Try
    End Sub

End Class
