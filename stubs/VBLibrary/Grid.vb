' Stands in for the MSFlexGrid of the VB6 compatibility layer (VBLibrary.VB6MSFlexGrid, VB6FlexGrid) on a
' read-only Windows Forms DataGridView: every VB6 cell (fixed ones included) is a DataGridView cell;
' fixed rows/columns are frozen and drawn in the fixed colours. Rows, Cols, FixedRows, FixedCols,
' TextMatrix, Row/Col/Text, RowSel/ColSel, ColWidth and Height (twips), ColAlignment/FixedAlignment/CellAlignment,
' FormatString, AddItem/Clear and the Click/DblClick/SelChange events behave as in VB6.
Imports System.ComponentModel

Namespace VBLibrary

    ''' <summary>
    ''' Maps the VB6 flex grid onto a read-only DataGridView in which each VB6 cell, fixed ones
    ''' included, is one DataGridView cell. Row, Col, RowSel and ColSel live in fields, and
    ''' ApplyFixed freezes and colours the fixed rows and columns after each change of structure.
    ''' Changes made by code reach the visible current cell through QueueSync, which posts
    ''' SyncCurrent once the handle exists. User clicks and current-cell changes flow back into the
    ''' fields and raise SelChange. mInternal holds off ApplyFixed and the current-cell handler
    ''' while the grid itself is changing rows, columns or the current cell.
    ''' </summary>
    Public Class VB6MSFlexGridBase
        Inherits DataGridView

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Public Event DblClick As EventHandler
        Public Event SelChange As EventHandler
        Private mRow As Integer = 1
        Private mCol As Integer = 1
        Private mRowSel As Integer = 1
        Private mColSel As Integer = 1
        Private mFixedRows As Integer = 1
        Private mFixedCols As Integer = 1
        Private mStyledRows As Integer
        Private mInternal As Integer
        Private mSyncPending As Boolean
        Private mBackColorFixed As Color = SystemColors.Control
        Private mForeColorFixed As Color = SystemColors.ControlText
        Private mBackColorSel As Color = SystemColors.Highlight
        Private mForeColorSel As Color = SystemColors.HighlightText
        Private mSelectionMode As MSFlexGridLib.SelectionModeSettings
        Private mHighLight As MSFlexGridLib.HighLightSettings = MSFlexGridLib.HighLightSettings.flexHighlightAlways
        Private mGridLines As MSFlexGridLib.GridLineSettings = MSFlexGridLib.GridLineSettings.flexGridFlat
        Private mBorderStyle As MSFlexGridLib.BorderStyleSettings = MSFlexGridLib.BorderStyleSettings.flexBorderSingle
        Private mAllowUserResizing As MSFlexGridLib.AllowUserResizeSettings
        Private mScrollBars As MSFlexGridLib.ScrollBarsSettings = MSFlexGridLib.ScrollBarsSettings.flexScrollBarBoth
        Private mFormatString As String = ""
        Private ReadOnly mFixedAlign As New Dictionary(Of Integer, MSFlexGridLib.AlignmentSettings)
        Private ReadOnly mColAlign As New Dictionary(Of Integer, MSFlexGridLib.AlignmentSettings)

        Public Sub New()
            MyBase.New()
            mInternal += 1
            Me.ReadOnly = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToOrderColumns = False
            AllowUserToResizeRows = False
            AllowUserToResizeColumns = False
            RowHeadersVisible = False
            ColumnHeadersVisible = False
            MultiSelect = False
            MyBase.SelectionMode = DataGridViewSelectionMode.CellSelect
            StandardTab = True
            EditMode = DataGridViewEditMode.EditProgrammatically
            RowTemplate.Height = 17
            Cols = 2
            Rows = 2
            mInternal -= 1
            ApplyFixed()
        End Sub

        Public Property Appearance As MSFlexGridLib.AppearanceSettings

        ''' <summary>
        ''' These settings, like Appearance above, are only stored and nothing in the stub reads
        ''' them. Redraw = False does not stop repainting, and FocusRect, GridLinesFixed,
        ''' GridLineWidth and GridColorFixed change nothing on screen, unlike MSFlexGrid.
        ''' </summary>
        Public Property AllowBigSelection As Boolean = True
        Public Property FocusRect As MSFlexGridLib.FocusRectSettings = MSFlexGridLib.FocusRectSettings.flexFocusLight
        Public Property GridColorFixed As Color = SystemColors.ControlDark
        Public Property GridLineWidth As Short = 1
        Public Property GridLinesFixed As MSFlexGridLib.GridLineSettings = MSFlexGridLib.GridLineSettings.flexGridInset
        Public Property Redraw As Boolean = True
        Public Property WordWrap As Boolean
            Get
                Return DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End Get
            Set(value As Boolean)
                DefaultCellStyle.WrapMode = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property

        '--- structure -------------------------------------------------------------------------------------

        ''' <summary>Number of rows, fixed rows included.</summary>
        Public Shadows Property Rows As Integer
            Get
                Return MyBase.Rows.Count
            End Get
            Set(value As Integer)
                If value < 0 Then Throw New ArgumentException("Invalid Row value")
                If ColumnCount = 0 Then AddColumns(1)
                mInternal += 1
                Try
                    Dim n As Integer = MyBase.Rows.Count
                    If value > n Then
                        MyBase.Rows.Add(value - n)
                    ElseIf value < n Then
                        For i As Integer = n - 1 To value Step -1
                            MyBase.Rows.RemoveAt(i)
                        Next
                    End If
                Finally
                    mInternal -= 1
                End Try
                If value < mFixedRows Then mFixedRows = value
                If mRow >= value Then mRow = Math.Max(0, value - 1)
                If mRowSel >= value Then mRowSel = mRow
                ApplyFixed()
            End Set
        End Property

        ''' <summary>Number of columns, fixed columns included.</summary>
        Public Property Cols As Integer
            Get
                Return ColumnCount
            End Get
            Set(value As Integer)
                If value < 1 Then Throw New ArgumentException("Invalid Col value")
                mInternal += 1
                Try
                    If value > ColumnCount Then
                        AddColumns(value - ColumnCount)
                    Else
                        While ColumnCount > value
                            Columns.RemoveAt(ColumnCount - 1)
                        End While
                    End If
                Finally
                    mInternal -= 1
                End Try
                If value < mFixedCols Then mFixedCols = value
                If mCol >= value Then mCol = value - 1
                If mColSel >= value Then mColSel = mCol
                ApplyFixed()
            End Set
        End Property

        Private Sub AddColumns(ByVal n As Integer)
            For i As Integer = 1 To n
                Dim c As New DataGridViewTextBoxColumn()
                c.SortMode = DataGridViewColumnSortMode.NotSortable
                c.Width = 64
                c.MinimumWidth = 2
                Columns.Add(c)
                Dim idx As Integer = ColumnCount - 1
                Dim a As MSFlexGridLib.AlignmentSettings
                If mColAlign.TryGetValue(idx, a) Then c.DefaultCellStyle.Alignment = ToContent(a)
            Next
        End Sub

        Public Property FixedRows As Integer
            Get
                Return mFixedRows
            End Get
            Set(value As Integer)
                If value < 0 OrElse value > Rows Then Throw New ArgumentException("Invalid FixedRows value")
                mFixedRows = value
                ApplyFixed()
            End Set
        End Property

        Public Property FixedCols As Integer
            Get
                Return mFixedCols
            End Get
            Set(value As Integer)
                If value < 0 OrElse value > Cols Then Throw New ArgumentException("Invalid FixedCols value")
                mFixedCols = value
                ApplyFixed()
            End Set
        End Property

        ''' <summary>Frozen and fixed-coloured rows/columns for the fixed cells; alignment of fixed cells.</summary>
        Private Sub ApplyFixed()
            If mInternal > 0 Then Return
            For c As Integer = 0 To ColumnCount - 1
                Dim col As DataGridViewColumn = Columns(c)
                Dim isFixed As Boolean = c < mFixedCols
                col.Frozen = isFixed
                col.DefaultCellStyle.BackColor = If(isFixed, mBackColorFixed, Color.Empty)
                col.DefaultCellStyle.ForeColor = If(isFixed, mForeColorFixed, Color.Empty)
                col.DefaultCellStyle.SelectionBackColor = If(isFixed, mBackColorFixed, Color.Empty)
                col.DefaultCellStyle.SelectionForeColor = If(isFixed, mForeColorFixed, Color.Empty)
            Next
            ' only the rows that are or were fixed need their looks set
            For r As Integer = 0 To Math.Min(Math.Max(mFixedRows, mStyledRows), MyBase.Rows.Count) - 1
                Dim row As DataGridViewRow = MyBase.Rows(r)
                Dim isFixed As Boolean = r < mFixedRows
                If row.Frozen <> isFixed Then row.Frozen = isFixed
                If isFixed Then
                    row.DefaultCellStyle.BackColor = mBackColorFixed
                    row.DefaultCellStyle.ForeColor = mForeColorFixed
                    row.DefaultCellStyle.SelectionBackColor = mBackColorFixed
                    row.DefaultCellStyle.SelectionForeColor = mForeColorFixed
                    For c As Integer = 0 To ColumnCount - 1
                        Dim a As MSFlexGridLib.AlignmentSettings
                        If mFixedAlign.TryGetValue(c, a) Then row.Cells(c).Style.Alignment = ToContent(a)
                    Next
                ElseIf row.HasDefaultCellStyle Then
                    row.DefaultCellStyle = Nothing
                End If
            Next
            mStyledRows = mFixedRows
        End Sub

        '--- cells -----------------------------------------------------------------------------------------

        Public Property TextMatrix(ByVal Row As Integer, ByVal Col As Integer) As String
            Get
                CheckCell(Row, Col)
                Dim v As Object = MyBase.Rows(Row).Cells(Col).Value
                Return If(v Is Nothing, "", v.ToString())
            End Get
            Set(value As String)
                CheckCell(Row, Col)
                MyBase.Rows(Row).Cells(Col).Value = value
            End Set
        End Property

        Private Sub CheckCell(ByVal r As Integer, ByVal c As Integer)
            If r < 0 OrElse r >= MyBase.Rows.Count Then Throw New ArgumentOutOfRangeException("Row", "Subscript out of range")
            If c < 0 OrElse c >= ColumnCount Then Throw New ArgumentOutOfRangeException("Col", "Subscript out of range")
        End Sub

        ''' <summary>Text of the current cell (Row, Col).</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Overrides Property Text As String
            Get
                If MyBase.Rows.Count = 0 OrElse ColumnCount = 0 Then Return ""
                Return TextMatrix(mRow, mCol)
            End Get
            Set(value As String)
                If MyBase.Rows.Count = 0 OrElse ColumnCount = 0 Then Return
                TextMatrix(mRow, mCol) = value
            End Set
        End Property

        Public Property Row As Integer
            Get
                Return mRow
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= MyBase.Rows.Count Then Throw New ArgumentException("Invalid Row value")
                mRow = value
                mRowSel = value
                QueueSync()
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return mCol
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= ColumnCount Then Throw New ArgumentException("Invalid Col value")
                mCol = value
                mColSel = value
                QueueSync()
            End Set
        End Property

        Public Property RowSel As Integer
            Get
                Return mRowSel
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= MyBase.Rows.Count Then Throw New ArgumentException("Invalid Row value")
                ' Only the field changes, here and in ColSel, and the displayed selection stays on
                ' the current cell. In MSFlexGrid, RowSel and ColSel extend the highlighted range
                ' from Row, Col.
                mRowSel = value
            End Set
        End Property

        Public Property ColSel As Integer
            Get
                Return mColSel
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= ColumnCount Then Throw New ArgumentException("Invalid Col value")
                mColSel = value
            End Set
        End Property

        ''' <summary>Alignment of the current cell.</summary>
        Public Property CellAlignment As MSFlexGridLib.AlignmentSettings
            Get
                Return FromContent(MyBase.Rows(mRow).Cells(mCol).InheritedStyle.Alignment)
            End Get
            Set(value As MSFlexGridLib.AlignmentSettings)
                ' Only the current cell is changed, and the stub has no FillStyle. MSFlexGrid with
                ' FillStyle = flexFillRepeat applies CellAlignment and the other Cell properties
                ' to the whole selection.
                MyBase.Rows(mRow).Cells(mCol).Style.Alignment = ToContent(value)
            End Set
        End Property

        Public Property CellBackColor As Color
            Get
                Return MyBase.Rows(mRow).Cells(mCol).InheritedStyle.BackColor
            End Get
            Set(value As Color)
                MyBase.Rows(mRow).Cells(mCol).Style.BackColor = value
            End Set
        End Property

        ''' <summary>Picture of the current cell (drawn left in the cell).</summary>
        Public Property CellPicture As Image
            Get
                Return TryCast(MyBase.Rows(mRow).Cells(mCol).Tag, Image)
            End Get
            Set(value As Image)
                MyBase.Rows(mRow).Cells(mCol).Tag = value
                InvalidateCell(mCol, mRow)
            End Set
        End Property

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.Handled Then Return
            Dim img As Image = TryCast(MyBase.Rows(e.RowIndex).Cells(e.ColumnIndex).Tag, Image)
            If img Is Nothing Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            Dim b As Rectangle = e.CellBounds
            Dim h As Integer = Math.Min(img.Height, b.Height - 2)
            Dim w As Integer = If(img.Height = 0, 0, img.Width * h \ Math.Max(1, img.Height))
            e.Graphics.DrawImage(img, New Rectangle(b.X + 1, b.Y + (b.Height - h) \ 2, w, h))
            e.Handled = True
        End Sub

        Public Property ColWidth(ByVal Index As Integer) As Integer
            Get
                Dim c As DataGridViewColumn = Columns(Index)
                Return If(c.Visible, CInt(VB6Events.PixelsToTwips(c.Width)), 0)
            End Get
            Set(value As Integer)
                Dim c As DataGridViewColumn = Columns(Index)
                If value = 0 Then
                    c.Visible = False
                Else
                    c.Visible = True
                    c.Width = If(value < 0, 64, Math.Max(2, VB6Events.TwipsToPixels(value)))
                End If
            End Set
        End Property

        ''' <summary>Alignment of the column's non-fixed cells.</summary>
        Public Property ColAlignment(ByVal Index As Integer) As MSFlexGridLib.AlignmentSettings
            Get
                Dim a As MSFlexGridLib.AlignmentSettings
                Return If(mColAlign.TryGetValue(Index, a), a, MSFlexGridLib.AlignmentSettings.flexAlignGeneral)
            End Get
            Set(value As MSFlexGridLib.AlignmentSettings)
                mColAlign(Index) = value
                If Index < ColumnCount Then Columns(Index).DefaultCellStyle.Alignment = ToContent(value)
            End Set
        End Property

        ''' <summary>Alignment of the column's fixed cells.</summary>
        Public Property FixedAlignment(ByVal Index As Integer) As MSFlexGridLib.AlignmentSettings
            Get
                Dim a As MSFlexGridLib.AlignmentSettings
                Return If(mFixedAlign.TryGetValue(Index, a), a, ColAlignment(Index))
            End Get
            Set(value As MSFlexGridLib.AlignmentSettings)
                mFixedAlign(Index) = value
                If Index < ColumnCount Then
                    For r As Integer = 0 To Math.Min(mFixedRows, MyBase.Rows.Count) - 1
                        MyBase.Rows(r).Cells(Index).Style.Alignment = ToContent(value)
                    Next
                End If
            End Set
        End Property

        Friend Shared Function ToContent(ByVal a As MSFlexGridLib.AlignmentSettings) As DataGridViewContentAlignment
            Select Case a
                Case MSFlexGridLib.AlignmentSettings.flexAlignLeftTop : Return DataGridViewContentAlignment.TopLeft
                Case MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom : Return DataGridViewContentAlignment.BottomLeft
                Case MSFlexGridLib.AlignmentSettings.flexAlignCenterTop : Return DataGridViewContentAlignment.TopCenter
                Case MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter : Return DataGridViewContentAlignment.MiddleCenter
                Case MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom : Return DataGridViewContentAlignment.BottomCenter
                Case MSFlexGridLib.AlignmentSettings.flexAlignRightTop : Return DataGridViewContentAlignment.TopRight
                Case MSFlexGridLib.AlignmentSettings.flexAlignRightCenter : Return DataGridViewContentAlignment.MiddleRight
                Case MSFlexGridLib.AlignmentSettings.flexAlignRightBottom : Return DataGridViewContentAlignment.BottomRight
                ' flexAlignGeneral and flexAlignLeftCenter both become MiddleLeft, so numbers
                ' under general alignment are drawn on the left. MSFlexGrid's general alignment
                ' puts numbers on the right.
                Case Else : Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function

        Friend Shared Function FromContent(ByVal a As DataGridViewContentAlignment) As MSFlexGridLib.AlignmentSettings
            Select Case a
                Case DataGridViewContentAlignment.TopLeft : Return MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
                Case DataGridViewContentAlignment.BottomLeft : Return MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                Case DataGridViewContentAlignment.TopCenter : Return MSFlexGridLib.AlignmentSettings.flexAlignCenterTop
                Case DataGridViewContentAlignment.MiddleCenter : Return MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                Case DataGridViewContentAlignment.BottomCenter : Return MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                Case DataGridViewContentAlignment.TopRight : Return MSFlexGridLib.AlignmentSettings.flexAlignRightTop
                Case DataGridViewContentAlignment.MiddleRight : Return MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                Case DataGridViewContentAlignment.BottomRight : Return MSFlexGridLib.AlignmentSettings.flexAlignRightBottom
                Case Else : Return MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
            End Select
        End Function

        ''' <summary>VB6 FormatString: "&lt;Head1|^Head2|&gt;Head3;Row1|Row2": column headings with alignment
        ''' (&lt; left, ^ centre, &gt; right) and, after ";", row headings.</summary>
        Public Property FormatString As String
            Get
                Return mFormatString
            End Get
            Set(value As String)
                mFormatString = If(value, "")
                Dim colPart As String = mFormatString
                Dim rowPart As String = Nothing
                Dim semi As Integer = mFormatString.IndexOf(";"c)
                If semi >= 0 Then
                    colPart = mFormatString.Substring(0, semi)
                    rowPart = mFormatString.Substring(semi + 1)
                End If
                If colPart <> "" Then
                    Dim heads As String() = colPart.Split("|"c)
                    If heads.Length > Cols Then Cols = heads.Length
                    If Rows = 0 Then Rows = 1
                    For c As Integer = 0 To heads.Length - 1
                        Dim h As String = heads(c)
                        Dim a As MSFlexGridLib.AlignmentSettings = MSFlexGridLib.AlignmentSettings.flexAlignGeneral
                        If h.StartsWith("<") Then
                            a = MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter
                        ElseIf h.StartsWith("^") Then
                            a = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                        ElseIf h.StartsWith(">") Then
                            a = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                        End If
                        If a <> MSFlexGridLib.AlignmentSettings.flexAlignGeneral Then
                            h = h.Substring(1)
                            ColAlignment(c) = a
                        End If
                        If mFixedRows > 0 Then TextMatrix(0, c) = h
                        Columns(c).Width = Math.Max(Columns(c).Width, TextRenderer.MeasureText(h, Font).Width + 8)
                    Next
                End If
                If rowPart IsNot Nothing AndAlso mFixedCols > 0 Then
                    Dim heads As String() = rowPart.Split("|"c)
                    If heads.Length > Rows Then Rows = heads.Length
                    For r As Integer = 0 To heads.Length - 1
                        TextMatrix(r, 0) = heads(r)
                    Next
                End If
            End Set
        End Property

        ''' <summary>VB6 AddItem: a new row (at Index, else at the end) whose cells take the tab-separated parts.</summary>
        Public Sub AddItem(ByVal Item As String, Optional ByVal Index As Object = Nothing)
            If ColumnCount = 0 Then AddColumns(1)
            Dim r As Integer
            If Index Is Nothing OrElse TypeOf Index Is System.Reflection.Missing Then
                r = MyBase.Rows.Add()
            Else
                r = CInt(Index)
                MyBase.Rows.Insert(r, 1)
            End If
            Dim parts As String() = If(Item, "").Split(ControlChars.Tab)
            For c As Integer = 0 To Math.Min(parts.Length, ColumnCount) - 1
                MyBase.Rows(r).Cells(c).Value = parts(c)
            Next
            ApplyFixed()
        End Sub

        ''' <summary>VB6 Clear: empties every cell (text, picture and cell formatting); rows and columns stay.</summary>
        Public Sub Clear()
            For Each r As DataGridViewRow In MyBase.Rows
                For Each c As DataGridViewCell In r.Cells
                    c.Value = Nothing
                    c.Tag = Nothing
                    If c.HasStyle Then c.Style = Nothing
                Next
            Next
            ApplyFixed()
        End Sub

        '--- looks -----------------------------------------------------------------------------------------

        Public Overrides Property BackColor As Color
            Get
                Return DefaultCellStyle.BackColor
            End Get
            Set(value As Color)
                DefaultCellStyle.BackColor = value
            End Set
        End Property

        Public Overrides Property ForeColor As Color
            Get
                Return DefaultCellStyle.ForeColor
            End Get
            Set(value As Color)
                DefaultCellStyle.ForeColor = value
            End Set
        End Property

        ''' <summary>Colour behind the cells; Color.Empty (not set in the designer) keeps the default.</summary>
        Public Property BackColorBkg As Color
            Get
                Return BackgroundColor
            End Get
            Set(value As Color)
                BackgroundColor = If(value.IsEmpty, SystemColors.AppWorkspace, value)
            End Set
        End Property

        ''' <summary>Colour of the grid lines; Color.Empty (not set in the designer) keeps the default.</summary>
        Public Shadows Property GridColor As Color
            Get
                Return MyBase.GridColor
            End Get
            Set(value As Color)
                MyBase.GridColor = If(value.IsEmpty, SystemColors.ControlDark, value)
            End Set
        End Property

        Public Property BackColorFixed As Color
            Get
                Return mBackColorFixed
            End Get
            Set(value As Color)
                mBackColorFixed = If(value.IsEmpty, SystemColors.Control, value)
                ApplyFixed()
            End Set
        End Property

        Public Property ForeColorFixed As Color
            Get
                Return mForeColorFixed
            End Get
            Set(value As Color)
                mForeColorFixed = If(value.IsEmpty, SystemColors.ControlText, value)
                ApplyFixed()
            End Set
        End Property

        Public Property BackColorSel As Color
            Get
                Return mBackColorSel
            End Get
            Set(value As Color)
                mBackColorSel = If(value.IsEmpty, SystemColors.Highlight, value)
                ApplyHighlight()
            End Set
        End Property

        Public Property ForeColorSel As Color
            Get
                Return mForeColorSel
            End Get
            Set(value As Color)
                mForeColorSel = If(value.IsEmpty, SystemColors.HighlightText, value)
                ApplyHighlight()
            End Set
        End Property

        Public Property HighLight As MSFlexGridLib.HighLightSettings
            Get
                Return mHighLight
            End Get
            Set(value As MSFlexGridLib.HighLightSettings)
                mHighLight = value
                ApplyHighlight()
            End Set
        End Property

        Private Sub ApplyHighlight()
            If mHighLight = MSFlexGridLib.HighLightSettings.flexHighlightNever Then
                DefaultCellStyle.SelectionBackColor = DefaultCellStyle.BackColor
                DefaultCellStyle.SelectionForeColor = DefaultCellStyle.ForeColor
            Else
                DefaultCellStyle.SelectionBackColor = mBackColorSel
                DefaultCellStyle.SelectionForeColor = mForeColorSel
            End If
        End Sub

        Public Shadows Property SelectionMode As MSFlexGridLib.SelectionModeSettings
            Get
                Return mSelectionMode
            End Get
            Set(value As MSFlexGridLib.SelectionModeSettings)
                mSelectionMode = value
                Select Case value
                    Case MSFlexGridLib.SelectionModeSettings.flexSelectionByRow : MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
                    ' By-column selection only selects single cells here. MSFlexGrid with
                    ' flexSelectionByColumn selects whole columns.
                    Case MSFlexGridLib.SelectionModeSettings.flexSelectionByColumn : MyBase.SelectionMode = DataGridViewSelectionMode.CellSelect
                    Case Else : MyBase.SelectionMode = DataGridViewSelectionMode.CellSelect
                End Select
            End Set
        End Property

        Public Property GridLines As MSFlexGridLib.GridLineSettings
            Get
                Return mGridLines
            End Get
            Set(value As MSFlexGridLib.GridLineSettings)
                mGridLines = value
                ' Flat, inset and raised all become plain single lines. MSFlexGrid draws inset and
                ' raised lines with a 3D look.
                CellBorderStyle = If(value = MSFlexGridLib.GridLineSettings.flexGridNone, DataGridViewCellBorderStyle.None, DataGridViewCellBorderStyle.Single)
            End Set
        End Property

        Public Shadows Property BorderStyle As MSFlexGridLib.BorderStyleSettings
            Get
                Return mBorderStyle
            End Get
            Set(value As MSFlexGridLib.BorderStyleSettings)
                mBorderStyle = value
                MyBase.BorderStyle = If(value = MSFlexGridLib.BorderStyleSettings.flexBorderNone, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property AllowUserResizing As MSFlexGridLib.AllowUserResizeSettings
            Get
                Return mAllowUserResizing
            End Get
            Set(value As MSFlexGridLib.AllowUserResizeSettings)
                mAllowUserResizing = value
                AllowUserToResizeColumns = (value = MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns OrElse value = MSFlexGridLib.AllowUserResizeSettings.flexResizeBoth)
                AllowUserToResizeRows = (value = MSFlexGridLib.AllowUserResizeSettings.flexResizeRows OrElse value = MSFlexGridLib.AllowUserResizeSettings.flexResizeBoth)
            End Set
        End Property

        Public Shadows Property ScrollBars As MSFlexGridLib.ScrollBarsSettings
            Get
                Return mScrollBars
            End Get
            Set(value As MSFlexGridLib.ScrollBarsSettings)
                mScrollBars = value
                MyBase.ScrollBars = CType(CInt(value), ScrollBars)
            End Set
        End Property

        '--- current cell and events -----------------------------------------------------------------------

        Private Sub QueueSync()
            If mSyncPending OrElse Not IsHandleCreated Then Return
            mSyncPending = True
            BeginInvoke(New MethodInvoker(AddressOf SyncCurrent))
        End Sub

        ''' <summary>Shows the VB6 current cell as the DataGridView's current cell.</summary>
        Private Sub SyncCurrent()
            mSyncPending = False
            If IsDisposed OrElse mRow >= MyBase.Rows.Count OrElse mCol >= ColumnCount Then Return
            mInternal += 1
            Try
                Dim c As Integer = mCol
                If c < mFixedCols OrElse Not Columns(c).Visible Then
                    c = -1
                    For i As Integer = mFixedCols To ColumnCount - 1
                        If Columns(i).Visible Then c = i : Exit For
                    Next
                End If
                If mRow >= mFixedRows AndAlso c >= 0 AndAlso MyBase.Rows(mRow).Visible Then
                    CurrentCell = MyBase.Rows(mRow).Cells(c)
                Else
                    ClearSelection()
                End If
            Catch ex As InvalidOperationException
            Finally
                mInternal -= 1
            End Try
        End Sub

        Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                ' Clicks on fixed cells leave Row and Col as they are and raise no SelChange.
                ' MSFlexGrid with AllowBigSelection = True selects the whole column or row when
                ' its heading is clicked.
                If e.RowIndex >= mFixedRows AndAlso e.ColumnIndex >= mFixedCols Then
                    mRow = e.RowIndex : mRowSel = e.RowIndex
                    mCol = e.ColumnIndex : mColSel = e.ColumnIndex
                    If mSelectionMode = MSFlexGridLib.SelectionModeSettings.flexSelectionByRow Then
                        mColSel = ColumnCount - 1
                    End If
                    RaiseEvent SelChange(Me, EventArgs.Empty)
                End If
            End If
            MyBase.OnCellMouseDown(e)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If mInternal > 0 OrElse CurrentCell Is Nothing Then Return
            Dim r As Integer = CurrentCell.RowIndex
            Dim c As Integer = CurrentCell.ColumnIndex
            If r = mRow AndAlso c = mCol Then Return
            If r < mFixedRows OrElse c < mFixedCols Then Return
            mRow = r : mRowSel = r
            mCol = c : mColSel = c
            If VB6Events.Raise(Me) Then
                RaiseEvent SelChange(Me, e)
            End If
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            QueueSync()
        End Sub

        Public Sub SetFocus()
            Focus()
        End Sub

    End Class

    ''' <summary>VB6 MSFlexGrid; the accessor methods are those the upgraded code calls directly.</summary>
    Public Class VB6MSFlexGrid
        Inherits VB6MSFlexGridBase

        Public Shadows Function get_TextMatrix(ByVal Row As Integer, ByVal Col As Integer) As String
            Return TextMatrix(Row, Col)
        End Function

        Public Shadows Sub set_ColWidth(ByVal Index As Integer, ByVal Value As Integer)
            ColWidth(Index) = Value
        End Sub

        Public Shadows Sub set_ColAlignment(ByVal Index As Integer, ByVal Value As MSFlexGridLib.AlignmentSettings)
            ColAlignment(Index) = Value
        End Sub

        Public Shadows Sub set_FixedAlignment(ByVal Index As Integer, ByVal Value As MSFlexGridLib.AlignmentSettings)
            FixedAlignment(Index) = Value
        End Sub
    End Class

    Public Class VB6FlexGrid
        Inherits VB6MSFlexGrid
    End Class

End Namespace
