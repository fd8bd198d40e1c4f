' Loads a per-station text file from the temp directory into the list, one entry per line, and can
' print those entries. Unloading the form deletes that file.
Imports VB = Microsoft.VisualBasic
Friend Class f76Resumo
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' File handle from FreeFile6; it is used only in Form_Load, for opening, reading and closing.
	''' </summary>
	Dim fStHdl As Short
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		MyBase.ObjectIsInitializing = False
	End Sub
	
	Private Sub cmdImprime_Click() Handles cmdImprime.Click
		
		Dim d As Short
		Dim MaxItens As Short
		' A failing print line is skipped, and EndDoc is still reached.
		On Error Resume Next
		MaxItens = List1.ListCount
		
		For d = 0 To MaxItens - 1
			List1.ListIndex = d
			VisualBasic6_Support.Printer6.PrintLine(List1.List(List1.ListIndex))
		Next 
		VisualBasic6_Support.Printer6.EndDoc()
		
	End Sub
	
	Private Sub cmdOK_Click() Handles cmdOK.Click
		VBLibrary.VB6Methods.Unload6(Me)
	End Sub


	Private Sub Form_Load() Handles MyBase.Load
		
		Dim Buf As String
		Dim Temp As String
		
		CR77Lib.setaHelpContextID(Me)
		
		Buf = ""
		Temp = ""
		
		CR77LibView.CR_s76CenterForm(Me)
		On Error Resume Next
		
		List1.Clear()
		fStHdl = VBLibrary.VB6FileMethods.FreeFile6(0)
		
		' Form_Unload rebuilds this same path to delete the file.
		Temp = CR77LibLogin.HSIS.DiretorioTemp & "TRAD" & CR77LibLogin.HSIS.NroEstacao & ".RES"
		VBLibrary.VB6FileMethods.FileOpen6(fStHdl, Temp, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
		' A file that is missing or cannot be opened leaves the list empty.
		If Err.Number <> 0 Then Exit Sub
		
		While Not VBLibrary.VB6FileMethods.EOF6(fStHdl)
			Buf = VBLibrary.VB6FileMethods.FileLineInput6(fStHdl)
			List1.AddItem(Buf, -1)
			' Lets the form keep handling events while a long file loads.
			VBLibrary.VB6Methods.DoEvents6()
		End While 
		VBLibrary.VB6FileMethods.FileClose6(fStHdl)
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		On Error Resume Next
		' Errors are ignored, so a missing file does not block closing.
		Kill(CR77LibLogin.HSIS.DiretorioTemp & "TRAD" & CR77LibLogin.HSIS.NroEstacao & ".RES")
		
	End Sub
End Class
