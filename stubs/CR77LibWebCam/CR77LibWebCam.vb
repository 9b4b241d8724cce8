' PLAIN STAND-IN for the suite's webcam library CR77LibWebCam: the path of the last captured photo
' (Diret), the photo screens' flags, and the video-capture window calls of the older capture
' screen, answering as a machine with no capture driver: no driver is listed, no capture window is
' made, nothing connects, and a copied frame is blank.
Public Module CR77LibWebCam
    ''' <summary>Path of the photo file the capture screen left behind ("" when none).</summary>
    Public Diret As String = ""
    ''' <summary>1 asks the person screen to reload the photo on its next activation.</summary>
    Public iUsaActivate As Short
    ''' <summary>Non-zero when the capture was started for a single photo.</summary>
    Public iCadFotoIndiv As Short

    Public Function ExisteArquivo(ByVal pArquivo As String) As Boolean
        Return pArquivo <> "" AndAlso System.IO.File.Exists(pArquivo)
    End Function

    Public Const WS_CHILD As Integer = &H40000000
    Public Const WS_VISIBLE As Integer = &H10000000
    Public Const WM_CAP_DRIVER_CONNECT As Integer = 1034
    Public Const WM_CAP_DRIVER_DISCONNECT As Integer = 1035
    Public Const WM_CAP_SET_PREVIEW As Integer = 1074
    Public Const WM_CAP_SET_PREVIEWRATE As Integer = 1076
    Public Const WM_CAP_SET_SCALE As Integer = 1077

    ''' <summary>Name and version of capture driver pDriver: there is none, so False.</summary>
    Public Function capGetDriverDescriptionA(ByVal pDriver As Short, ByRef pNome As String, ByVal pTamNome As Integer, ByRef pVersao As String, ByVal pTamVersao As Integer) As Boolean
        Return False
    End Function

    ''' <summary>Capture window: none can be made without a driver (0).</summary>
    Public Function capCreateCaptureWindowA(ByVal pNome As String, ByVal pEstilo As Integer, ByVal x As Integer, ByVal y As Integer, ByVal pLargura As Integer, ByVal pAltura As Integer, ByVal pPai As Integer, ByVal pId As Integer) As Integer
        Return 0
    End Function

    ''' <summary>Message to a capture window: nothing answers (0, so a driver connect fails).</summary>
    Public Function SendMessage(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Object) As Integer
        Return 0
    End Function

    Public Function SendMessageCam(ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
        Return 0
    End Function

    Public Function SetWindowPos(ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
        Return 0
    End Function

    ''' <summary>Copies the rectangle pRet (left, top, width, height) of pOrigem's picture into
    ''' pDestino, scaled to it; with no picture (no frame) the destination gets a blank frame.</summary>
    Public Sub CopyBuffer(ByVal pOrigem As Object, ByVal pDestino As Object, ByVal pRet As Object)
        Dim dest As Control = DirectCast(pDestino, Control)
        Dim bmp As New Bitmap(Math.Max(1, dest.Width), Math.Max(1, dest.Height))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Black)
            Dim img As Image = DirectCast(pOrigem, PictureBox).Image
            If img IsNot Nothing AndAlso CInt(pRet.width) > 0 AndAlso CInt(pRet.height) > 0 Then
                g.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), New Rectangle(CInt(pRet.left), CInt(pRet.top), CInt(pRet.width), CInt(pRet.height)), GraphicsUnit.Pixel)
            End If
        End Using
        DirectCast(pDestino, PictureBox).Image = bmp
    End Sub
End Module
