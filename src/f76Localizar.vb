' Runs a search dialog: the search button fills List1 with oLDR's CR_Pesquisa results, and picking
' an item enables cmdInvoca. Invoking sets R_psqRetorno to -1 and R_psqCdRegra to the item's code,
' then hides the form; cmdOK hides it with R_psqRetorno 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class f76Localizar
    Inherits VBLibrary.VB6Form

	Private Sub cmdInvoca_click() Handles cmdInvoca.Click

		On Error Resume Next
		Dim iJ As Short
		iJ = InStr(List1.Text, "-")
		' No item chosen (or no "-"): nothing is picked and the dialog stays open.
		If iJ = 0 Then Exit Sub
		R_psqRetorno = -1
		' The code is the trimmed text before the first "-": for "12 - Foo", iJ is 4 and Left
		' takes "12 ", trimmed to "12".
		R_psqCdRegra = Trim(VB.Left(List1.Text, iJ - 1))
		Me.Hide()

	End Sub

	Private Sub cmdOK_Click() Handles cmdOK.Click

		R_psqRetorno = 0
		Me.Hide()

	End Sub

	Private Sub cmdPesquisa_Click() Handles cmdPesquisa.Click

		Dim iK, t As Short

		cmdInvoca.Enabled = False

		If Trim(txPesq.Text) = "" Then
			Beep()
			txPesq.SetFocus()
			Exit Sub
		End If

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		List1.Clear()

		With oLDR
			' CR_Pesquisa returns the match count, and items are read with 1-based indexes 1 to
			' iK, so zero or a negative count adds nothing.
			iK = .CR_Pesquisa(txPesq.Text)
			If iK > 0 Then
				For t = 1 To iK
					List1.AddItem(.CR_GetItemPesquisa(t), -1)
				Next t
			End If
		End With
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

	End Sub

	Private Sub Form_Activate() Handles MyBase.Activate

		' Resets the result on each activation so a -1 from an earlier pick does not carry over.
		R_psqRetorno = 0
		cmdInvoca.Enabled = False

	End Sub

	Private Sub Form_Load() Handles MyBase.Load

		setaHelpContextID(Me)

	End Sub

	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

	End Sub

	Private Sub List1_Click() Handles List1.Click

		cmdInvoca.Enabled = True

	End Sub

	Private Sub List1_DblClick() Handles List1.DblClick

		Call cmdInvoca_click()

	End Sub

	Private Sub txPesq_Change() Handles txPesq.Change

		' Editing the search text drops old results, so a listed item always comes from the last
		' search.
		List1.Clear()
		cmdInvoca.Enabled = False

	End Sub
End Class
