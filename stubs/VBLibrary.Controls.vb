' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' the intrinsic VB6 controls over their Windows Forms counterparts, with VB6's events
' (also raised when code changes the value) and VB6's property names.

Imports System.ComponentModel

Namespace VBLibrary

    Public Class VB6Label
        Inherits Label

        ''' <summary>
        ''' Appearance is only stored here and changes nothing on screen, unlike VB6, where it
        ''' chooses between a flat and a 3D look.
        ''' </summary>
        Public Property Appearance As VB6AppearanceConstants

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Private _backStyle As VB6BackStyleConstants = VB6BackStyleConstants.vbOpaque
        ''' <summary>Transparent shows what is behind the label instead of its BackColor.</summary>
        Public Property BackStyle As VB6BackStyleConstants
            Get
                Return _backStyle
            End Get
            Set(ByVal value As VB6BackStyleConstants)
                _backStyle = value
                ' Setting BackStyle back to opaque leaves BackColor transparent in this stub,
                ' unlike VB6, where an opaque label shows its BackColor again.
                If value = VB6BackStyleConstants.vbTransparent Then BackColor = Color.Transparent
            End Set
        End Property

        Public Shadows Property BorderStyle As VB6BorderStyleConstants
            Get
                Return CType(MyBase.BorderStyle, VB6BorderStyleConstants)
            End Get
            Set(ByVal value As VB6BorderStyleConstants)
                MyBase.BorderStyle = CType(value, System.Windows.Forms.BorderStyle)
            End Set
        End Property
    End Class

    Public Class VB6TextBox
        Inherits TextBox

        ''' <summary>Raised on every change of Text, by the user or by code.</summary>
        Public Event Change As EventHandler
        ''' <summary>KeyAscii set to 0 discards the key; set to another code replaces it.</summary>
        Public Shadows Event KeyPress(ByRef KeyAscii As Short)

        Private Shared ReadOnly ScrollBarStyles() As System.Windows.Forms.ScrollBars = {
            System.Windows.Forms.ScrollBars.None, System.Windows.Forms.ScrollBars.Horizontal,
            System.Windows.Forms.ScrollBars.Vertical, System.Windows.Forms.ScrollBars.Both}

        ''' <summary>
        ''' HelpContextID is only stored here, so F1 opens no help topic, unlike VB6, where F1 shows
        ''' the topic for this ID from App.HelpFile.
        ''' </summary>
        Public Property HelpContextID As Integer

        Public Property SelText As String
            Get
                Return SelectedText
            End Get
            Set(ByVal value As String)
                SelectedText = value
            End Set
        End Property

        Public Property SelStart As Integer
            Get
                Return SelectionStart
            End Get
            Set(ByVal value As Integer)
                SelectionStart = value
            End Set
        End Property

        Public Property SelLength As Integer
            Get
                Return SelectionLength
            End Get
            Set(ByVal value As Integer)
                SelectionLength = value
            End Set
        End Property

        Public Sub SetFocus()
            ' When the box is hidden or disabled, Focus only returns False and nothing is raised,
            ' unlike VB6, whose SetFocus raises error 5 in that case.
            Focus()
        End Sub

        Public Property FontName As String
            Get
                Return Font.Name
            End Get
            Set(ByVal value As String)
                Font = New Font(value, Font.Size, Font.Style)
            End Set
        End Property

        Public Property FontSize As Single
            Get
                Return Font.Size
            End Get
            Set(ByVal value As Single)
                Font = New Font(Font.FontFamily, value, Font.Style)
            End Set
        End Property

        Public Property FontBold As Boolean
            Get
                Return Font.Bold
            End Get
            Set(ByVal value As Boolean)
                Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
            End Set
        End Property

        Public Shadows Property ScrollBars As VBRUN.ScrollBarConstants
            Get
                Return CType(Array.IndexOf(ScrollBarStyles, MyBase.ScrollBars), VBRUN.ScrollBarConstants)
            End Get
            Set(ByVal value As VBRUN.ScrollBarConstants)
                ' The scroll bars change at run time in this stub, unlike VB6, where ScrollBars is
                ' read-only at run time and shows its bars only on a multiline box.
                MyBase.ScrollBars = ScrollBarStyles(value)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent Change(Me, e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim keyAscii As Short = CShort(AscW(e.KeyChar))
            RaiseEvent KeyPress(keyAscii)
            If keyAscii = 0 Then e.Handled = True Else e.KeyChar = ChrW(keyAscii)
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    Public Class VB6CommandButton
        Inherits Button

        Public Property HelpContextID As Integer

        Public Property Picture As Image
            Get
                Return Image
            End Get
            Set(ByVal value As Image)
                Image = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Only the Windows Forms CheckBox members are here, with no VB6 Value property (0 unchecked, 1
    ''' checked, 2 grayed).
    ''' </summary>
    Public Class VB6CheckBox
        Inherits CheckBox
    End Class

    Public Class VB6OptionButton
        Inherits RadioButton

        ''' <summary>Raised when the button becomes checked, by the user or by code.</summary>
        Public Shadows Event Click As EventHandler

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(ByVal value As Boolean)
                Checked = value
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If Checked Then RaiseEvent Click(Me, e)
        End Sub
    End Class

    ''' <summary>KeyDown's Shift is VB6's mask: 1 Shift, 2 Ctrl, 4 Alt.</summary>
    Public Class VB6ListBox
        Inherits ListBox

        ''' <summary>Raised on every change of ListIndex, by the user or by code.</summary>
        Public Shadows Event Click As EventHandler
        Public Event DblClick As EventHandler
        ''' <summary>KeyCode set to 0 discards the key.</summary>
        Public Shadows Event KeyDown(ByRef KeyCode As Short, ByRef Shift As Short)

        Private _quiet As Boolean

        Public Property HelpContextID As Integer

        Public Sub AddItem(ByVal Item As String, Optional ByVal Index As Integer = -1)
            Quietly(Sub() If Index < 0 Then Items.Add(Item) Else Items.Insert(Index, Item))
        End Sub

        Public Sub RemoveItem(ByVal Index As Integer)
            Quietly(Sub() Items.RemoveAt(Index))
        End Sub

        Public Sub Clear()
            Quietly(AddressOf Items.Clear)
        End Sub

        Public ReadOnly Property List(ByVal Index As Integer) As String
            Get
                Return GetItemText(Items(Index))
            End Get
        End Property

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Property ListIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        ' As in VB6, adding and removing items raises no Click.
        Private Sub Quietly(ByVal change As Action)
            _quiet = True
            Try
                change()
            Finally
                _quiet = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _quiet Then RaiseEvent Click(Me, e)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            Dim keyCode As Short = CShort(e.KeyCode)
            Dim shift As Short = CShort(CInt(e.Modifiers) >> 16)
            RaiseEvent KeyDown(keyCode, shift)
            If keyCode = 0 Then e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub
    End Class

    Public Class VB6ComboBox
        Inherits ComboBox

        ''' <summary>Raised on every change of ListIndex, by the user or by code.</summary>
        Public Shadows Event Click As EventHandler

        Private Shared ReadOnly Styles() As ComboBoxStyle = {ComboBoxStyle.DropDown, ComboBoxStyle.Simple, ComboBoxStyle.DropDownList}
        Private _quiet As Boolean

        Public Sub AddItem(ByVal Item As String, Optional ByVal Index As Integer = -1)
            Quietly(Sub() If Index < 0 Then Items.Add(Item) Else Items.Insert(Index, Item))
        End Sub

        Public Sub Clear()
            Quietly(AddressOf Items.Clear)
        End Sub

        Public Property ListIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Property Style As VBRUN.ComboBoxConstants
            Get
                Return CType(Array.IndexOf(Styles, DropDownStyle), VBRUN.ComboBoxConstants)
            End Get
            Set(ByVal value As VBRUN.ComboBoxConstants)
                DropDownStyle = Styles(value)
            End Set
        End Property

        ' As in VB6, adding and removing items raises no Click.
        Private Sub Quietly(ByVal change As Action)
            _quiet = True
            Try
                change()
            Finally
                _quiet = False
            End Try
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not _quiet Then RaiseEvent Click(Me, e)
        End Sub
    End Class

    ''' <summary>A container with a border, as the VB6 PictureBox is used here.</summary>
    Public Class VB6PictureBox
        Inherits Panel
        Implements ISupportInitialize

        Public Shadows Property BorderStyle As VB6BorderStyleConstants
            Get
                Return CType(MyBase.BorderStyle, VB6BorderStyleConstants)
            End Get
            Set(ByVal value As VB6BorderStyleConstants)
                MyBase.BorderStyle = CType(value, System.Windows.Forms.BorderStyle)
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class VB6Frame
        Inherits GroupBox
    End Class

    Public Class VB6Menu
        Inherits ToolStripMenuItem

        Public Property HelpContextID As Integer
    End Class

    Public Class VB6MainMenu
        Inherits MenuStrip
    End Class

End Namespace
