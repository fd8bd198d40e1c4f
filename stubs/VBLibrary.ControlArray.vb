' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' VB6 control arrays.

Imports System.ComponentModel

Namespace VBLibrary

    ''' <summary>A VB6 control array. Each control's index is the number after the last "_" of its
    ''' name (optOpc_000 is 0, mnuArqOpc_003 is 3). A click on a control (for an option button:
    ''' becoming checked) calls the owning form's &lt;array&gt;_Click(ByRef Index As Short), found by
    ''' name when the first click comes, so the controls need no form yet when the array is made.</summary>
    Public Class VB6ControlArray(Of T As Component)
        Private Delegate Sub IndexedClick(ByRef Index As Short)

        Private ReadOnly _controls As New Dictionary(Of Integer, T)
        Private _arrayName As String
        Private _click As IndexedClick

        Public Sub New(ByVal controls() As T)
            For Each control As T In controls
                Dim name As String = CObj(control).Name
                Dim cut As Integer = name.LastIndexOf("_"c)
                Dim index As Short = CShort(name.Substring(cut + 1))
                _arrayName = name.Substring(0, cut)
                _controls(index) = control
                Dim onClick As EventHandler = Sub(sender, e) Clicked(sender, index)
                If TypeOf control Is VB6OptionButton Then
                    AddHandler DirectCast(CObj(control), VB6OptionButton).Click, onClick
                ElseIf TypeOf control Is ToolStripItem Then
                    AddHandler DirectCast(CObj(control), ToolStripItem).Click, onClick
                Else
                    AddHandler DirectCast(CObj(control), Control).Click, onClick
                End If
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As T
            Get
                Return _controls(Index)
            End Get
        End Property

        Private Sub Clicked(ByVal sender As Object, ByVal index As Short)
            If _click Is Nothing Then
                Dim form As Form = OwningForm(sender)
                If form Is Nothing Then Return
                _click = CType([Delegate].CreateDelegate(GetType(IndexedClick), form, _arrayName & "_Click", True, False), IndexedClick)
                If _click Is Nothing Then Return
            End If
            _click(index)
        End Sub

        ''' <summary>The form of a control, or of a menu item through its menu strip.</summary>
        Private Shared Function OwningForm(ByVal control As Object) As Form
            Dim item As ToolStripItem = TryCast(control, ToolStripItem)
            If item Is Nothing Then Return DirectCast(control, Control).FindForm()
            Do While item.OwnerItem IsNot Nothing
                item = item.OwnerItem
            Loop
            Return If(item.Owner Is Nothing, Nothing, item.Owner.FindForm())
        End Function
    End Class

End Namespace
