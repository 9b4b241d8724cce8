' VB6 method modules of stubs/VBLibrary (Methods*.vb), through the program's own structures.
Imports VBLibrary
Imports ZenbeTra

Public Class VBMethodsTests

    ' Seleção > Identificação: I_PERFIL builds its table of symbols tabSimb() with Redim6, fills slot 0, grows it
    ' with RedimPreserve6 and finds a table again by Trim(tabela.Value); TD_tabSimb holds String * 30 fields.
    <Fact>
    Public Sub TabelaDeSimbolosDaSelecaoCresceComCamposDeTamanhoFixo()
        Dim tabSimb() As TD_tabSimb = Nothing
        VB6ArrayMethods.Redim6(tabSimb, 0, 0)
        tabSimb(0).tabela.Value = "PESSOA_PESS"
        VB6ArrayMethods.RedimPreserve6(tabSimb, 0, 1)
        tabSimb(1).tabela.Value = "MATRICULA_EXTERNA_E_MAIS_DE_TRINTA"

        Assert.Equal(1, VB6ArrayMethods.UBound6(tabSimb, 1))
        Assert.Equal("PESSOA_PESS", Trim(tabSimb(0).tabela.Value))
        Assert.Equal(30, tabSimb(0).tabela.Value.Length)
        Assert.Equal("MATRICULA_EXTERNA_E_MAIS_DE_TR", tabSimb(1).tabela.Value)
        Assert.Equal(New String(ControlChars.NullChar, 30), tabSimb(1).Chave.Value)
    End Sub

End Class
