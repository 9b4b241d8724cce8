Option Strict Off
Option Explicit On
Partial Friend Class F77CadFoto

    ''' <summary>
    ''' Opens the person's photo (CR_iCodPessoa is set before Load6): toolbar, the photo store's own
    ''' connection on the session's connection string (oCR_Inicializa), and the stored photo; save
    ''' and remove are enabled only when a photo was found.
    ''' </summary>
    Private Sub Form_Load()
        On Error GoTo Erro_Load

        CR77Lib.setaHelpContextID(Me)
        CR_s76CenterForm(Me)

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        mStrConexao = CR77LibLogin.HSIS.BDCnxString
        mTmpPath = CR77LibLogin.HSIS.DiretorioTemp
        mBDClasse = CR77LibLogin.HSIS.BDClasse
        If Not oCR_Inicializa() Then
            CR77Lib.oErr.CR_ExibeErros(mCodErro, mMsgErro, 16, "Inicialização", 0)
            Exit Sub
        End If

        Dim bTemFoto As Boolean = (CR_BuscaFoto() = 0)
        cmdSalvaImg.Enabled = bTemFoto
        cmdRemoveFoto.Enabled = bTemFoto
        Exit Sub

Erro_Load:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Abertura", 0)
    End Sub
End Class
