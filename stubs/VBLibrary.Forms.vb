' Stand-in for the VB6 migration runtime (VBLibrary) that LDRMgr's forms are built on:
' the VB6 form (Show modal/modeless, Activate/QueryUnload/Unload, twips geometry) and the MDI form.

Imports VBLibrary.Support

Namespace VBLibrary

    Public Class VB6Form
        Inherits Form

        ''' <summary>Raised whenever the form becomes the active window.</summary>
        Public Shadows Event Activate As EventHandler
        ''' <summary>UnloadMode: 0 = close box (user), 1 = Unload6 (code), 4 = the MDI form closes.</summary>
        Public Event QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short)
        Public Event Unload(ByRef Cancel As Short)

        Private Shared ReadOnly BorderStyles() As FormBorderStyle = {FormBorderStyle.None,
            FormBorderStyle.FixedSingle, FormBorderStyle.Sizable, FormBorderStyle.FixedDialog,
            FormBorderStyle.FixedToolWindow, FormBorderStyle.SizableToolWindow}

        Private _loading As Boolean
        Private _closed As Boolean
        Private _unloadingByCode As Boolean
        Private _active As Boolean
        Private _queried As Boolean
        Private _mousePointer As VBRUN.MousePointerConstants

        Public Property HelpContextID As Integer
        ''' <summary>True: Show(0) opens the form inside the open MDI form.</summary>
        Public Property MDIChild As Boolean
        Protected Property ObjectIsInitializing As Boolean

        ''' <summary>Overridden by each form to run its designer code.</summary>
        Protected Overridable Sub InitializeComponents()
        End Sub

        ''' <summary>Modal &lt;&gt; 0 shows the form as a dialog, owned by OwnerForm or else by the open
        ''' MDI form; 0 shows it modeless (inside the MDI form when MDIChild).</summary>
        Public Overloads Sub Show(ByVal Modal As Integer, ByVal OwnerForm As Object)
            ' Me.Show inside Form_Load: the form is already on its way to the screen.
            If _loading Then Return
            Dim mdi As Form = Nothing
            For Each f As Form In Application.OpenForms
                If TypeOf f Is VB6MdiForm Then mdi = f
            Next
            If Modal <> 0 Then
                Dim others As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Enabled).ToList()
                ShowDialog(If(TryCast(OwnerForm, IWin32Window), mdi))
                ' Unloaded (not just hidden): dispose, so My.Forms makes a fresh one next time.
                ' Hidden (VB6's Hide): it stays loaded, but Mono gives back the forms the dialog
                ' disabled only when it closes, so they are enabled here.
                If _closed Then Dispose() Else others.ForEach(Sub(f) f.Enabled = True)
            Else
                If MDIChild AndAlso mdi IsNot Nothing AndAlso MdiParent Is Nothing Then MdiParent = mdi
                MyBase.Show()
                MyBase.Activate()
            End If
        End Sub

        ''' <summary>Closes the form as VB6's Unload statement does (UnloadMode 1).</summary>
        Friend Sub UnloadByCode()
            _unloadingByCode = True
            Try
                Close()
            Finally
                _unloadingByCode = False
            End Try
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            _loading = True
            Try
                MyBase.OnLoad(e)
            Finally
                _loading = False
            End Try
        End Sub

        ' Activate comes when the form becomes active, and also when it is shown: without a
        ' window manager (Xvfb) no window is ever reported active.
        Protected Overrides Sub OnActivated(ByVal e As EventArgs)
            MyBase.OnActivated(e)
            RaiseActivate()
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then RaiseActivate() Else _active = False
        End Sub

        Protected Overrides Sub OnDeactivate(ByVal e As EventArgs)
            MyBase.OnDeactivate(e)
            _active = False
        End Sub

        Private Sub RaiseActivate()
            If _active OrElse _closed Then Return
            _active = True
            RaiseEvent Activate(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            MyBase.OnFormClosing(e)
            ' Mono raises FormClosing also when a dialog ends by being hidden: that is no unload.
            If e.Cancel OrElse Not (Visible OrElse _unloadingByCode) Then Return
            If Not (_queried OrElse QueryUnloadAccepted(e.CloseReason)) Then
                e.Cancel = True
                Return
            End If
            Dim cancel As Short = 0
            RaiseEvent Unload(cancel)
            e.Cancel = (cancel <> 0)
        End Sub

        ' VB6 asks an MDI form's QueryUnload before its children's, but Windows Forms closes the
        ' children first: so an MDI form asks as the close request (WM_CLOSE) arrives.
        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_CLOSE As Integer = &H10
            If m.Msg <> WM_CLOSE OrElse Not IsMdiContainer OrElse Not Enabled Then
                MyBase.WndProc(m)
            ElseIf QueryUnloadAccepted(CloseReason.UserClosing) Then
                _queried = True
                Try
                    MyBase.WndProc(m)
                Finally
                    _queried = False
                End Try
            End If
        End Sub

        Private Function QueryUnloadAccepted(ByVal reason As CloseReason) As Boolean
            Dim cancel As Short = 0
            Dim mode As Short = 0
            If _unloadingByCode Then
                mode = 1
            ElseIf reason = CloseReason.MdiFormClosing Then
                mode = 4
            End If
            RaiseEvent QueryUnload(cancel, mode)
            Return cancel = 0
        End Function

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            _closed = True
            MyBase.OnFormClosed(e)
        End Sub

        ''' <summary>11 = hourglass, 0 = default.</summary>
        Public Property MousePointer As VBRUN.MousePointerConstants
            Get
                Return _mousePointer
            End Get
            Set(ByVal value As VBRUN.MousePointerConstants)
                _mousePointer = value
                Cursor = If(value = VBRUN.MousePointerConstants.vbHourglass, Cursors.WaitCursor, Cursors.Default)
            End Set
        End Property

        Public Property BorderStyle As VBRUN.FormBorderStyleConstants
            Get
                Return CType(Array.IndexOf(BorderStyles, FormBorderStyle), VBRUN.FormBorderStyleConstants)
            End Get
            Set(ByVal value As VBRUN.FormBorderStyleConstants)
                FormBorderStyle = BorderStyles(value)
            End Set
        End Property

        Public Property MaxButton As Boolean
            Get
                Return MaximizeBox
            End Get
            Set(ByVal value As Boolean)
                MaximizeBox = value
            End Set
        End Property

        Public Property MinButton As Boolean
            Get
                Return MinimizeBox
            End Get
            Set(ByVal value As Boolean)
                MinimizeBox = value
            End Set
        End Property

        Public ReadOnly Property hWnd As Integer
            Get
                Return Handle.ToInt32()
            End Get
        End Property

        ' Position and size in twips, as in VB6.
        Public Shadows Property Left As Single
            Get
                Return Twips.FromPixels(MyBase.Left)
            End Get
            Set(ByVal value As Single)
                MyBase.Left = Twips.ToPixels(value)
            End Set
        End Property

        Public Shadows Property Top As Single
            Get
                Return Twips.FromPixels(MyBase.Top)
            End Get
            Set(ByVal value As Single)
                MyBase.Top = Twips.ToPixels(value)
            End Set
        End Property

        Public Shadows Property Width As Single
            Get
                Return Twips.FromPixels(MyBase.Width)
            End Get
            Set(ByVal value As Single)
                MyBase.Width = Twips.ToPixels(value)
            End Set
        End Property

        Public Shadows Property Height As Single
            Get
                Return Twips.FromPixels(MyBase.Height)
            End Get
            Set(ByVal value As Single)
                MyBase.Height = Twips.ToPixels(value)
            End Set
        End Property
    End Class

    ''' <summary>The MDI form: container of the forms whose MDIChild is True.</summary>
    Public Class VB6MdiForm
        Inherits VB6Form

        Public Sub New()
            IsMdiContainer = True
        End Sub
    End Class

End Namespace
