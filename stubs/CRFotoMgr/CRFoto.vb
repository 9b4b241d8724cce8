' Stands in for CRFotoMgr (the suite's person photo control, CRFoto): shows the photo kept in
' PESSOA_FOTO1 (pesFoto) for a person; CR_LimpaFoto clears it.
Namespace CRFotoMgr

    Public Class CRFoto
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly picFoto As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Name = "picFoto"}
        ''' <summary>The person whose photo CR_BuscaFoto shows.</summary>
        Public Property CR_iCodPessoa As Integer

        Public Property AutoRedraw As Boolean

        Public Sub New()
            MyBase.New()
            Controls.Add(picFoto)
        End Sub

        ''' <summary>Shows the stored photo of CR_iCodPessoa; False (and no picture) when there is none.</summary>
        Public Function CR_BuscaFoto() As Boolean
            picFoto.Image = Nothing
            If CR_iCodPessoa = 0 Then Return False
            Dim v As Object = CR77LibLogin.BDAux.BDValor("SELECT pesFoto FROM PESSOA_FOTO1 WHERE pesCodPessoa = ?", CR_iCodPessoa)
            Dim bytes As Byte() = TryCast(v, Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then picFoto.Image = Nothing : Return False
            Using ms As New System.IO.MemoryStream(bytes)
                picFoto.Image = New Bitmap(Image.FromStream(ms))
            End Using
            Return True
        End Function

        Public Sub CR_LimpaFoto()
            picFoto.Image = Nothing
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
