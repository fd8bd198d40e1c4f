''' <summary>
''' Lets the user pick one of 32 registers and a data type, then appends it to f76RegraEditor.lstGbl
''' with a type suffix. Form_Load fills both combos, choosing a register enables the type combo, and
''' OK checks the choice before adding it and closing.
''' </summary>
Friend Class f76RegGlobalSelecao
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Type suffixes indexed by cbRGTipo.ListIndex, so their order must match the type items added
    ''' in Form_Load.
    ''' </summary>
    Dim vTipo(2) As String

    Private Sub cbRG_Click() Handles cbRG.Click
    ' Index 0 is the "<Selecione>" placeholder; a real register enables the type combo and
    ' defaults it to Data.
    If cbRG.ListIndex > 0 Then
        cbRGTipo.Enabled = True
        cbRGTipo.ListIndex = 0
    Else
        cbRGTipo.Enabled = False
        cbRGTipo.ListIndex = -1
    End If
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
    VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub cmdOK_Click() Handles cmdOk.Click

    Dim vNomeRG As String
    On Error Resume Next
    vNomeRG = ""
    If cbRG.ListIndex = 0 Then
        CR77Lib.oErr.CR_ExibeErros(709, "", vbCritical, "Crítica", 1)
    Else
        vNomeRG = cbRG.Text
        If cbRGTipo.ListIndex = -1 Then
            CR77Lib.oErr.CR_Msg(710, vbCritical, "Registrador: " & (vNomeRG))
        Else
            ' Any result other than -1 counts as already existing, so duplicates are rejected.
            If LDRMgr.R_LdrLib.R_fExisteRG(vNomeRG, vTipo(cbRGTipo.ListIndex)) <> -1 Then ' Verifica a existencia do registrador.
                CR77Lib.oErr.CR_Msg(708, vbCritical, "Registrador: " & (vNomeRG))
            Else
                ' For example, RG05 with Numerico (index 1) adds "RG05%".
                f76RegraEditor.lstGbl.AddItem(vNomeRG & vTipo(cbRGTipo.ListIndex), -1)
                Call f76RegraEditor.setFonte()
                VBLibrary.VB6Methods.Unload6(Me)
            End If
        End If
    End If

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

    Dim i As Short

    Call CR77Lib.setaHelpContextID(Me)
    Call LDRMgr.CR77LibView.CR_s76CenterForm(Me)

    vTipo(0) = "!"
    vTipo(1) = "%"
    vTipo(2) = "$"
    cbRGTipo.AddItem("Data", -1)
    cbRGTipo.AddItem("Numerico", -1)
    cbRGTipo.AddItem("String", -1)
    cbRGTipo.ListIndex = -1

    cbRG.AddItem("<Selecione>", -1)
    For i = 1 To 32
        ' The "0#" format pads to two digits, giving RG01 through RG32.
        cbRG.AddItem("RG" & VBLibrary.VB6Methods.Format6(i, "0#", 0, 0), -1)
        VBLibrary.VB6Methods.DoEvents6()
    Next i

    cbRG.ListIndex = 0

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
End Class
