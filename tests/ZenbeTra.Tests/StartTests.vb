' Job 1 and 2 through the start form itself: MDIZenbeTra's load signs in (user and password in the
' start arguments), reads the options and lists the user's companies; picking one in cbEmpresa runs
' cbEmpresa_Click, which starts the company and enables the menus the user's rights allow.
' Needs db/load.sh run first. Message boxes go to the file named by ZENBETRA_MSG_LOG.
Imports ZenbeTra

Public Class StartTests

    <Fact>
    Public Sub LoginListaEmpresasEEscolhaHabilitaOsMenus()
        Environment.SetEnvironmentVariable("ZENBETRA_MSG_LOG", IO.Path.Combine(IO.Path.GetTempPath(), "zenbetra_start_msgs.txt"))
        Environment.SetEnvironmentVariable("ZENBETRA_ARGS", "/user:ADMIN /pwd:admin123")
        Dim mdi As New MDIZenbeTra
        Try
            mdi.Show()
            Application.DoEvents()

            Assert.Equal("ADMIN", UCase(CR77LibLogin.HSIS.UsrNome))
            Assert.False(mdi.mnuCadastros.Enabled)
            Dim i = mdi.cbEmpresa.FindString("001")
            Assert.True(i >= 0)

            mdi.cbEmpresa.SelectedIndex = i
            Application.DoEvents()

            Assert.Equal("001", CR77LibLogin.HSIS.CodEmpresa)
            Assert.StartsWith("001-", mdi.stBar.Panels.Item(2).Text)
            Assert.True(mdi.mnuCadastros.Enabled)
            Assert.True(mdi.mnuRelat.Enabled)
            Assert.False(mdi.picSelEmp.Visible)
        Finally
            Environment.SetEnvironmentVariable("ZENBETRA_ARGS", Nothing)
            If Not mdi.IsDisposed Then mdi.Dispose()
        End Try
    End Sub

End Class
