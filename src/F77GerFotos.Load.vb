Option Strict Off
Option Explicit On
Imports VB6 = VBLibrary
Partial Friend Class F77GerFotos

    ''' <summary>
    ''' Opens the photo manager: toolbar, the photo store's own connection (oCR_Inicializa, on the
    ''' session's connection string), the comparison operators of the date filters (ListIndex 0..5
    ''' is =, >, &lt;, >=, &lt;=, &lt;> in ExecSelec), the filters at their start values, the grid and the
    ''' registration-number selector.
    ''' </summary>
    Private Sub Form_Load()
        Dim sOper As Object
        On Error GoTo Erro_Load

        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon

        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        mStrConexao = CR77LibLogin.HSIS.BDCnxString
        mTmpPath = CR77LibLogin.HSIS.DiretorioTemp
        mBDClasse = CR77LibLogin.HSIS.BDClasse
        If Not oCR_Inicializa() Then
            CR77Lib.oErr.CR_ExibeErros(mCodErro, mMsgErro, 16, "Inicialização", 0)
        End If

        For Each sOper In New String() {"=", ">", "<", ">=", "<=", "<>"}
            cbCond.AddItem(sOper)
            cbCondRS.AddItem(sOper)
        Next

        Call cmdInicialFiltros_Click()
        Call MontaGrid()

        With CRLibMatric.MATRIC
            .Candidato = 0
            .Cadastro = CRSelMat80.crEnumTipoCadastro.crCadastroNormal
            .Pessoa = CRSelMat80.crEnumTipoPessoa.crSelPessoaTodos
            .Situacao = CRSelMat80.crEnumUltimaSituacao.crSituacaoTodos
            .PermiteSelecao = True
        End With
        CRLibMatric.CR_fStartMATRIC(CRMATR1)
        Exit Sub

Erro_Load:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Abertura", 0)
    End Sub
End Class
