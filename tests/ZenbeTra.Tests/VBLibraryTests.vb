' The VB6 compatibility layer (stubs/VBLibrary) through the program's own forms: a control array
' element of the candidate screen (f77CadBasico) joined to the form's txCampo_Change, and the menu
' arrays of the main window (MDIZenbeTra) joined to mnu..._Click(Index). Forms need the display
' (xvfb-run). Messages of the suite's libraries go to the file named by ZENBETRA_MSG_LOG, not to a box.
Imports ZenbeTra

Public Class VBLibraryTests

    Shared Sub New()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_vblibrary_msgs.txt"))
    End Sub

    Private Shared Sub Espera()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    <Fact>
    Public Sub DigitarNoCampoDoCandidatoLimpaADescricaoDoCodigo()
        Dim f As New f77CadBasico
        Try
            f.lblEstCiv.Caption = "Casado"
            f.lblNacion.Caption = "Brasileira"
            ' typing a new civil-state code (txCampo(4)) reaches txCampo_Change(4), which blanks
            ' only the description beside that code
            f.txCampo(4).Text = "2"
            Assert.Equal("", f.lblEstCiv.Caption)
            Assert.Equal("Brasileira", f.lblNacion.Caption)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MenuDeRelatoriosAbreOGraficoDeRescisoes()
        Dim m As New MDIZenbeTra
        Try
            ' Relatórios > Gráficos Desligamentos/Rescisões is element 4 of the mnuRelOpc array
            m.mnuRelOpc(4).PerformClick()
            Espera()
            Dim aberto As f77GrafRescisao = Application.OpenForms.OfType(Of f77GrafRescisao)().FirstOrDefault()
            Assert.NotNull(aberto)
            Assert.True(aberto.Visible)
        Finally
            For Each g In Application.OpenForms.OfType(Of f77GrafRescisao)().ToList()
                g.Dispose()
            Next
            m.Dispose()
        End Try
    End Sub

End Class
