Option Strict Off
Option Explicit On
Partial Friend Class f77CadBasico

    ' Pick lists of the form: the value is the cmdPlist index that opens the list (PL1.Indice),
    ' named after the field PL1_Change fills with the choice (15 is the list cmdIncApar opens).
    Private Enum CPLST
        bcEstCiv = 0
        bcNacion = 1
        bcGrauInst = 2
        bcEmpresa = 3
        bcLiEsp = 4
        bcNacMae = 5
        bcPaisOcorr = 6
        bcSitador = 7
        bcPaisNasc = 8
        bcCidade = 9
        bcDPrest = 10
        bcUsrCadastro = 11
        bcEmpPortador = 12
        acLogin = 13
        dmTpDeficiencia = 14
        otTpAparelhoDefic = 15
        bcPais = 16
        bcPaisOrigem = 17
        bcTpLograd = 18
        bcPaisRFB = 19
        bcRacaCor = 20
        dmRaca = 21
        bcRacaCorE = 22
        bcSindic = 23
        AQbcVaga = 41
        AQbcCid = 42
        bcGenero = 43
        bcOrientacaoSex = 44
    End Enum

    ' Key codes the KeyPress/KeyDown handlers test.
    Private Enum eTeclas
        KEY_RETURN = 13
        KEY_VIRGULA = 44
        KEY_PONTO = 46
    End Enum

End Class
