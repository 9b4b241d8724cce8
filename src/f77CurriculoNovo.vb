Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Currículo: shows the résumé of the person picked in CRMATR1 (education, courses, experience,
''' references and areas of interest, o76CV* classes), one tab each. The caller sets the person with
''' CR_SetPessoa before Show; another person can be picked on the screen.
''' </summary>
Friend Class f77CurriculoNovo
    Inherits VBLibrary.VB6Form

    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents SSTab1 As System.Windows.Forms.TabControl
    Public WithEvents cmdSair As VBLibrary.VB6CommandButton
    Private lstItens(4) As VBLibrary.VB6ListBox
    Private lCodPessoaMostrada As Integer = -1

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Dim vTitulos() As String = {"Formação", "Cursos", "Experiência", "Referências", "Interesses"}
        Me.ObjectIsInitializing = True
        Me.Text = "Currículo"
        Me.ClientSize = New System.Drawing.Size(560, 380)
        CRMATR1 = New CRSelMat80.CRMATR With {.Location = New System.Drawing.Point(8, 8), .Width = 540}
        SSTab1 = New System.Windows.Forms.TabControl With {.Location = New System.Drawing.Point(8, 86), .Size = New System.Drawing.Size(544, 254)}
        For i As Integer = 0 To 4
            Dim pg As New System.Windows.Forms.TabPage(vTitulos(i))
            lstItens(i) = New VBLibrary.VB6ListBox With {.Dock = DockStyle.Fill}
            pg.Controls.Add(lstItens(i))
            SSTab1.TabPages.Add(pg)
        Next
        cmdSair = New VBLibrary.VB6CommandButton With {.Text = "&Sair", .Location = New System.Drawing.Point(470, 346)}
        Controls.AddRange(New Control() {CRMATR1, SSTab1, cmdSair})
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
    End Sub

    Private Sub Form_Activate() Handles Me.Activate
        If CRMATR1.CR_oCodPessoa <> lCodPessoaMostrada Then sMostraTela()
    End Sub

    ''' <summary>Shows person pCodPessoa in the selector and lists their résumé: the selector raises
    ''' no Resposta for a person set by code.</summary>
    Public Sub CR_SetPessoa(ByVal pCodPessoa As Integer)
        CRMATR1_Resposta(CRMATR1.CR_SetPessoa(pCodPessoa))
    End Sub

    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        sMostraTela()
    End Sub

    Private Sub sMostraTela()
        lCodPessoaMostrada = CRMATR1.CR_oCodPessoa
        sCarrega(0, New o76CVFormacao)
        sCarrega(1, New o76CVCurso)
        sCarrega(2, New o76CVExperiencia)
        sCarrega(3, New o76CVReferencia)
        sCarrega(4, New o76CVInteresse)
    End Sub

    ''' <summary>Lists, in sequence order, the entries one résumé class holds for the person.</summary>
    Private Sub sCarrega(ByVal pAba As Integer, ByVal oCV As Object)
        lstItens(pAba).Clear()
        If lCodPessoaMostrada = 0 Then Exit Sub
        SetaConexao(oCV.BDConexao)
        oCV.BDClasse = HSIS.BDClasse
        oCV.CodPessoa = lCodPessoaMostrada
        oCV.TotalSet = True
        oCV.MontaSet()
        Do While oCV.Retorno = 0
            lstItens(pAba).AddItem(oCV.NroSeql & " - " & oCV.Observacao)
            oCV.LeProximo()
        Loop
    End Sub

    Private Sub cmdSair_Click() Handles cmdSair.Click
        VB6Methods.Unload6(Me)
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        I_CurriculoAberto = False
    End Sub

End Class
