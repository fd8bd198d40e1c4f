Partial Friend Class f76RegraImportacao
    Inherits VBLibrary.VB6Form

    Private oCmDialog As VBLibrary.VB6CommonDialog = New VBLibrary.VB6CommonDialog

    Private Pare As Short

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        ' True converts to -1 in a Short, so test Pare as nonzero rather than comparing it to 1.
        Pare = True
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        CR77LibView.CR_s76CenterForm(Me)
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
End Class
