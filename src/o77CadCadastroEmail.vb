Option Strict Off
Option Explicit On

''' <summary>
''' Reads the e-mail templates (CADASTRO_EMAIL) into o77CadastroEmail objects. A template has a type
''' (TipoEmail, e.g. 2 = dismissal from a selection process), is enabled or not (Habilitado) and is sent
''' automatically or by hand (Automatico); its text is kept in ten parts.
''' </summary>
Friend Class o77CadCadastroEmail

    Private mCnx As ADODB.Connection

    Public Sub New(ByVal pConexao As ADODB.Connection)
        MyBase.New()
        mCnx = pConexao
    End Sub

    ''' <summary>
    ''' The enabled template of type pTipoEmail (the first by code when there are several); Nothing when
    ''' the type has no enabled template or the read fails.
    ''' </summary>
    Public Function CarregaHabilitado(ByVal pTipoEmail As Short) As o77CadastroEmail
        Dim xDset As ADODB.Recordset
        Dim xEml As o77CadastroEmail = Nothing
        On Error GoTo TrataErro
        xDset = fAbreParam(fConexao(mCnx), "SELECT * FROM CADASTRO_EMAIL WHERE TipoEmail = ? AND Habilitado = 1 ORDER BY CodTipoEmail", pTipoEmail)
        If Not xDset.EOF Then
            xEml = New o77CadastroEmail
            With xEml
                .CodTipoEmail = "" & xDset.Fields("CodTipoEmail").Value
                .Descricao = "" & xDset.Fields("Descricao").Value
                .CodEmailCorp = "" & xDset.Fields("CodEmailCorp").Value
                .CodAssinatura = fValorCampo(xDset.Fields("CodAssinatura").Value, True)
                .TipoEmail = CStr(pTipoEmail)
                .Habilitado = 1
                .Automatico = fValorCampo(xDset.Fields("Automatico").Value, True)
                .AnexoEmail = "" & xDset.Fields("AnexoEmail").Value
                .TextoEmail1 = "" & xDset.Fields("TextoEmail1").Value
                .TextoEmail2 = "" & xDset.Fields("TextoEmail2").Value
                .TextoEmail3 = "" & xDset.Fields("TextoEmail3").Value
                .TextoEmail4 = "" & xDset.Fields("TextoEmail4").Value
                .TextoEmail5 = "" & xDset.Fields("TextoEmail5").Value
                .TextoEmail6 = "" & xDset.Fields("TextoEmail6").Value
                .TextoEmail7 = "" & xDset.Fields("TextoEmail7").Value
                .TextoEmail8 = "" & xDset.Fields("TextoEmail8").Value
                .TextoEmail9 = "" & xDset.Fields("TextoEmail9").Value
                .TextoEmail10 = "" & xDset.Fields("TextoEmail10").Value
            End With
        End If
        xDset.Close()
        CarregaHabilitado = xEml
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77CadCadastroEmail: CarregaHabilitado")
        CarregaHabilitado = Nothing
    End Function

End Class
