' The suite's controls (stubs/CRToolBar80, CRPLst80, CRSelMat80) and the report stand-in
' (stubs/CRRelMgr80) driven through real forms of the program: the report dialog fCandCargoImp
' (its pick list of positions and its toolbar's Imprimir) and the person link dialog
' fVincListPesq (its registration selector).
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes are recorded
' to the file named by ZENBETRA_MSG_LOG instead of shown.
Imports ZenbeTra

Public Class ControlsTests

    Private Shared ReadOnly Mensagens As String = IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_controls_msgs.txt")

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", Mensagens)
    End Sub

    Private Shared Function Entra() As ADODB.Connection
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        CR77Lib.P_EmpCargo = "001"
        If CR77LibView.FMDI Is Nothing Then CR77LibView.FMDI = New MDIZenbeTra
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    Private Shared mEspera As Timer

    ''' <summary>Runs pAcao on the first open form named pNome as soon as it is shown (a modal
    ''' dialog opened by the code under test). A wait left from an earlier test is dropped.</summary>
    Private Shared Sub AoAbrir(ByVal pNome As String, ByVal pAcao As Action(Of Form))
        If mEspera IsNot Nothing Then mEspera.Dispose()
        Dim t As New Timer With {.Interval = 50}
        mEspera = t
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = pNome AndAlso f.Visible Then
                                       t.Stop()
                                       pAcao(f)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Botao(ByVal pBarra As CRToolBar80.CRTBAR, ByVal pChave As String) As ToolStripItem
        Return pBarra.Controls.OfType(Of ToolStrip)().Single().Items("btn" & pChave)
    End Function

    <Fact>
    Public Sub CargoEscolhidoNaListaPreencheOCampoEVaiParaASelecaoDoRelatorio()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM CES_CARGO WHERE CodCargo IN ('T91', 'T92')")
        cnx.Execute("INSERT INTO CES_CARGO (CodCargo, CodEmpresa, Denominacao, Habilitado) VALUES ('T91', '001', 'Testador de Controles', 0), ('T92', '001', 'Cargo Desabilitado', 1)")
        Dim f As New fCandCargoImp
        Try
            f.Show()
            Application.DoEvents()
            ' "Cargo específico" enables the pick list button.
            f.opCargo(1).Value = True
            Dim listados As Integer = -1
            AoAbrir("fPickList", Sub(pl)
                                     Dim lista = DirectCast(pl, CRPLst80.fPickList)
                                     listados = (From it As ListViewItem In lista.Lista.Items Where it.Text.StartsWith("T9")).Count()
                                     lista.Busca.Text = "T91"
                                     lista.cmdOK.PerformClick()
                                 End Sub)
            f.cmdPlist.PerformClick()

            ' Only the enabled position of the company is listed; the choice fills the form.
            Assert.Equal(1, listados)
            Assert.Equal("T91", S_ZenbeTra.P_ccrCargo)
            Assert.Equal("Testador de Controles", f.txCargo.Text)

            ' Imprimir (the only button "0000001" shows besides Sair) runs the form's CRTBAR1_Clicado.
            Assert.False(Botao(f.CRTBAR1, "INCLUI").Available)
            f.optOpc(0).Value = True
            CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho = ""
            Botao(f.CRTBAR1, "IMPRIME").PerformClick()

            Dim job As String = CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho
            Assert.Contains("rscdcg", job)
            Assert.Contains("{MATRICULA_EXTERNA.mteCodEmpresa} = '001'", job)
            Assert.Contains("{MATRICULA_EXTERNA.mteCandidato} = 1", job)
            Assert.Contains("{CES_CARGO.CodCargo} = 'T91'", job)
        Finally
            For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Name = "CRRelPreview").ToList()
                p.Close()
            Next
            mEspera.Dispose()
            f.Dispose()
            cnx.Execute("DELETE FROM CES_CARGO WHERE CodCargo IN ('T91', 'T92')")
        End Try
    End Sub

    <Fact>
    Public Sub CancelarAListaMantemOCargoAnterior()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM CES_CARGO WHERE CodCargo = 'T91'")
        cnx.Execute("INSERT INTO CES_CARGO (CodCargo, CodEmpresa, Denominacao, Habilitado) VALUES ('T91', '001', 'Testador de Controles', 0)")
        Dim f As New fCandCargoImp
        Try
            f.Show()
            f.opCargo(1).Value = True
            S_ZenbeTra.P_ccrCargo = "ANT"
            f.txCargo.Text = "Anterior"
            Dim aberta As Boolean
            AoAbrir("fPickList", Sub(pl)
                                     aberta = True
                                     DirectCast(pl, CRPLst80.fPickList).cmdCancela.PerformClick()
                                 End Sub)
            f.cmdPlist.PerformClick()

            Assert.True(aberta)
            Assert.Equal("ANT", S_ZenbeTra.P_ccrCargo)
            Assert.Equal("Anterior", f.txCargo.Text)
        Finally
            mEspera.Dispose()
            f.Dispose()
            cnx.Execute("DELETE FROM CES_CARGO WHERE CodCargo = 'T91'")
        End Try
    End Sub

    <Fact>
    Public Sub SeletorAchaOCandidatoPelaMatriculaEIgnoraOInativo()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa IN (990001, 990002)")
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteCodPessoa, mteNroFilial, mteNroMatrExterno, mteNomeExtenso, mteCandidato, mteUltSituacao) VALUES " &
                    "('001', 990001, 1, '99123', 'Fulano de Teste', 1, '1'), ('001', 990002, 1, '99124', 'Beltrano Inativo', 1, '3')")
        S_ZenbeTra.P_psqCandidato = 1
        Dim f As New fVincListPesq
        Try
            f.Show()
            f.CRMATR1.txMatricula.Text = "99123"
            f.CRMATR1.cmdBusca.PerformClick()

            Assert.Equal(990001, S_ZenbeTra.P_psqCodPessoa)
            Assert.Equal(99123, S_ZenbeTra.P_psqMatrExterna)
            Assert.Equal("Fulano de Teste", S_ZenbeTra.P_psqNomePessoa)

            ' The dialog asks for people not inactive: the inactive one is not found, which clears
            ' the person.
            f.CRMATR1.txMatricula.Text = "99124"
            f.CRMATR1.cmdBusca.PerformClick()
            Assert.Equal(0, S_ZenbeTra.P_psqCodPessoa)
        Finally
            f.Dispose()
            cnx.Execute("DELETE FROM MATRICULA_EXTERNA WHERE mteCodPessoa IN (990001, 990002)")
        End Try
    End Sub

End Class
