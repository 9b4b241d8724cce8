' Captures a still photo from a webcam and hands it to a photo form. Form_Load lists the capture
' drivers, and Form_Activate starts vTimer and opens a preview capture window inside Picture1.
' Each timer tick grabs a frame through the clipboard into Picture1 and copies the area under shp1
' into Pic2. cmdCaptura saves Pic2 to a temp file, asks for confirmation, writes a JPEG and passes
' it to F77GerFotos or F77CadFoto. hHwndCam is the shared state: 0 means no capture window,
' opening skips when it is nonzero, and closing resets it to 0.
Imports ADODB
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods

Friend Class F77CaptaWebcam
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Set to 1 when HSIS.IndCandidato is True and 0 otherwise; it only selects the HelpContextID
    ''' in Form_Load.
    ''' </summary>
    Dim iCandidato As Short
    ''' <summary>
    ''' Sent to the capture window on every tick before COPY; the tick then reads the frame as a
    ''' bitmap from the clipboard.
    ''' </summary>
    Const GET_FRAME As Integer = 1084
    Const COPY As Integer = 1054
    ''' <summary>
    ''' Passed as wParam to WM_CAP_DRIVER_CONNECT; nothing here changes it from 0.
    ''' </summary>
    Dim iDevice As Integer = 0
    ''' <summary>
    ''' Capture window handle; 0 means no window exists, and the open and close routines rely on
    ''' that.
    ''' </summary>
    Dim hHwndCam As Integer

    Dim SELECTOR As tRECT

    Dim Sql As String = ""
    Dim rs As Recordset

    ''' <summary>
    ''' Native GUID layout of 4 + 2 + 2 + 8 = 16 bytes; Data4 is marshalled inline as exactly 8
    ''' bytes, so it must be allocated through New(True) or InitializeUDT before use.
    ''' </summary>
    Structure GUID
        Implements System.ICloneable

        Dim Data1 As Integer
        Dim Data2 As Short
        Dim Data3 As Short
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8, ArraySubType:=System.Runtime.InteropServices.UnmanagedType.U1)> Public Data4() As Byte

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            Data4 = New Byte(7) {}
        End Sub

        ''' <summary>
        ''' Copying Me still shares the Data4 array reference, so the array is copied separately to
        ''' keep the clone independent.
        ''' </summary>
        Public Function Clone() As F77CaptaWebcam.GUID
            Dim copia As F77CaptaWebcam.GUID = Me
            copia.Data4 = VBLibrary.VB6Support.CloneArray6(Of Byte)(Data4, False)
            Return copia
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    Structure GdiplusStartupInput
        Dim GdiplusVersion As Integer
        Dim DebugEventCallback As Integer
        Dim SuppressBackgroundThread As Integer
        Dim SuppressExternalCodecs As Integer
    End Structure

    ''' <summary>
    ''' Holds a nested GUID; the constructor allocates that GUID's Data4, and Clone deep-copies it
    ''' through GUID.Clone.
    ''' </summary>
    Structure EncoderParameter
        Implements System.ICloneable

        Dim GUID As F77CaptaWebcam.GUID
        Dim NumberOfValues As Integer
        Dim [type] As Integer
        Dim value As Integer

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            Me.GUID = New F77CaptaWebcam.GUID(True)
        End Sub

        Public Function Clone() As F77CaptaWebcam.EncoderParameter
            Dim copia As F77CaptaWebcam.EncoderParameter = Me
            copia.GUID = Me.GUID.Clone()
            Return copia
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    ''' <summary>
    ''' One count plus a single inline parameter; Clone chains down to EncoderParameter.Clone and
    ''' then GUID.Clone.
    ''' </summary>
    Structure EncoderParameters
        Implements System.ICloneable

        Dim count As Integer
        Dim Parameter As F77CaptaWebcam.EncoderParameter

        Public Sub New(ByVal dummyArg As Boolean)
            InitializeUDT()
        End Sub

        Public Sub InitializeUDT()
            Parameter = New F77CaptaWebcam.EncoderParameter(True)
        End Sub

        Public Function Clone() As F77CaptaWebcam.EncoderParameters
            Dim copia As F77CaptaWebcam.EncoderParameters = Me
            copia.Parameter = Parameter.Clone()
            Return copia
        End Function

        Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
            Return Clone()
        End Function
    End Structure

    Private Declare Function GdiplusStartup Lib "GDIPlus" (ByRef token As Integer, ByRef inputbuf As GdiplusStartupInput, Optional ByVal outputbuf As Integer = 0) As Integer
    Private Declare Function GdiplusShutdown Lib "GDIPlus" (ByVal token As Integer) As Integer

    Private Declare Function GdipCreateBitmapFromHBITMAP Lib "GDIPlus" (ByVal hbm As Integer, ByVal hpal As Integer, ByRef Bitmap As Integer) As Integer
    Private Declare Function GdipDisposeImage Lib "GDIPlus" (ByVal Image As Integer) As Integer

    Private Declare Function GdipSaveImageToFile Lib "GDIPlus" (ByVal Image As Integer, ByVal filename As Integer, ByRef clsidEncoder As GUID, ByRef encoderParams As EncoderParameters) As Integer

    Private Declare Function CLSIDFromString Lib "ole32" (ByVal str As Integer, ByRef id As GUID) As Integer

    Private Declare Function DestroyWindow Lib "user32" (ByVal hwnd As Integer) As Integer

    ''' <summary>
    ''' Writes the cropped frame in Pic2 to a temp file and shows it stretched in img1 and Pic4;
    ''' only on a Yes answer does it write the JPEG and pass it on.
    ''' </summary>
    Private Sub cmdCaptura_Click() Handles cmdCaptura.Click
        Dim Arquivo As String
        Dim Result As Integer

        Arquivo = "xx.jpg"

        ' Diret is used both as the preview file and as the final JPEG target.
        Diret = HSIS.DiretorioTemp & "\" & Arquivo

        SavePicture6(Pic2.Image, Diret)
        img1.Stretch = True
        img1.Picture = LoadPicture6(Diret)

        Picture1.Picture = Nothing
        ' Paints img1's picture into Pic4 at img1's size, which Form_Activate sets to 1935 by
        ' 2295.
        Pic4.PaintPicture(img1.Picture, 0, 0, img1.Width, img1.Height, 0, 0, -1, -1, VBLibrary.VBRUN.DrawModeConstants.vbNop)

        If MsgBox6("Deseja manter esta foto?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Aviso") = MsgBoxResult.Yes Then
            PicJPG.PaintPicture(Pic2.Image, 0, 0, Pic2.Width, Pic2.Height, 0, 0, -1, -1, VBLibrary.VBRUN.DrawModeConstants.vbNop)

            ' Pic4 is saved to Diret first. SaveJPG then overwrites the same file (DiretorioTemp &
            ' "\xx.jpg" equals Diret) with PicJPG at quality 100.
            SavePicture6(Pic4.Image, Diret)
            Result = SaveJPG(PicJPG.Image, HSIS.DiretorioTemp & "\xx.jpg", 100)

            ' A nonzero Result from SaveJPG leaves the form open and shows no message.
            If Result = 0 Then
                ' iCadFotoIndiv 0 sends the photo to F77GerFotos, and any other value sends it to
                ' F77CadFoto; each reloads the file from Diret, calls AddFoto, then closes this
                ' form.
                If iCadFotoIndiv = 0 Then
                    F77GerFotos.picFtJpg.Picture = LoadPicture6(Diret)
                    F77GerFotos.AddFoto()

                    Unload6(Me)
                Else
                    F77CadFoto.picFtJpg.Picture = LoadPicture6(Diret)
                    F77CadFoto.AddFoto()

                    Unload6(Me)
                End If
            End If
        End If

    End Sub

    Private Sub cmdConfigDisplay_Click() Handles cmdConfigDisplay.Click
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' Any error is shown through CR_ExibeErros and execution resumes at MostraCursor, so the
        ' mouse pointer is always reset.
        On Error GoTo Trata_Erro

        Select Case Button.Key
            Case "SAI"
                Unload6(Me)
        End Select

MostraCursor:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_Erro:
        Dim X_Ret As Short
        X_Ret = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Operação", 0)
        Resume MostraCursor
    End Sub

    Private Sub Form_Activate() Handles Me.Activate
        ' The sizes are reapplied on every activation.
        vTimer.Enabled = True
        With Pic2
            .Height = 3390
            .Width = 2715
        End With

        With Pic4
            .Height = 2295
            .Width = 1935
        End With

        With img1
            .Height = 2295
            .Width = 1935
        End With

        ' On later activations this returns at once because hHwndCam is already nonzero.
        abreJanelaVisualizacao()

    End Sub

    ''' <summary>
    ''' Does the same work as vTimer_Timer except for the final DoEvents6.
    ''' </summary>
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick

        DoEvents6()

        SendMessageCam(hHwndCam, GET_FRAME, 0, 0)
        SendMessageCam(hHwndCam, COPY, 0, 0)

        ' The clipboard is cleared after the read, so it holds no frame between ticks.
        Picture1.Picture = CType(Clipboard6.GetData(VBLibrary.VBRUN.ClipBoardConstants.vbCFBitmap), System.Drawing.Image)
        Clipboard6.Clear()
        DoEvents6()

        ' Built from shp1's bounds; CopyBuffer copies that region of Picture1 into Pic2, so moving
        ' or resizing shp1 changes the saved crop.
        Dim SELECTOR As tRECT
        With SELECTOR
            .left = shp1.Left
            .top = shp1.Top
            .height = shp1.Height
            .width = shp1.Width
        End With

        CopyBuffer(Picture1, Pic2, SELECTOR)

    End Sub

    Private Sub Form_Load() Handles Me.Load
        Call CR77Lib.setaHelpContextID(Me)

        iCandidato = If(HSIS.IndCandidato = True, 1, 0)

        Select Case iCandidato
            Case 0, 2, 3
                Me.HelpContextID = 40101610
            Case 1
                Me.HelpContextID = 50101610
        End Select

        Me.Top = 500
        Me.Left = 2070

        '======> Barra de botoes
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        Call carregaDispositivos()

        ' With one device it is selected automatically; with none an error is shown; with more
        ' than one the form grows to a height of 6585.
        If cbDispositivos.Items.Count = 1 Then
            cbDispositivos.SelectedIndex = 0
        ElseIf cbDispositivos.Items.Count <= 0 Then
            MessageBox.Show("Nenhum dispositivo encontrado!", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf cbDispositivos.Items.Count > 1 Then
            Me.Height = 6585
        End If

    End Sub

    Private Sub carregaDispositivos()
        Dim DeviceSearch As String
        Dim DeviceVersion As String
        Dim i As Integer

        Dim ret As Boolean

        ' Both buffers are padded to the 100 characters passed as their lengths; Trim strips that
        ' padding from each name.
        DeviceSearch = Space(100)
        DeviceVersion = Space(100)

        i = 0
        ' Indices are probed from 0 until the call fails; for example, drivers at 0 and 1 give two
        ' items, and the loop stops when index 2 returns False.
        Do
            ret = capGetDriverDescriptionA(i, DeviceSearch, 100, DeviceVersion, 100)

            If ret = True Then
                cbDispositivos.Items.Add(DeviceSearch.Trim())
            End If

            i = i + 1
        Loop Until ret = False

    End Sub

    ''' <summary>
    ''' The preview is disconnected and destroyed before the timer stops.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        fechaJanelaVisualizacao()

        vTimer.Enabled = False
    End Sub

    Private Sub vTimer_Timer() Handles vTimer.Timer

        DoEvents6()

        SendMessageCam(hHwndCam, GET_FRAME, 0, 0)
        SendMessageCam(hHwndCam, COPY, 0, 0)

        Picture1.Picture = CType(Clipboard6.GetData(VBLibrary.VBRUN.ClipBoardConstants.vbCFBitmap), System.Drawing.Image)

        Clipboard6.Clear()
        DoEvents6()

        Dim SELECTOR As tRECT
        With SELECTOR
            .left = shp1.Left
            .top = shp1.Top
            .height = shp1.Height
            .width = shp1.Width
        End With

        CopyBuffer(Picture1, Pic2, SELECTOR)

        DoEvents6()

    End Sub

    Private Sub abreJanelaVisualizacao()
        Dim altura As Integer
        Dim largura As Integer
        Dim inicio As Date

        largura = Picture1.Height
        altura = Picture1.Width

        ' Prevents a second capture window when Form_Activate fires again.
        If hHwndCam <> 0 Then Exit Sub

        ' Created as a visible child of Picture1 at 640 by 480, titled with the selected index;
        ' SetWindowPos later resizes it.
        hHwndCam = capCreateCaptureWindowA(CStr(cbDispositivos.SelectedIndex), WS_CHILD Or WS_VISIBLE, 0, 0, 640, 480, Picture1.Handle.ToInt32, 0)

        inicio = Date.Now

        ' Pumps messages for about one second before connecting the driver.
        Do Until (Date.Now - inicio).TotalMilliseconds > 1000
            System.Windows.Forms.Application.DoEvents()
        Loop

        ' The connect message returns 1 on success; -1 as wParam turns scaling and preview on, and
        ' the preview rate is 66 ms per frame, about 15 per second.
        If SendMessage(hHwndCam, WM_CAP_DRIVER_CONNECT, iDevice, 0) = 1 Then
            SendMessageCam(hHwndCam, WM_CAP_SET_SCALE, -1, 0)
            SendMessageCam(hHwndCam, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessageCam(hHwndCam, WM_CAP_SET_PREVIEW, -1, 0)

            ' Resizes the capture window to match Picture1.
            SetWindowPos(hHwndCam, 1, 0, 0, CInt(Picture1.Width), CInt(Picture1.Height), 6)
        Else
            ' On failure the window is destroyed and the handle reset, so a later activation can
            ' try again.
            If hHwndCam <> 0 Then DestroyWindow(hHwndCam)
            hHwndCam = 0
        End If
    End Sub

    Private Sub fechaJanelaVisualizacao()

        ' Disconnects the driver before destroying the window; resetting hHwndCam lets
        ' abreJanelaVisualizacao open a new one.
        SendMessageCam(hHwndCam, WM_CAP_DRIVER_DISCONNECT, cbDispositivos.SelectedIndex, 0)

        If hHwndCam <> 0 Then DestroyWindow(hHwndCam)
        hHwndCam = 0
    End Sub

    ''' <summary>
    ''' Returns 0 on success and 1 on any error, including when pict is not a Bitmap. quality
    ''' defaults to 80, and cmdCaptura passes 100.
    ''' </summary>
    Function SaveJPG(ByVal pict As System.Drawing.Image, ByVal filename As String, Optional ByVal quality As Byte = 80) As Integer
        Dim bmp As System.Drawing.Bitmap

        On Error GoTo retorno1

        bmp = pict

        Dim parametros As New System.Drawing.Imaging.EncoderParameters(1)
        ' The quality value is passed as a Long, matching the 64-bit overload of the
        ' EncoderParameter constructor.
        parametros.Param(0) = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(quality))
        bmp.Save(filename, ObtemCodecJpeg(), parametros)
        SaveJPG = 0

        Exit Function

retorno1:

        SaveJPG = 1
    End Function

    ''' <summary>
    ''' The constructor runs InitializeComponents, which sets ObjectIsInitializing to True while
    ''' InitializeComponent builds the controls.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        ObjectIsInitializing = True
        InitializeComponent()
        ObjectIsInitializing = False
    End Sub

End Class
