' Collects a new rule's code, name and type. OK rejects a blank code or name, or a code that
' oLDR's edit search already finds, then fills the R_ variables and unloads. Cancel blanks them
' and unloads.
Imports VBLibrary

Friend Class f76NovaRegra

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		InitializeComponents()
		' cmdOK_Click has no Handles clause, so OK works only through this handler.
		AddHandler cmdOK.Click, AddressOf cmdOK_Click
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		MyBase.ObjectIsInitializing = False
	End Sub

	'UPGRADE_WARNING: Event cmdCancela.Click may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v80/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub cmdCancela_Click() Handles cmdCancela.Click
		' R_iTipo is left unchanged here.
		R_sCodRegra = ""
		R_sNomeRegra = ""
		VB6Methods.Unload6(Me)
	End Sub

	Private Sub cmdOK_Click()
		If Trim(txCodRegra.Text) = "" Then
			CR77Lib.oErr.CR_Msg(83, vbCritical, "Crítica")
			txCodRegra.SetFocus()
			Exit Sub
		End If
		If Trim(txDenom.Text) = "" Then
			CR77Lib.oErr.CR_Msg(84, vbCritical, "Crítica")
			txDenom.SetFocus()
			Exit Sub
		End If
		' Refuses a code that is already stored (CR_PESQ_EDIT finds it: CR_oRetorno = 0).
		With oLDR
			' The code is normalised the same way it is stored below, so "ab " and "AB" count as
			' one code.
			.CR_aCodRegra = UCase(Trim(txCodRegra.Text))
			.CR_MontaSet(CRLDR80.crEnumModoMontaSet.CR_PESQ_EDIT)
			If .CR_oRetorno = 0 Then
				CR77Lib.oErr.CR_Msg(85, vbCritical, "Crítica")
				txCodRegra.SetFocus()
				Exit Sub
			End If
		End With
		R_sCodRegra = UCase(Trim(txCodRegra.Text))
		' The name is kept untrimmed, unlike the code.
		R_sNomeRegra = txDenom.Text
		' Only Checked gives 1; Unchecked or Indeterminate give 0.
		R_iTipo = IIf(chkTipo.CheckState = System.Windows.Forms.CheckState.Checked, 1, 0)
		VB6Methods.Unload6(Me)
	End Sub

	Private Sub Form_Load() Handles MyBase.Load
		Call setaHelpContextID(Me)
		Call CR_s76CenterForm(Me)
	End Sub
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next

	End Sub
End Class
