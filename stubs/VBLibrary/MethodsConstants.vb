' Stands in for the VB6 compatibility runtime's constant modules: the VB6 globals that src uses unqualified
' under "Imports VBLibrary.VBRUN" (vbModal, vbModeless, vbDefault, vbHourglass, vbKeyHome/Left/Right), VBRUN's ClipBoardConstants and FormShowConstants,
' and VBA's VbStrConv. (The control and form property enums of VBRUN are in the forms' files.)
Namespace Global.VBLibrary.VBRUN

    Public Enum ClipBoardConstants
        vbCFLink = -16640
        vbCFRTF = -16639
        vbCFText = 1
        vbCFBitmap = 2
        vbCFMetafile = 3
        vbCFDIB = 8
        vbCFPalette = 9
        vbCFEMetafile = 14
        vbCFFiles = 15
    End Enum

    Public Enum FormShowConstants
        vbModeless = 0
        vbModal = 1
    End Enum

    Public Module VBRUNGlobals
        Public Const vbModeless As Short = 0
        Public Const vbModal As Short = 1
        Public Const vbDefault As Short = 0
        Public Const vbHourglass As Short = 11
        Public Const vbKeyHome As Short = 36
        Public Const vbKeyLeft As Short = 37
        Public Const vbKeyRight As Short = 39
    End Module

End Namespace

Namespace Global.VBLibrary.VBA

    Public Enum VbStrConv
        vbUpperCase = 1
        vbLowerCase = 2
        vbProperCase = 3
        vbWide = 4
        vbNarrow = 8
        vbKatakana = 16
        vbHiragana = 32
        vbUnicode = 64
        vbFromUnicode = 128
    End Enum

End Namespace

Namespace Global.VBLibrary
    ' Modules src imports; each holds what src calls from it.
    Public Module Funcoes
    End Module
    Public Module Caracteres
    End Module
    Public Module Compatibility
    End Module
    Public Module DateAndTimeFunctions
    End Module
    Public Module VB6Constants
    End Module
    Public Module VB6Varios
    End Module
    Public Module Support
    End Module
    Namespace VB6Library
        Public Module Extensions
        End Module
    End Namespace
End Namespace
