' The dependents, photos, documents and functional data of a person found on
' Cadastros > Candidatos (f77CadBasico), each screen opened by its button there. Modal screens are worked on by a timer
' once they are on screen (any modal left after 15 s is closed, so nothing hangs).
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001, person type 1 = física).
Imports ZenbeTra

Public Class PessoaDependFotoDocTests

    ''' <summary>
    ''' Reuses OpenFromPlaceTests.Entra for the login and connection, then points ZENBETRA_MSG_LOG
    ''' at a temp file used only by this class. Tests empty that file before an action and read it
    ''' afterwards to see which messages the action produced.
    ''' </summary>
    Private Shared Function Entra() As ADODB.Connection
        Entra = OpenFromPlaceTests.Entra()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_i16_msgs.txt"))
    End Function

    ''' <summary>Deletes candidate pCod and, when pCria, inserts it again as a natural person.</summary>
    Private Shared Sub Pessoa(ByVal cnx As ADODB.Connection, ByVal pCod As Integer, ByVal pCria As Boolean)
        ' Clears the tables this helper fills, plus DEPENDENTE, so rows left by a run that stopped
        ' before its Finally cannot clash with the inserts below. PESSOA_PESS is deleted last. The
        ' same loop does the cleanup when pCria is False.
        For Each s In {"DEPENDENTE WHERE depCodPessoa = ", "MATRICULA_EXTERNA WHERE mteCodPessoa = ", "PESSOA_FIS_FUNC WHERE pffCodPessoa = ",
                       "PESSOA_FUNC WHERE pfuCodPessoa = ", "PESSOA_FISICA WHERE pfiCodPessoa = ", "PESSOA_PESS WHERE pesCodPessoa = "}
            cnx.Execute("DELETE FROM " & s & pCod)
        Next
        If Not pCria Then Exit Sub
        ' pesMatrExterna is set to pCod, so Cadastro can find the person by typing pCod as the
        ' Matrícula. pesCandidato = 1 makes the person a candidate.
        cnx.Execute("INSERT INTO PESSOA_PESS (pesCodPessoa, pesNomeExtenso, pesTipoPessoa, pesNroFilial, pesMatrExterna, pesCandidato) VALUES (" & pCod & ", 'Pessoa Teste', '1', 1, " & pCod & ", 1)")
        cnx.Execute("INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (" & pCod & ")")
        ' The MATRICULA_EXTERNA row for company '001' also uses pCod as mteNroMatrExterno. It
        ' starts as a candidate (mteCandidato = 1); tests that search among employees set it to 0
        ' afterwards.
        cnx.Execute("INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteCodAgrupMatr, mteCandidato, mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteNroFilial, mteUltSituacao)" &
                    " VALUES ('001', 0, '', 1, " & pCod & ", " & pCod & ", 'Pessoa Teste', 1, '1')")
        ' PESSOA_FUNC and PESSOA_FIS_FUNC get fixed values (lotação '01', registro '1', salary
        ' 1500.5). This gives the person functional rows as well.
        cnx.Execute("INSERT INTO PESSOA_FUNC (pfuCodPessoa, pfuCodLotacao, pfuObservacao) VALUES (" & pCod & ", '01', '')")
        cnx.Execute("INSERT INTO PESSOA_FIS_FUNC (pffCodPessoa, pffNroRegistro, pffValorSalario) VALUES (" & pCod & ", '1', 1500.5)")
    End Sub

    ''' <summary>Shows f77CadBasico with person pCod found by its Matrícula (among the employees when
    ''' pColaborador: the first option of chkAcColab).</summary>
    Private Shared Function Cadastro(ByVal pCod As Integer, Optional ByVal pColaborador As Boolean = False) As f77CadBasico
        Dim f As New f77CadBasico
        f.Show()
        ' Lets pending window messages run before the search fields are touched.
        Application.DoEvents()
        ' The employee option must be checked before the search runs. Tests that pass pColaborador
        ' first set mteCandidato = 0, so the person is found there.
        If pColaborador Then f.chkAcColab(0).Checked = True
        ' Types the Matrícula and clicks the search button, as a user would. The DoEvents after it
        ' lets the search reach the screen before the caller inspects it.
        f.CRMATR1.txMatricula.Text = CStr(pCod)
        f.CRMATR1.cmdBusca.PerformClick()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The toolbar's buttons as shown: caption and + (enabled) or - (disabled).</summary>
    Private Shared Function Barra(ByVal pBarra As CRToolBar80.CRTBAR) As String
        ' Reads only the first ToolStrip inside the CRTBAR and skips items that are not Available,
        ' so the string lists exactly what a user sees. For example, a bar with Salvar disabled
        ' gives "Salvar- Cancelar+ Imprimir+ Sair+".
        Return String.Join(" ", pBarra.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().Where(Function(i) i.Available).Select(Function(i) i.Text & If(i.Enabled, "+", "-")))
    End Function

    ''' <summary>Clicks the toolbar button pTitulo as a user does: only when it is shown and enabled.</summary>
    Private Shared Sub Clica(ByVal pBarra As CRToolBar80.CRTBAR, ByVal pTitulo As String)
        ' First throws when no item has this caption, so a misspelt title fails at this point. The
        ' assertion message shows the whole bar, built by Barra.
        Dim b = pBarra.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = pTitulo)
        Assert.True(b.Available AndAlso b.Enabled, pTitulo & " is off: " & Barra(pBarra))
        b.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Types pTexto into pCampo and presses Enter.</summary>
    Private Shared Sub Digita(ByVal pCampo As Control, ByVal pTexto As String)
        ' Setting Text alone raises no KeyPress. OnKeyPress is protected on Control, so it is
        ' invoked through reflection with an Enter key (ChrW(13)). This runs the field's KeyPress
        ' handlers as a real Enter would.
        pCampo.Text = pTexto
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pCampo, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    <Fact>
    Public Sub DependentesIncluidosEImpressosPeloBotaoDoCadastro()
        Dim cnx = Entra()
        Pessoa(cnx, 9861, True)
        ' Makes the seeded person an employee. This lets the employee search find them, and it is
        ' the value the dependents report filter must carry later:
        ' {MATRICULA_EXTERNA.mteCandidato} = 0.
        cnx.Execute("UPDATE MATRICULA_EXTERNA SET mteCandidato = 0 WHERE mteCodPessoa = 9861")
        Dim log As String = Environment.GetEnvironmentVariable("ZENBETRA_MSG_LOG")
        Dim f = Cadastro(9861, True)
        Try
            Assert.True(f.cmdDependentes.Visible)
            ' NoModal performs the click and then runs the checks against the f76CadDependEdita
            ' that comes up.
            ScreenOpenTests.NoModal(Of f76CadDependEdita)(Sub() f.cmdDependentes.PerformClick(),
                Sub(d)
                    ' The new dependent screen opens with Salvar disabled and the other three
                    ' buttons enabled. It offers sequence 1 because Pessoa removed every
                    ' DEPENDENTE row for this person.
                    Assert.Equal("Salvar- Cancelar+ Imprimir+ Sair+", Barra(d.CRTBAR1))
                    Assert.Equal("1", d.txNroSeqlDP.Text)
                    d.txNomeDP.Text = "Lia Teste"
                    ' Empties the log right before the bad type code, so the Contains below can
                    ' only match a message raised by this Enter.
                    IO.File.WriteAllText(log, "")
                    ' "77" must be rejected by the field's validation. "01", typed next, replaces
                    ' it before saving.
                    Digita(d.txTipoDepend, "77")
                    Assert.Contains("Crítica|Código", IO.File.ReadAllText(log))
                    Digita(d.txTipoDepend, "01")
                    d.txeDataNascDep.Text = "01/02/2015"
                    Clica(d.CRTBAR1, "Salvar")
                    ' After the first save, cmdIncluiProximo starts another dependent and the
                    ' sequence moves on to 2.
                    d.cmdIncluiProximo.PerformClick()
                    Assert.Equal("2", d.txNroSeqlDP.Text)
                    d.txNomeDP.Text = "Rui Teste"
                    Digita(d.txTipoDepend, "02")
                    Clica(d.CRTBAR1, "Salvar")
                    ' A nested NoModal handles the print dialog opened from the dependents screen.
                    ' Its own Imprimir hands a job to CRGerenciadorRelatorios, whose
                    ' UltimoTrabalho holds the text of the last job.
                    ScreenOpenTests.NoModal(Of f76CadDependImp)(Sub() Clica(d.CRTBAR1, "Imprimir"),
                        Sub(p)
                            Clica(p.CRTBAR1, "Imprimir")
                            Assert.Contains("{MATRICULA_EXTERNA.mteCandidato} = 0", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
                            Clica(p.CRTBAR1, "Sair")
                        End Sub)
                    Clica(d.CRTBAR1, "Sair")
                End Sub)
            ' GROUP_CONCAT of number, name and type in number order must give "1Lia Teste01,2Rui
            ' Teste02". This checks both rows, their order and the values typed, but not the birth
            ' date.
            Dim rs = cnx.Execute("SELECT GROUP_CONCAT(CONCAT(depNroDepend, depNomeDepend, depTipoDepend) ORDER BY depNroDepend) FROM DEPENDENTE WHERE depCodPessoa = 9861")
            Assert.Equal("1Lia Teste01,2Rui Teste02", CStr(rs.Fields(0).Value))
        Finally
            f.Dispose()
            Pessoa(cnx, 9861, False)
        End Try
    End Sub

    <Fact>
    Public Sub DependenteSeguinteNaoHerdaOFalecimentoEOSalarioFamiliaNaoHerdaAMascaraDoRIC()
        Dim cnx = Entra()
        Pessoa(cnx, 9864, True)
        cnx.Execute("UPDATE MATRICULA_EXTERNA SET mteCandidato = 0 WHERE mteCodPessoa = 9864")
        Dim f = Cadastro(9864, True)
        Try
            ScreenOpenTests.NoModal(Of f76CadDependEdita)(Sub() f.cmdDependentes.PerformClick(),
                Sub(d)
                    d.txNomeDP.Text = "Ana Teste"
                    Digita(d.txTipoDepend, "01")
                    ' Marks the first dependent as deceased, with a date, before saving it.
                    d.chkIdFalecimento.Value = 1
                    d.txeDtFalecimento.Text = "10/03/2020"
                    Clica(d.CRTBAR1, "Salvar")
                    ' The next dependent starts with the death box and date cleared.
                    d.cmdIncluiProximo.PerformClick()
                    Assert.Equal(0, CInt(d.chkIdFalecimento.Value))
                    d.txNomeDP.Text = "Eva Teste"
                    Digita(d.txTipoDepend, "02")
                    Clica(d.CRTBAR1, "Salvar")
                    ' The family-allowance report printed after the general one gets no RIC mask.
                    ScreenOpenTests.NoModal(Of f76CadDependImp)(Sub() Clica(d.CRTBAR1, "Imprimir"),
                        Sub(p)
                            Clica(p.CRTBAR1, "Imprimir")
                            ' The first print, with the default option, carries maskImpRIC.
                            Assert.Contains("maskImpRIC", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
                            ' Switches to the second option of optAfast and prints again in the
                            ' same dialog. The job must then hold "radesf" and must not hold
                            ' maskImpRIC from the print before.
                            p.optAfast(1).Value = True
                            Clica(p.CRTBAR1, "Imprimir")
                            Assert.Contains("radesf", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
                            Assert.DoesNotContain("maskImpRIC", CRRelMgr80.CRGerenciadorRelatorios.UltimoTrabalho)
                            Clica(p.CRTBAR1, "Sair")
                        End Sub)
                    Clica(d.CRTBAR1, "Sair")
                End Sub)
            ' COALESCE turns a null flag into 0. "11,20" means dependent 1 was saved with the flag
            ' set and dependent 2 without it.
            Dim rs = cnx.Execute("SELECT GROUP_CONCAT(CONCAT(depNroDepend, COALESCE(depIdFalecimento, 0)) ORDER BY depNroDepend) FROM DEPENDENTE WHERE depCodPessoa = 9864")
            Assert.Equal("11,20", CStr(rs.Fields(0).Value))
        Finally
            f.Dispose()
            Pessoa(cnx, 9864, False)
        End Try
    End Sub

    ''' <summary>Answers the next file dialog with pArquivo (Mono's dialog form: file name box, then its
    ''' accept button), then closes the message boxes shown, until the returned timer is stopped.</summary>
    Private Shared Function RespondeArquivo(ByVal pArquivo As String) As Timer
        ' A WinForms Timer ticks on the UI thread, so it keeps running inside the modal dialog's
        ' message loop that the caller's click starts. The caller stops it once the click returns.
        Dim tm As New Timer With {.Interval = 100}
        Dim n As Integer = 0
        AddHandler tm.Tick, Sub()
                                ' Any message box is closed on each tick before anything else,
                                ' also after the file has been given. A message raised after
                                ' accepting therefore cannot block the caller. Both forms are
                                ' found by type name.
                                Dim mb = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                If mb IsNot Nothing Then mb.Close() : Exit Sub
                                Dim d = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso x.GetType().Name = "DialogForm")
                                ' pArquivo becomes Nothing once the path has been typed, or may be
                                ' passed as Nothing. From then on the timer only closes message
                                ' boxes.
                                If d Is Nothing OrElse pArquivo Is Nothing Then Exit Sub
                                ' (a second for the dialog's thumbnail thread: accepting while it runs hangs Mono's dialog)
                                n += 1
                                ' n counts ticks that found the dialog. At 100 ms, ticks 1 to 9
                                ' return, and the tenth, about one second after the dialog
                                ' appeared, fills in the name.
                                If n < 10 Then Exit Sub
                                ' The first editable (DropDown) ComboBox in the dialog's whole
                                ' control tree receives the path.
                                Todos(d).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pArquivo
                                ' Cleared before accepting, so a later tick that still sees the
                                ' dialog does not type the path again.
                                pArquivo = Nothing
                                d.AcceptButton.PerformClick()
                            End Sub
        tm.Start()
        Return tm
    End Function

    Private Shared Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        ' Depth-first and lazy: each control is followed by all of its descendants, at any depth.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    <Fact>
    Public Sub FotoGeradaPeloGerenciadorDoCadastroEWebcamSemCamera()
        Dim cnx = Entra()
        Pessoa(cnx, 9862, True)
        ' Removes any photo row left for this person, so the count after adding starts from zero.
        cnx.Execute("DELETE FROM PESSOA_FOTO1 WHERE pesCodPessoa = 9862")
        Dim jpg As String = IO.Path.Combine(IO.Path.GetTempPath(), "foto9862.jpg")
        ' A blank 60×80 bitmap saved as JPEG is the file chosen in the dialog.
        Using b As New Drawing.Bitmap(60, 80)
            b.Save(jpg, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim f = Cadastro(9862)
        Try
            ScreenOpenTests.NoModal(Of F77CadFoto)(Sub() f.cmdGeraFoto.PerformClick(),
                Sub(c)
                    ' Before any photo exists, the photo screen offers only Sair, and removing is
                    ' disabled.
                    Assert.Equal("Sair+", Barra(c.CRTBAR1))
                    Assert.False(c.cmdRemoveFoto.Enabled)
                    ' The timer must start before cmdAdiciona, because that click opens the file
                    ' dialog modally and only returns after the timer has answered it.
                    Dim tm = RespondeArquivo(jpg)
                    c.cmdAdiciona.PerformClick()
                    tm.Stop()
                    Assert.Equal("1", CStr(cnx.Execute("SELECT COUNT(*) FROM PESSOA_FOTO1 WHERE pesCodPessoa = 9862 AND LENGTH(pesFoto) > 0").Fields(0).Value))
                    ' The stored photo is the re-encoded temporary JPEG, byte for byte.
                    Dim gravada = CType(cnx.Execute("SELECT pesFoto FROM PESSOA_FOTO1 WHERE pesCodPessoa = 9862").Fields(0).Value, Byte())
                    Assert.Equal(IO.File.ReadAllBytes(CR77LibLogin.HSIS.DiretorioTemp & "\xx.jpg"), gravada)
                    ' The webcam: the device picker opens with no camera and OK off; cancelling it
                    ' closes the capture screen.
                    ScreenOpenTests.NoModal(Of fWCDevices)(Sub() c.cmdCapta.PerformClick(),
                                           Sub(w)
                                               Assert.Equal("Câmeras: nenhuma encontrada", w.Text)
                                               Assert.False(w.Controls.OfType(Of Button)().First(Function(x) x.Text = "OK").Enabled)
                                           End Sub)
                    ' No capture screen may be left visible after the device picker is cancelled.
                    Assert.False(Application.OpenForms.OfType(Of fCaptaWC)().Any(Function(x) x.Visible))
                    ' Removing deletes the row itself, so the count is 0 and not just an empty
                    ' pesFoto.
                    c.cmdRemoveFoto.PerformClick()
                    Assert.Equal("0", CStr(cnx.Execute("SELECT COUNT(*) FROM PESSOA_FOTO1 WHERE pesCodPessoa = 9862").Fields(0).Value))
                    Clica(c.CRTBAR1, "Sair")
                End Sub)
        Finally
            f.Dispose()
            Pessoa(cnx, 9862, False)
            IO.File.Delete(jpg)
        End Try
    End Sub

    <Fact>
    Public Sub DocumentosDaPessoaListadosEmArvore()
        Dim cnx = Entra()
        Pessoa(cnx, 9863, True)
        ' RG files are looked up in /tmp/zenbetra/documentos, the Localizacao that
        ' DocumentoDePastaComPonto… restores for CodDocumento 'RG'.
        IO.Directory.CreateDirectory("/tmp/zenbetra/documentos")
        IO.File.WriteAllText("/tmp/zenbetra/documentos/RG.pdf", "RG")
        Dim f = Cadastro(9863)
        Try
            ' With RotVincDocColab at 0, cmdDocumentos opens the tree screen f77CadDocumento. Set
            ' to 1, it opens f77CadDocumentoNewC, as the later tests do.
            f.cmdDocumentos.PerformClick()
            Dim d = Application.OpenForms.OfType(Of f77CadDocumento)().First(Function(x) x.Visible)
            ' Tree nodes are looked up by their keys: "F01" for the group and "F01LRG" for the
            ' document under it.
            Dim g = d.TWDocumento.Nodes("F01")
            Assert.Equal("01 - Identificação", g.Text)
            ' The candidate's document whose file is in the group's folder shows as present (17).
            Assert.Equal(17, CInt(d.TWDocumento.Nodes("F01LRG").Image))
            d.Close()
        Finally
            f.Dispose()
            Pessoa(cnx, 9863, False)
            IO.File.Delete("/tmp/zenbetra/documentos/RG.pdf")
        End Try
    End Sub

    <Fact>
    Public Sub SairComDadosFuncionaisNaoSalvosERecusado()
        Dim cnx = Entra()
        Pessoa(cnx, 9865, True)
        cnx.Execute("UPDATE MATRICULA_EXTERNA SET mteCandidato = 0 WHERE mteCodPessoa = 9865")
        Dim log As String = Environment.GetEnvironmentVariable("ZENBETRA_MSG_LOG")
        Dim f = Cadastro(9865, True)
        Dim d As f76CadFuncional = Nothing
        Try
            ' The functional data screen opens modeless, so it is found among the open forms
            ' rather than through NoModal.
            f.cmdDadosFuncionais.PerformClick()
            d = Application.OpenForms.OfType(Of f76CadFuncional)().First(Function(x) x.Visible)
            d.txSalario.Text = "4800,00"
            IO.File.WriteAllText(log, "")
            ' With the salary unsaved, leaving the candidates screen is refused (message 687) and both stay open.
            Clica(f.CRTBAR1, "Sair")
            Assert.Contains(CR77Lib.cErr.CR_TextoMsg(687), IO.File.ReadAllText(log))
            ' The refused exit must leave both forms alive.
            Assert.False(f.IsDisposed OrElse d.IsDisposed)
            ' Saved, leaving closes the functional data screen with it.
            Clica(d.CRTBAR1, "Salvar")
            Clica(f.CRTBAR1, "Sair")
            Assert.True(f.IsDisposed AndAlso d.IsDisposed)
        Finally
            ' d is disposed only if it was found; First throws before the assignment when no
            ' visible f76CadFuncional exists.
            If d IsNot Nothing Then d.Dispose()
            f.Dispose()
            Pessoa(cnx, 9865, False)
        End Try
    End Sub

    <Fact>
    Public Sub DocumentoVinculadoEExcluidoPelaTelaDaOpcaoRotVincDocColab()
        Dim cnx = Entra()
        Pessoa(cnx, 9864, True)
        Dim orig As String = IO.Path.Combine(IO.Path.GetTempPath(), "rg9864.pdf")
        IO.File.WriteAllText(orig, "RG")
        Dim f = Cadastro(9864)
        ' Shared option: set after Cadastro but before cmdDocumentos, because that click decides
        ' which documents screen opens. The Finally puts it back to 0, which
        ' DocumentosDaPessoaListadosEmArvore relies on.
        S_ZenbeTra.A_Opcoes.RotVincDocColab = 1
        Try
            f.cmdDocumentos.PerformClick()
            Dim d = Application.OpenForms.OfType(Of f77CadDocumentoNewC)().First(Function(x) x.Visible)
            ' Choosing the first type and first denomination selects the RG document. The label
            ' then shows the target folder and the RG_ prefix that the copied file's name takes.
            d.cboTpDoc.ListIndex = 0
            d.lstDenomDocumento.ListIndex = 0
            Assert.StartsWith("/tmp/zenbetra/documentos/\RG_", d.lblLocalDoc.Caption)
            Dim tm = RespondeArquivo(orig)
            d.cmdVincula.PerformClick()
            tm.Stop()
            ' Item 0 is the document's own line, and item 1 is the linked copy, named with RG_.
            Assert.Equal(" - Carteira De Identidade", d.lstDocsColab.List(0))
            Assert.Contains("RG_", d.lstDocsColab.List(1))
            ' Excluir, answered Yes, deletes the selected document's file and lists the documents again.
            d.lstDocsColab.ListIndex = 1
            ' A second timer clicks the first button of any message box. The Excluir confirmation
            ' is modal inside Clica, so the timer is disposed only after Clica returns.
            Dim sim As New Timer With {.Interval = 100}
            AddHandler sim.Tick, Sub()
                                     Dim mb = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                                     If mb IsNot Nothing Then Todos(mb).OfType(Of Button)().First().PerformClick() ' Yes
                                 End Sub
            sim.Start()
            Clica(d.CRTBAR1, "Excluir")
            sim.Dispose()
            Assert.Empty(IO.Directory.GetFiles("/tmp/zenbetra/documentos", "RG_*"))
            Assert.Equal(0, d.lstDocsColab.ListCount)
            d.Close()
        Finally
            S_ZenbeTra.A_Opcoes.RotVincDocColab = 0
            f.Dispose()
            Pessoa(cnx, 9864, False)
            IO.File.Delete(orig)
            ' Removes every RG_ copy even when an assertion failed before Excluir ran.
            For Each a In IO.Directory.GetFiles("/tmp/zenbetra/documentos", "RG_*")
                IO.File.Delete(a)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub DocumentoDePastaComPontoVinculadoEAbertoPeloVisualizadorNumaPastaComEspaco()
        Dim cnx = Entra()
        Pessoa(cnx, 9866, True)
        ' The folder name has a dot in it, so the extension of the copy cannot be taken from the
        ' first dot of the path.
        Dim pasta As String = IO.Path.Combine(IO.Path.GetTempPath(), "docs.v1")
        IO.Directory.CreateDirectory(pasta)
        Dim orig As String = IO.Path.Combine(pasta, "rg9866.pdf")
        IO.File.WriteAllText(orig, "RG")
        ' The viewer configured for pdf writes each argument it gets on a line of its own.
        Dim saida As String = IO.Path.Combine(IO.Path.GetTempPath(), "visualizador9866.txt")
        Dim script As String = IO.Path.Combine(IO.Path.GetTempPath(), "visualizador9866.sh")
        ' The viewer script writes each argument on its own line, between brackets, into saida.
        ' The number of lines is therefore the number of arguments.
        IO.File.WriteAllText(script, "for a in ""$@""; do echo ""[$a]""; done > " & saida & vbLf)
        ' Deleted first, so the wait below sees only this run's output.
        IO.File.Delete(saida)
        ' Points the RG folder at a path with a space, and the pdf viewer at the script run
        ' through sh.
        cnx.Execute("UPDATE DOCUMENTO_DETALHE SET Localizacao = '/tmp/zenbetra/doc s/' WHERE CodDocumento = 'RG'")
        cnx.Execute("UPDATE DOCUMENTO_PARAMETROS SET programaVisualizador = 'sh " & script & "' WHERE TipoArquivo = 'pdf'")
        Dim f = Cadastro(9866)
        S_ZenbeTra.A_Opcoes.RotVincDocColab = 1
        Try
            f.cmdDocumentos.PerformClick()
            Dim d = Application.OpenForms.OfType(Of f77CadDocumentoNewC)().First(Function(x) x.Visible)
            d.cboTpDoc.ListIndex = 0
            d.lstDenomDocumento.ListIndex = 0
            Dim tm = RespondeArquivo(orig)
            d.cmdVincula.PerformClick()
            tm.Stop()
            ' The copy keeps the file's own extension, whatever dots its folder holds.
            Assert.EndsWith(".PDF", Trim(Strings.Left(d.lstDocsColab.List(1), 199)))
            d.lstDocsColab.ListIndex = 1
            d.cmdAbre.PerformClick()
            ' Waits at most 50 × 100 ms = 5 s for the viewer process. It stops early once the file
            ' exists and ends with a newline, meaning at least one argument line was written.
            For i = 1 To 50
                If IO.File.Exists(saida) AndAlso IO.File.ReadAllText(saida).EndsWith(vbLf) Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' The viewer gets the whole path as one argument.
            Dim args = IO.File.ReadAllLines(saida)
            ' A single line means the path with the space reached the viewer unsplit.
            Assert.Single(args)
            Assert.StartsWith("[/tmp/zenbetra/doc s/", args(0))
            Assert.EndsWith(".PDF]", args(0))
            d.Close()
        Finally
            S_ZenbeTra.A_Opcoes.RotVincDocColab = 0
            ' Restores the RG folder and the viewer, which other tests use, before removing the
            ' files made here.
            cnx.Execute("UPDATE DOCUMENTO_DETALHE SET Localizacao = '/tmp/zenbetra/documentos/' WHERE CodDocumento = 'RG'")
            cnx.Execute("UPDATE DOCUMENTO_PARAMETROS SET programaVisualizador = 'xdg-open' WHERE TipoArquivo = 'pdf'")
            f.Dispose()
            Pessoa(cnx, 9866, False)
            IO.Directory.Delete(pasta, True)
            If IO.Directory.Exists("/tmp/zenbetra/doc s") Then IO.Directory.Delete("/tmp/zenbetra/doc s", True)
            IO.File.Delete(script)
            IO.File.Delete(saida)
        End Try
    End Sub

End Class
