' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' the VB6 components and common controls (Timer, ImageList, CommonDialog, StatusBar, Toolbar,
' TreeView) over their Windows Forms counterparts.

Imports System.ComponentModel
Imports VBLibrary.Support

Namespace VBLibrary

    Public Class VB6Timer
        Inherits System.Windows.Forms.Timer

        ''' <summary>Raised every Interval milliseconds while Enabled.</summary>
        Public Event Timer()

        Public Property Name6 As String
        Public Property ParentForm As Form

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub OnTick(ByVal e As EventArgs)
            MyBase.OnTick(e)
            RaiseEvent Timer()
        End Sub
    End Class

    ''' <summary>Holds the form's ImageList for the controls that show its images.</summary>
    Public Class VB6ImageList
        Implements ISupportInitialize

        Public Property ImageList As ImageList
        Public Property MaskColor As Color
        Public Property Name As String
        Public Property Name6 As String
        Public Property ParentForm As Form

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The VB6 CommonDialog over the Windows Forms dialogs. Action 1 = ShowOpen,
    ''' 2 = ShowSave. With CancelError, Cancel raises VB error 32755.</summary>
    Public Class VB6CommonDialog
        Public Property Name As String
        Public Property Name6 As String
        ''' <summary>Owner of the dialogs.</summary>
        Public Property ParentForm As Form
        Public Property CancelError As Boolean
        Public Property DialogTitle As String = ""
        Public Property Filter As String = ""
        Public Property FilterIndex As Short = 1
        Public Property FileName As String = ""
        Public Property Flags As Integer
        Public Property FontName As String = "Microsoft Sans Serif"
        Public Property FontSize As Single = 8
        Public Property FontBold As Boolean
        ' The dialogs to use; when Nothing, a new one is made for each call.
        Public Property ColorDialog As ColorDialog
        Public Property FontDialog As FontDialog
        Public Property OpenFileDialog As OpenFileDialog
        Public Property PrintDialog As PrintDialog
        Public Property SaveFileDialog As SaveFileDialog

        Public WriteOnly Property Action As Short
            Set(ByVal value As Short)
                If value = 1 Then
                    ShowOpen()
                ElseIf value = 2 Then
                    ShowSave()
                End If
            End Set
        End Property

        Public Sub ShowOpen()
            ShowFileDialog(If(OpenFileDialog, New OpenFileDialog()))
        End Sub

        Public Sub ShowSave()
            ShowFileDialog(If(SaveFileDialog, New SaveFileDialog()))
        End Sub

        Public Sub ShowFont()
            Dim dialog As FontDialog = If(FontDialog, New FontDialog())
            dialog.Font = New Font(FontName, FontSize, If(FontBold, FontStyle.Bold, FontStyle.Regular))
            If Run(dialog) Then
                FontName = dialog.Font.Name
                FontSize = dialog.Font.Size
                FontBold = dialog.Font.Bold
            End If
        End Sub

        Private Sub ShowFileDialog(ByVal dialog As FileDialog)
            dialog.Title = DialogTitle
            dialog.Filter = Filter
            dialog.FilterIndex = Math.Max(1S, FilterIndex)
            dialog.FileName = FileName
            If Run(dialog) Then
                FileName = dialog.FileName
                FilterIndex = CShort(dialog.FilterIndex)
            End If
        End Sub

        Private Function Run(ByVal dialog As CommonDialog) As Boolean
            If dialog.ShowDialog(ParentForm) = DialogResult.OK Then Return True
            If CancelError Then Err.Raise(32755, Name6, "Cancel was selected.")
            Return False
        End Function
    End Class

    ''' <summary>Stands for the VB6 StatusBar: its panels are the StatusStrip's items named
    ''' &lt;Name&gt;_Panel&lt;n&gt;.</summary>
    Public Class VB6StatusBar
        Inherits Control
        Implements ISupportInitialize

        Public Property StatusStrip As StatusStrip

        Public Sub New()
            Visible = False
        End Sub

        Public ReadOnly Property Panels(ByVal Index As Integer) As ToolStripStatusLabel
            Get
                Return CType(StatusStrip.Items(Name & "_Panel" & Index), ToolStripStatusLabel)
            End Get
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Stands for the VB6 Toolbar: its buttons are the ToolStrip's items whose Tag holds
    ''' their key ("Key" &amp; vbCr &amp; key &amp; vbLf).</summary>
    Public Class VB6Toolbar
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Raised when a button with a key is clicked.</summary>
        Public Event ButtonClick(ByVal Button As VB6ToolbarButton)

        Private _strip As ToolStrip

        ' Button size in twips, as the VB6 designer kept it.
        Public Property ButtonHeight As Single
        Public Property ButtonWidth As Single
        Public Property ImageList As VB6ImageList

        Public Sub New()
            Visible = False
        End Sub

        Public Property ToolStrip As ToolStrip
            Get
                Return _strip
            End Get
            Set(ByVal value As ToolStrip)
                _strip = value
            End Set
        End Property

        ''' <summary>The buttons by key (case-insensitive): Buttons.Item("SALVA").</summary>
        Public ReadOnly Property Buttons As Dictionary(Of String, VB6ToolbarButton)
            Get
                Dim byKey As New Dictionary(Of String, VB6ToolbarButton)(StringComparer.OrdinalIgnoreCase)
                For Each item As ToolStripItem In _strip.Items
                    Dim button As VB6ToolbarButton = VB6ToolbarButton.FromItem(item)
                    If button IsNot Nothing Then byKey(button.Key) = button
                Next
                Return byKey
            End Get
        End Property

        Private Sub Item_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim button As VB6ToolbarButton = VB6ToolbarButton.FromItem(DirectCast(sender, ToolStripItem))
            If button IsNot Nothing Then RaiseEvent ButtonClick(button)
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>The designer has added the ToolStrip's items: listen to their clicks.</summary>
        Private Sub EndInit() Implements ISupportInitialize.EndInit
            For Each item As ToolStripItem In _strip.Items
                AddHandler item.Click, AddressOf Item_Click
            Next
        End Sub
    End Class

    ''' <summary>A toolbar button: its key and its Enabled state (that of the ToolStrip item).</summary>
    Public Class VB6ToolbarButton
        Private ReadOnly _item As ToolStripItem

        Public ReadOnly Property Key As String

        Private Sub New(ByVal key As String, ByVal item As ToolStripItem)
            Me.Key = key
            _item = item
        End Sub

        Public Property Enabled As Boolean
            Get
                Return _item.Enabled
            End Get
            Set(ByVal value As Boolean)
                _item.Enabled = value
            End Set
        End Property

        ''' <summary>The button of an item whose Tag holds a key; Nothing for other items.</summary>
        Friend Shared Function FromItem(ByVal item As ToolStripItem) As VB6ToolbarButton
            For Each entry As String In CStr(item.Tag).Split(ChrW(10))
                Dim nameValue() As String = entry.Split(ChrW(13))
                If nameValue.Length = 2 AndAlso nameValue(0) = "Key" Then Return New VB6ToolbarButton(nameValue(1), item)
            Next
            Return Nothing
        End Function
    End Class

    Public Class VB6TreeView
        Inherits TreeView

        ''' <summary>Raised when a node is selected, by mouse or keyboard.</summary>
        Public Event NodeClick(ByVal Node As VB6Node)

        ' The narrowest indent that still leaves room for the expand box.
        Private Const MinIndent As Integer = 19
        Private _imageList As VB6ImageList

        Public Sub New()
            Nodes = New VB6Nodes(Me)
        End Sub

        Public Shadows ReadOnly Property Nodes As VB6Nodes

        Public Shadows Property LabelEdit As MSComctlLib.LabelEditConstants
            Get
                Return If(MyBase.LabelEdit, MSComctlLib.LabelEditConstants.tvwAutomatic, MSComctlLib.LabelEditConstants.tvwManual)
            End Get
            Set(ByVal value As MSComctlLib.LabelEditConstants)
                MyBase.LabelEdit = (value = MSComctlLib.LabelEditConstants.tvwAutomatic)
            End Set
        End Property

        ''' <summary>Indent of the child nodes in twips (at least the narrowest usable one).</summary>
        Public Property Indentation As Single
            Get
                Return Twips.FromPixels(Indent)
            End Get
            Set(ByVal value As Single)
                Indent = Math.Max(MinIndent, Twips.ToPixels(value))
            End Set
        End Property

        Public Shadows Property ImageList As VB6ImageList
            Get
                Return _imageList
            End Get
            Set(ByVal value As VB6ImageList)
                _imageList = value
                MyBase.ImageList = value.ImageList
            End Set
        End Property

        Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
            MyBase.OnAfterSelect(e)
            RaiseEvent NodeClick(DirectCast(e.Node, VB6Node))
        End Sub
    End Class

    ''' <summary>The nodes of a VB6TreeView, added VB6's way.</summary>
    Public Class VB6Nodes
        Private ReadOnly _tree As TreeView

        Friend Sub New(ByVal tree As TreeView)
            _tree = tree
        End Sub

        ''' <summary>Relative Nothing adds a root node; otherwise Relationship 4 adds a child of the
        ''' node with key Relative, any other a sibling of it. Image is 1-based (0 = none). A key
        ''' already in the tree raises error 35602.</summary>
        Public Function Add(ByVal Relative As Object, ByVal Relationship As Integer, ByVal Key As String,
                            ByVal Text As String, ByVal Image As Integer, ByVal SelectedImage As Integer) As VB6Node
            If _tree.Nodes.Find(Key, True).Length > 0 Then Err.Raise(35602, , "Key is not unique in collection")
            Dim target As TreeNodeCollection = _tree.Nodes
            If Relative IsNot Nothing Then
                Dim found() As TreeNode = _tree.Nodes.Find(CStr(Relative), True)
                If found.Length = 0 Then Err.Raise(35601, , "Element not found")
                If Relationship = 4 Then
                    target = found(0).Nodes
                ElseIf found(0).Parent IsNot Nothing Then
                    target = found(0).Parent.Nodes
                End If
            End If
            Dim node As New VB6Node(Key, Text) With {.Image = Image}
            If SelectedImage > 0 Then node.SelectedImageIndex = SelectedImage - 1
            target.Add(node)
            Return node
        End Function
    End Class

    Public Class VB6Node
        Inherits TreeNode

        Friend Sub New(ByVal key As String, ByVal text As String)
            MyBase.New(text)
            Name = key
        End Sub

        Public ReadOnly Property Key As String
            Get
                Return Name
            End Get
        End Property

        ''' <summary>1-based index in the tree's ImageList; 0 = none.</summary>
        Public Property Image As Integer
            Get
                Return ImageIndex + 1
            End Get
            Set(ByVal value As Integer)
                ImageIndex = value - 1
                SelectedImageIndex = value - 1
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(ByVal value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        ''' <summary>The parent node; Nothing for a root node.</summary>
        Public Shadows ReadOnly Property Parent As VB6Node
            Get
                Return TryCast(MyBase.Parent, VB6Node)
            End Get
        End Property
    End Class

End Namespace
