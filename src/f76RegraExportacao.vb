' Dialog that picks an export mode and a target text file, passing both back through shared
' R_LdrLib fields. R_fExpImpRegra becomes 2 or 1 depending on the option chosen, and R_sArqExpImp
' holds the file name picked in the save dialog. Cancel, or any close not made from code, resets
' them to 0 and "".
Partial Friend Class f76RegraExportacao
	Inherits VBLibrary.VB6Form
	
	Private Sub cmdCancela_Click() Handles cmdCancela.Click
		
		R_LdrLib.R_fExpImpRegra = 0
		R_LdrLib.R_sArqExpImp = ""
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub
	
	Private Sub cmdTelaOK_Click() Handles cmdTelaOK.Click
		
		On Error Resume Next
		
		With CR77LibConfig.oCmdDialog
			.CancelError = True
			.DialogTitle = "Exporta Regras para"
			.Filter = "Texto (*.txt)|*.txt"
			.FilterIndex = 0
			.Action = 2
			' 32755 is the cancel error raised because CancelError is True; the form then stays
			' open.
			If Err.Number = 32755 Then
				Exit Sub
			Else
				R_LdrLib.R_sArqExpImp = .FileName
			End If
		End With
		' Returns the current drive to CR77LibLogin.HSIS.Drive after the file dialog.
		ChDrive(CR77LibLogin.HSIS.Drive)
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		Me.Top = (VisualBasic6_Support.Screen6.Height - Me.Height) / 2
		Me.Left = (VisualBasic6_Support.Screen6.Width - Me.Width) / 2
		
		' 28/06/2004 - Atribuicao default das opcoes do optOpc
		R_LdrLib.R_fExpImpRegra = 2
		' With no rule code in the editor, only option 0 (value 2) can be chosen.
		If Trim(My.Forms.f76RegraEditor.txtCodRegra.Text) = "" Then
			optOpc(1).Value = False
			optOpc(1).Enabled = False
			optOpc(0).Value = True
		End If
		
	End Sub
	
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		
		' UnloadMode 1 means the unload came from code, as in cmdTelaOK, so the chosen values are
		' kept.
		If UnloadMode <> 1 Then
			R_LdrLib.R_fExpImpRegra = 0
			R_LdrLib.R_sArqExpImp = ""
		End If
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
	End Sub
	
	Private Sub optOpc_Click(ByRef Index As Short)
		
		' Option 0 maps to 2, the same default that Form_Load sets.
		If optOpc(0).Value = True Then
			R_LdrLib.R_fExpImpRegra = 2
		Else
			R_LdrLib.R_fExpImpRegra = 1
		End If
		
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_001, optOpc_000})
		Me.ObjectIsInitializing = False
	End Sub
End Class
