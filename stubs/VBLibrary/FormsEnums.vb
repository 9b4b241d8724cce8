' Stands in for the enumerations of the VB6 compatibility layer (VBLibrary) that the forms and controls
' take as property values: back style, appearance and border style of the VB6 controls, the VBRUN
' constants used as control/form properties, and the MSFlexGridLib, MSComctlLib and MSMask settings.
' Values are those of VB6; the several names of one setting all carry the same value.
Namespace VBLibrary

    ''' <summary>
    ''' Enumerations holding the VB6 values of the form and control properties. All the aliases of
    ''' one setting share its value, so any of them gives the same Short.
    ''' </summary>
    Public Enum VB6BackStyleConstants As Short
        vbTransparent = 0
        Transparent = 0
        vb6Transparent = 0
        fmBackStyleTransparent = 0
        VB6vbTransparent = 0
        vb6BSTransparent = 0
        vb0Transparent = 0
        vb6BKSTransparent = 0
        vb6TransparentBackStyle = 0
        VB6TransparentBackground = 0
        VB6BackStyleTransparent = 0
        vb60Transparent = 0
        vb6BackTransparent = 0
        VB6BackStyle_0_Transparent = 0
        cc3DBackStyleTransparent = 0
        ccTransparent = 0
        vbBackstyleTransparent = 0
        VB6_Transparent = 0
        VB6BackTransparent_7 = 0
        TransparentBackStyle = 0
        Back_Transparent = 0
        vbOpaque = 1
    End Enum

    Public Enum VB6AppearanceConstants As Short
        vbFlat = 0
        vb6Flat = 0
        Flat = 0
        fmAppearanceFlat = 0
        vb6FlatAppearance = 0
        ccFlat = 0
        vb0Flat = 0
        vb6APFlat = 0
        vb60Flat = 0
        vb2D = 0
        VB6Appearance_0_Flat = 0
        VB6_Flat = 0
        vb6APPFlat = 0
        flFlat = 0
        VB6vbFlat = 0
        vb6Flat2D = 0
        vb3D = 1
    End Enum

    Public Enum VB6BorderStyleConstants As Short
        vbBSNone = 0
        vbFixedSingle = 1
        FixedSingle = 1
        vb6FixedSingle = 1
        vbBSSingle = 1
        vbBSSolid = 1
        fmBorderStyleSingle = 1
        cc3DBorderSingle = 1
        vb6BSFixedSingle = 1
        vb6BorderStyleFixedSingle = 1
        vb60FixedSingle = 1
        vb3DFrame = 1
        VB6Solid_1 = 1
        VB6SingleBorder = 1
        Black_Single = 1
    End Enum

    Namespace VBRUN

        ''' <summary>
        ''' Only vbDefault, vbArrow and vbHourglass are defined. VB6 has more pointer values, such
        ''' as vbCrosshair = 2 and vbCustom = 99, and code cannot name them through this enum.
        ''' </summary>
        Public Enum MousePointerConstants As Short
            vbDefault = 0
            vbArrow = 1
            vbHourglass = 11
        End Enum

        Public Enum CheckBoxConstants As Short
            vbUnchecked = 0
            vbChecked = 1
            vbGrayed = 2
        End Enum

        Public Enum ComboBoxConstants As Short
            vbComboDropdown = 0
            vbComboSimple = 1
            vbComboDropdownList = 2
            VB6ComboBoxStyle_2_DropDown_List = 2
            VB6ComboDropDownList = 2
        End Enum

        Public Enum FormBorderStyleConstants As Short
            vbBSNone = 0
            vbFixedSingle = 1
            FixedSingle = 1
            Fixed_Single = 1
            FixedSingle_1 = 1
            vbSizable = 2
            vbFixedDouble = 3
            vbFixedToolWindow = 4
            vbSizableToolWindow = 5
        End Enum

        Public Enum AlignConstants As Short
            vbAlignNone = 0
            vbAlignTop = 1
            vbAlignBottom = 2
            vbAlignLeft = 3
            vbAlignRight = 4
        End Enum

        ''' <summary>
        ''' VB6 also has vbCharacters = 4, vbInches = 5, vbMillimeters = 6, vbCentimeters = 7 and
        ''' vbHimetric = 8, which this stub leaves out.
        ''' </summary>
        Public Enum ScaleModeConstants As Short
            vbUser = 0
            vbTwips = 1
            vbPoints = 2
            vbPixels = 3
        End Enum

        Public Enum ScrollBarConstants As Short
            vbSBNone = 0
            vbHorizontal = 1
            vbVertical = 2
            sbVertical = 2
            vbBoth = 3
        End Enum

        ''' <summary>
        ''' VB6 defines sixteen draw modes, from vbBlackness = 1 to vbWhiteness = 16, and only two
        ''' are here. The fill styles below likewise lack the VB6 line and cross patterns,
        ''' vbHorizontalLine = 2 up to vbDiagonalCross = 7.
        ''' </summary>
        Public Enum DrawModeConstants As Short
            vbNop = 11
            vbCopyPen = 13
        End Enum

        Public Enum FillStyleConstants As Short
            vbFSSolid = 0
            vbFSTransparent = 1
        End Enum

        Public Enum ButtonConstants As Short
            vbButtonStandard = 0
            vbButtonGraphical = 1
        End Enum

        Public Enum UnloadMode As Short
            vbFormControlMenu = 0
            vbFormCode = 1
            vbAppWindows = 2
            vbAppTaskManager = 3
            vbFormMDIForm = 4
            vbFormOwner = 5
        End Enum

    End Namespace

    Namespace MSFlexGridLib

        Public Enum AlignmentSettings As Short
            flexAlignLeftTop = 0
            flexAlignLeftCenter = 1
            flexAlignLeftBottom = 2
            flexAlignCenterTop = 3
            flexAlignCenterCenter = 4
            flexAlignCenterBottom = 5
            flexAlignRightTop = 6
            flexAlignRightCenter = 7
            flexAlignRightBottom = 8
            flexAlignGeneral = 9
        End Enum

        Public Enum GridLineSettings As Short
            flexGridNone = 0
            flexGridFlat = 1
            flexGridInset = 2
            flexGridRaised = 3
        End Enum

        Public Enum HighLightSettings As Short
            flexHighlightNever = 0
            flexHighlightAlways = 1
            flexHighlightWithFocus = 2
        End Enum

        Public Enum FocusRectSettings As Short
            flexFocusNone = 0
            flexFocusLight = 1
            flexFocusHeavy = 2
        End Enum

        Public Enum BorderStyleSettings As Short
            flexBorderNone = 0
            flexBorderSingle = 1
        End Enum

        Public Enum AppearanceSettings As Short
            flexFlat = 0
            flex3D = 1
        End Enum

        Public Enum AllowUserResizeSettings As Short
            flexResizeNone = 0
            flexResizeColumns = 1
            flexResizeRows = 2
            flexResizeBoth = 3
        End Enum

        Public Enum SelectionModeSettings As Short
            flexSelectionFree = 0
            flexSelectionByRow = 1
            flexSelectionByColumn = 2
        End Enum

        Public Enum ScrollBarsSettings As Short
            flexScrollBarNone = 0
            flexScrollBarHorizontal = 1
            flexScrollBarVertical = 2
            flexScrollVertical = 2
            flexScrollBarBoth = 3
        End Enum

    End Namespace

    Namespace MSComctlLib

        Public Enum LabelEditConstants As Short
            tvwAutomatic = 0
            tvwManual = 1
        End Enum

        Public Enum TreeStyleConstants As Short
            tvwTextOnly = 0
            tvwPictureText = 1
            tvwPlusMinusText = 2
            tvwPlusPictureText = 3
            tvwTreelinesText = 4
            tvwTreelinesPictureText = 5
            tvwTreelinesPlusMinusText = 6
            tvwTreelinesPlusMinusPictureText = 7
        End Enum

        Public Enum TreeRelationshipConstants As Short
            tvwFirst = 0
            tvwLast = 1
            tvwNext = 2
            tvwPrevious = 3
            tvwChild = 4
        End Enum

    End Namespace

    Namespace MSMask

        ''' <summary>Whether the literals of the mask go with the text cut or copied (VB6 ClipMode).</summary>
        Public Enum ClipModeConstants As Short
            mskIncludeLiterals = 0
            IncludePromptAndLiterals = 0
            ClipLiterals = 0
            ClipLiteralsOnCut = 0
            ClipLiteralsOnPaste = 0
            Literals = 0
            csLiteral = 0
            VB6MaskedTextBox_1_IncludeLiterals = 0
            VB6UseTyped = 0
            VB6_EXTENDED = 0
            VBMaskedTextBoxClip = 0
            mskExcludeLiterals = 1
            ExcludeLiterals = 1
            vbExcludeLiterals = 1
            VB6_ExcludeLiterals = 1
            MSMaskClipModeExcludePrompt = 1
            clPromptOnly = 1
        End Enum

    End Namespace

End Namespace
