' Stands in for the VB6 SSTab (tabbed dialog) and the MSComctlLib TreeView/Node of the VB6 compatibility
' layer (VBLibrary). SSTab is a TabControl whose tabs keep their VB6 index while hidden (TabVisible),
' can be disabled (TabEnabled) and raise Click(ByRef PreviousTab). The TreeView keeps the VB6 flat,
' 1-based Nodes collection with keys (Add(Relative, Relationship, Key, Text, Image, SelectedImage)) and
' raises NodeClick(ByVal Node).
Imports System.ComponentModel

Namespace VBLibrary

    Public Class VB6SSTabBase
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>VB6 Click: the current tab changed; PreviousTab is the tab left.</summary>
        Public Shadows Event Click As VB6TabClickEventHandler

        Private ReadOnly mPages As New List(Of TabPage)
        Private ReadOnly mHidden As New HashSet(Of TabPage)
        Private ReadOnly mDisabled As New HashSet(Of TabPage)
        Private mPrevious As Integer = -1
        Private mChanging As Integer
        Private mPendingTab As Integer = -1

        ''' <summary>
        ''' TabMaxWidth is only stored in this stub and limits no tab's width, unlike the VB6 SSTab.
        ''' </summary>
        Public Property TabMaxWidth As Single
        Public Property TabCaptionAlignment As StringAlignment

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p As TabPage = TryCast(e.Control, TabPage)
            If p IsNot Nothing AndAlso Not mPages.Contains(p) Then mPages.Add(p)
            If mPrevious < 0 AndAlso SelectedTab IsNot Nothing Then mPrevious = mPages.IndexOf(SelectedTab)
            If mPendingTab >= 0 AndAlso mPendingTab < mPages.Count AndAlso mPages(mPendingTab) Is p Then
                Dim t As Integer = mPendingTab
                mPendingTab = -1
                Tab = CShort(t)
            End If
        End Sub

        ''' <summary>VB6 Tab: index of the current tab among all tabs (hidden ones included).</summary>
        Public Property Tab As Short
            Get
                Dim p As TabPage = SelectedTab
                Return CShort(If(p Is Nothing, Math.Max(mPrevious, 0), mPages.IndexOf(p)))
            End Get
            Set(value As Short)
                If value < 0 Then Return
                If value >= mPages.Count Then
                    mPendingTab = value
                    Return
                End If
                Dim p As TabPage = mPages(value)
                If mHidden.Contains(p) Then Return
                mChanging += 1
                Try
                    SelectedTab = p
                Finally
                    mChanging -= 1
                End Try
                ShowSelected()
                Track()
            End Set
        End Property

        Public Property TabVisible(ByVal Index As Short) As Boolean
            Get
                Return Not mHidden.Contains(mPages(Index))
            End Get
            Set(value As Boolean)
                Dim p As TabPage = mPages(Index)
                If value = Not mHidden.Contains(p) Then Return
                Dim cur As TabPage = SelectedTab
                If value Then
                    mHidden.Remove(p)
                    Dim pos As Integer = 0
                    For i As Integer = 0 To Index - 1
                        If Not mHidden.Contains(mPages(i)) Then pos += 1
                    Next
                    TabPages.Insert(pos, p)
                Else
                    mHidden.Add(p)
                    TabPages.Remove(p)
                End If
                ' as in VB6 the current tab stays current unless it is the one hidden (the TabControl
                ' keeps the index instead, so another page would be selected)
                If cur IsNot Nothing AndAlso Not mHidden.Contains(cur) AndAlso SelectedTab IsNot cur Then
                    mChanging += 1
                    Try
                        SelectedTab = cur
                    Finally
                        mChanging -= 1
                    End Try
                End If
                ShowSelected()
            End Set
        End Property

        Public Property TabEnabled(ByVal Index As Short) As Boolean
            Get
                Return Not mDisabled.Contains(mPages(Index))
            End Get
            Set(value As Boolean)
                Dim p As TabPage = mPages(Index)
                If value Then mDisabled.Remove(p) Else mDisabled.Add(p)
                p.Enabled = value
            End Set
        End Property

        Public Property TabCaption(ByVal Index As Short) As String
            Get
                Return mPages(Index).Text
            End Get
            Set(value As String)
                mPages(Index).Text = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            MyBase.OnSelecting(e)
            ' the user cannot pick a disabled tab; code (Tab = n) can
            If mChanging = 0 AndAlso e.TabPage IsNot Nothing AndAlso mDisabled.Contains(e.TabPage) Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Track()
        End Sub

        ''' <summary>Shows the selected tab's page and hides the others: after pages are removed or
        ''' inserted, or the same tab is selected again, the TabControl can leave another page on screen.</summary>
        Private Sub ShowSelected()
            For Each pg As TabPage In TabPages
                DirectCast(pg, Control).Visible = pg Is SelectedTab
            Next
        End Sub

        ''' <summary>Raises Click when the current tab is another than the one last seen.</summary>
        Private Sub Track()
            Dim now As Integer = If(SelectedTab Is Nothing, -1, mPages.IndexOf(SelectedTab))
            If now = mPrevious Then Return
            Dim prev As Short = CShort(Math.Max(mPrevious, 0))
            mPrevious = now
            If now >= 0 AndAlso VB6Events.Raise(Me) Then RaiseEvent Click(prev)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mPrevious = If(SelectedTab Is Nothing, -1, mPages.IndexOf(SelectedTab))
        End Sub
    End Class

    ''' <summary>VB6 SSTab; the accessor methods are those the upgraded code calls directly.</summary>
    Public Class VB6SSTab
        Inherits VB6SSTabBase

        Public Shadows Function get_TabVisible(ByVal Index As Short) As Boolean
            Return TabVisible(Index)
        End Function

        Public Shadows Sub set_TabVisible(ByVal Index As Short, ByVal Value As Boolean)
            TabVisible(Index) = Value
        End Sub

        Public Shadows Sub set_TabEnabled(ByVal Index As Short, ByVal Value As Boolean)
            TabEnabled(Index) = Value
        End Sub

        Public Shadows Sub set_TabCaption(ByVal Index As Short, ByVal Value As String)
            TabCaption(Index) = Value
        End Sub
    End Class

    ''' <summary>A node of a VB6 TreeView.</summary>
    Public Class VB6Node
        Inherits TreeNode

        Private mImage As Object

        Public Sub New(ByVal key As String, ByVal text As String)
            MyBase.New(text)
            Name = If(key, "")
        End Sub

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(value As String)
                Name = value
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        ''' <summary>VB6 Image: index (1-based) or key of the picture in the tree's ImageList.</summary>
        Public Property Image As Object
            Get
                Return mImage
            End Get
            Set(value As Object)
                mImage = value
                If TypeOf value Is String Then
                    ImageKey = CStr(value)
                    SelectedImageKey = CStr(value)
                ElseIf value IsNot Nothing AndAlso IsNumeric(value) AndAlso CInt(value) > 0 Then
                    ImageIndex = CInt(value) - 1
                    SelectedImageIndex = CInt(value) - 1
                End If
            End Set
        End Property

        ''' <summary>VB6 Index: position of the node in the tree's Nodes collection (1-based).</summary>
        Public Shadows ReadOnly Property Index As Integer
            Get
                Dim tv As VB6TreeView = TryCast(TreeView, VB6TreeView)
                Return If(tv Is Nothing, 0, tv.AllNodes.IndexOf(Me) + 1)
            End Get
        End Property

        Friend ReadOnly Property SiblingIndex As Integer
            Get
                Return MyBase.Index
            End Get
        End Property

        Public Shadows ReadOnly Property Parent As VB6Node
            Get
                Return TryCast(MyBase.Parent, VB6Node)
            End Get
        End Property

        Public ReadOnly Property Child As VB6Node
            Get
                Return TryCast(FirstNode, VB6Node)
            End Get
        End Property

    End Class

    ''' <summary>VB6 Nodes: all nodes of the tree in the order added, 1-based, also by key.</summary>
    Public Class VB6Nodes
        Implements IEnumerable

        Private ReadOnly mTree As VB6TreeView

        Friend Sub New(ByVal tree As VB6TreeView)
            mTree = tree
        End Sub

        Public Function Add(Optional ByVal Relative As Object = Nothing, Optional ByVal Relationship As Object = Nothing, Optional ByVal Key As Object = Nothing,
                            Optional ByVal Text As Object = Nothing, Optional ByVal Image As Object = Nothing, Optional ByVal SelectedImage As Object = Nothing) As VB6Node
            Dim k As String = If(Key Is Nothing, "", CStr(Key))
            If k <> "" AndAlso mTree.NodeByKey(k) IsNot Nothing Then Throw New ArgumentException("Key is not unique in collection")
            Dim n As New VB6Node(k, If(Text Is Nothing, "", CStr(Text)))
            ' The SelectedImage argument is never read, and the Image setter also sets the
            ' selected picture, so a selected node keeps its normal picture here, unlike VB6,
            ' where SelectedImage gives the picture shown while the node is selected.
            If Image IsNot Nothing Then n.Image = Image
            Dim rel As VB6Node = Nothing
            If Relative IsNot Nothing AndAlso Not (TypeOf Relative Is String AndAlso CStr(Relative) = "") Then
                rel = Item(Relative)
            End If
            Dim how As Integer = If(Relationship Is Nothing, MSComctlLib.TreeRelationshipConstants.tvwLast, CInt(Relationship))
            If rel Is Nothing Then
                mTree.BaseNodes.Add(n)
            Else
                Dim siblings As TreeNodeCollection = If(rel.Parent Is Nothing, mTree.BaseNodes, rel.Parent.Nodes)
                Select Case how
                    Case MSComctlLib.TreeRelationshipConstants.tvwChild : rel.Nodes.Add(n)
                    Case MSComctlLib.TreeRelationshipConstants.tvwFirst : siblings.Insert(0, n)
                    Case MSComctlLib.TreeRelationshipConstants.tvwPrevious : siblings.Insert(rel.SiblingIndex, n)
                    Case MSComctlLib.TreeRelationshipConstants.tvwNext : siblings.Insert(rel.SiblingIndex + 1, n)
                    Case Else : siblings.Add(n)
                End Select
            End If
            mTree.AllNodes.Add(n)
            Return n
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Object) As VB6Node
            Get
                If TypeOf Index Is String Then
                    Dim n As VB6Node = mTree.NodeByKey(CStr(Index))
                    If n Is Nothing Then Throw New ArgumentException("Element not found")
                    Return n
                End If
                Dim i As Integer = CInt(Index)
                If i < 1 OrElse i > mTree.AllNodes.Count Then Throw New IndexOutOfRangeException("Index out of bounds")
                Return mTree.AllNodes(i - 1)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mTree.AllNodes.Count
            End Get
        End Property

        Public Sub Clear()
            mTree.BaseNodes.Clear()
            mTree.AllNodes.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mTree.AllNodes.GetEnumerator()
        End Function
    End Class

    Public Delegate Sub VB6NodeClickEventHandler(ByVal Node As VB6Node)

    Public Class VB6TreeView
        Inherits TreeView

        ''' <summary>VB6 NodeClick: a node was clicked or chosen.</summary>
        Public Event NodeClick As VB6NodeClickEventHandler
        Public Event DblClick As EventHandler

        Friend ReadOnly AllNodes As New List(Of VB6Node)
        Private mLabelEdit As MSComctlLib.LabelEditConstants = MSComctlLib.LabelEditConstants.tvwAutomatic
        Private mStyle As MSComctlLib.TreeStyleConstants = MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
        Private mImageList As VB6ImageList

        Public Sub New()
            MyBase.New()
            HideSelection = False
        End Sub

        Public Property HelpContextID As Integer

        Public Shadows ReadOnly Property Nodes As VB6Nodes
            Get
                Return New VB6Nodes(Me)
            End Get
        End Property

        Friend ReadOnly Property BaseNodes As TreeNodeCollection
            Get
                Return MyBase.Nodes
            End Get
        End Property

        Friend Function NodeByKey(ByVal key As String) As VB6Node
            For Each n As VB6Node In AllNodes
                If String.Equals(n.Name, key, StringComparison.Ordinal) Then Return n
            Next
            Return Nothing
        End Function

        Public Property SelectedItem As VB6Node
            Get
                Return TryCast(SelectedNode, VB6Node)
            End Get
            Set(value As VB6Node)
                SelectedNode = value
            End Set
        End Property

        Public Shadows Property LabelEdit As MSComctlLib.LabelEditConstants
            Get
                Return mLabelEdit
            End Get
            Set(value As MSComctlLib.LabelEditConstants)
                mLabelEdit = value
                MyBase.LabelEdit = (value = MSComctlLib.LabelEditConstants.tvwAutomatic)
            End Set
        End Property

        Public Property Style As MSComctlLib.TreeStyleConstants
            Get
                Return mStyle
            End Get
            Set(value As MSComctlLib.TreeStyleConstants)
                ' Style only turns tree lines and plus/minus signs on or off, so node pictures
                ' still show for styles without pictures, such as tvwTextOnly, unlike VB6, where
                ' those styles show text only.
                mStyle = value
                ShowLines = value >= MSComctlLib.TreeStyleConstants.tvwTreelinesText
                ShowPlusMinus = (value = MSComctlLib.TreeStyleConstants.tvwPlusMinusText OrElse value = MSComctlLib.TreeStyleConstants.tvwPlusPictureText OrElse
                                 value >= MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusText)
            End Set
        End Property

        ''' <summary>Indentation in twips (VB6).</summary>
        Public Property Indentation As Single
            Get
                Return VB6Events.PixelsToTwips(Indent)
            End Get
            Set(value As Single)
                Indent = Math.Max(1, VB6Events.TwipsToPixels(value))
            End Set
        End Property

        Public Shadows Property ImageList As VB6ImageList
            Get
                Return mImageList
            End Get
            Set(value As VB6ImageList)
                mImageList = value
                MyBase.ImageList = If(value Is Nothing, Nothing, value.ImageList)
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnAfterSelect(e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            Dim n As VB6Node = TryCast(e.Node, VB6Node)
            If n IsNot Nothing AndAlso e.Action = TreeViewAction.ByKeyboard AndAlso VB6Events.Raise(Me) Then RaiseEvent NodeClick(n)
        End Sub

        Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            Dim n As VB6Node = TryCast(e.Node, VB6Node)
            If n Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            If SelectedNode IsNot n Then SelectedNode = n
            If VB6Events.Raise(Me) Then RaiseEvent NodeClick(n)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub
    End Class

End Namespace
