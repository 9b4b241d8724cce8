' The exit-interview return codes and modes
' (src/m76EDConstantes.vb), the date-change dialog handing its answer back to the functional data
' screen (fDtAltGfip.Unload.vb) and the pre-registration dependent's save (sedDependente.Salva.vb).
' Needs db/load.sh run first (seed user ADMIN / admin123, company 001). Message boxes go to the file
' named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

Public Class ReturnCodesAndDialogsTests

    ''' <summary>
    ''' The shared constructor sets the log file once for the class, before any test here runs.
    ''' </summary>
    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_returncodes_msgs.txt"))
    End Sub

    Private Shared Function Entra() As ADODB.Connection
        ' Logs in with the seed user and must succeed. The company is then set to '001' by hand,
        ' and the session's connection is returned.
        Assert.True(CR77Lib.CR_f77Inicializa(0, "/user:ADMIN /pwd:admin123", 4))
        CR77LibLogin.HSIS.CodEmpresa = "001"
        Return CR77LibLogin.HSIS.BDConexao
    End Function

    Private Shared Function Conta(ByVal cnx As ADODB.Connection, ByVal pSql As String) As Integer
        ' Returns the first column of the first row as an Integer and closes the recordset. It is
        ' used for COUNT(*) queries and single values.
        Dim rs = cnx.Execute(pSql)
        Conta = CInt(rs.Fields(0).Value)
        rs.Close()
    End Function

    <Fact>
    Public Sub TipoDeQuestaoRecusaDuplicataEAlteracaoDeInexistenteETituloSaiUmAUm()
        Dim cnx = Entra()
        ' Removes rows from earlier runs, so the first insert of 9901 succeeds.
        cnx.Execute("DELETE FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao IN (9901, 9902)")
        cnx.Execute("DELETE FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = 9901")
        Dim oTp As New o76EDTipoQuestao
        Dim oTit As New o76EDTituloColuna
        Try
            ' Each object is given the connection and the database class before BuscaChave or
            ' Salva is called.
            oTp.BD = cnx : oTp.TipoBanco = CR77LibLogin.HSIS.BDClasse
            oTp.TipoQuestao = 9901 : oTp.Denominacao = "Teste" : oTp.NroColunas = 2
            ' BuscaChave comes before every Salva, and the result is read from Retorno: cp76EDOK
            ' for the first insert, 15 for the same key again, 45 for altering the absent 9902.
            oTp.BuscaChave()
            oTp.Salva(cpIncluir)
            Assert.Equal(cp76EDOK, oTp.Retorno)
            ' The same key again is refused, and an update of a key that is not there too.
            oTp.BuscaChave()
            oTp.Salva(cpIncluir)
            Assert.Equal(CShort(15), oTp.Retorno)
            oTp.TipoQuestao = 9902
            oTp.BuscaChave()
            oTp.Salva(cpAlterar)
            Assert.Equal(CShort(45), oTp.Retorno)
            ' Only 9901 may exist afterwards; the refused calls wrote nothing.
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao IN (9901, 9902)"))

            oTit.BD = cnx : oTit.TipoBanco = CR77LibLogin.HSIS.BDClasse
            oTit.TipoQuestao = 9901
            ' Adds titles T1 to T3 with order numbers 1 to 3 for type 9901.
            For i As Short = 1 To 3
                oTit.NroOrdem = i : oTit.TituloColuna = "T" & i
                oTit.BuscaChave()
                oTit.Salva(cpIncluir)
            Next
            ' Deleting by key takes one title; deleting all empties the type.
            oTit.NroOrdem = 2
            ' With NroOrdem set to 2, cpExcluirChave removes only that title, leaving 2 rows.
            ' cpExcluirTodos then removes the rest for the type.
            oTit.Exclui(cpExcluirChave)
            Assert.Equal(2, Conta(cnx, "SELECT COUNT(*) FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = 9901"))
            oTit.Exclui(cpExcluirTodos)
            Assert.Equal(0, Conta(cnx, "SELECT COUNT(*) FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = 9901"))
        Finally
            cnx.Execute("DELETE FROM RES_ENTRDESL_TPQUESTAO WHERE etqTipoQuestao IN (9901, 9902)")
            cnx.Execute("DELETE FROM RES_TPQUESTAO_TITCOL WHERE etcTipoQuestao = 9901")
        End Try
    End Sub

    <Fact>
    Public Sub DialogoDeDataGfipDevolveDataEDocumentoAoFechar()
        Entra()
        ' The date is preset in the global before the screen is shown. While the screen is loaded,
        ' P_iTelaHstGfipCarregada reads 1.
        P_colDtAltGfip = "01/03/2026"
        Dim f As New fDtAltGfip
        f.Show()
        Application.DoEvents()
        Assert.Equal(1, CInt(P_iTelaHstGfipCarregada))
        f.ckRegAltGfip.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
        f.txNumeroDocumento.Text = "DOC-7"
        ' Unload6 runs the screen's unload. This writes the checkbox (as 1), the unchanged date
        ' and the document number back to the globals, and resets the loaded flag to 0.
        VBLibrary.VB6Methods.Unload6(f)
        Application.DoEvents()
        Assert.Equal(1, CInt(P_colRegAltGfip))
        Assert.Equal("01/03/2026", CStr(P_colDtAltGfip))
        Assert.Equal("DOC-7", P_gfpNroDocumento)
        Assert.Equal(0, CInt(P_iTelaHstGfipCarregada))
    End Sub

    <Fact>
    Public Sub DependenteDoPreCadastroEGravadoPeloBotaoSalvar()
        Dim cnx = Entra()
        cnx.Execute("DELETE FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 990001")
        ' The pre-registration code, edit mode 1 and a cleared P_dpaAlterou are set before the
        ' screen is created. The save must then set P_dpaAlterou and store dependent 1.
        P_CodPreCad = 990001
        P_dpaModoEdicao = 1
        P_dpaAlterou = False
        ' The dialog takes its icon from the main window; a plain form stands for it here.
        Dim semMdi As Boolean = CR77LibView.FMDI Is Nothing
        If semMdi Then CR77LibView.FMDI = New Form
        Dim f As New sEdDependente
        Try
            f.Show()
            Application.DoEvents()
            f.txNomeDP.Text = "Ana Teste"
            f.txTipoDepend.Text = "01"
            f.txeDataNascDep.Text = "10/05/2015"
            ' opSexo(1) is stored as dpaSexoDepend '1'.
            f.opSexo(1).Value = True
            f.cmdSalva.PerformClick()
            Application.DoEvents()
            Assert.True(P_dpaAlterou)
            Assert.Equal(1, Conta(cnx, "SELECT COUNT(*) FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 990001 AND dpaNroDepend = 1 AND dpaNomeDepend = 'Ana Teste' AND dpaSexoDepend = '1' AND dpaTipoDepend = '01'"))
        Finally
            f.Dispose()
            ' FMDI is reset only when this test supplied it.
            If semMdi Then CR77LibView.FMDI = Nothing
            cnx.Execute("DELETE FROM DEPENDENTE_ADM WHERE dpaCodPreCad = 990001")
        End Try
    End Sub
End Class
