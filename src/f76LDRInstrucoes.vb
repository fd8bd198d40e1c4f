''' <summary>
''' Shows the LDR instructions as a tree built from three shared arrays (commands, functions and
''' data structures). Clicking a leaf fills the syntax box, the description and the help label from
''' that leaf's array entry. Each leaf's Tag holds its index into the array, and its key starts with
''' "@", which is how the click handler tells leaves from group nodes. The chosen syntax is handed
''' back through R_sBuffCopia: Copy stores it and OK clears it, and both close the form.
''' </summary>
Friend Class f76LDRInstrucoes
  Inherits VBLibrary.VB6Form


    '=========================================================================
    ' VARIAVEIS LOCAIS

    Dim lfLoading As Boolean
    ''' <summary>
    ''' Help context of the selected leaf; 0 means none and keeps the help button disabled.
    ''' </summary>
    Dim llHelpID As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        ObjectIsInitializing = True
        InitializeComponent()
        ObjectIsInitializing = False
    End Sub


  ' ========================================================================
  '  Habilitações
  ' ========================================================================
  Private Sub sCarregaInstrucoes()

On Error GoTo ErrorHandler

        Dim lNode As VBLibrary.VB6Node
        Dim lseq As Short
        Dim siCount As Short
      With tvLDR

          .LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
          .Indentation = 1
          .ImageList = ImageList1

          ' The root is keyed "ROOT", and the three group nodes below hang from it by that key.
          lNode = .Nodes.Add(Nothing, 2, "ROOT", "Instruções LDR", 0, 0)

          lNode.Image = 1
          lNode.Expanded = True
      End With
        lfLoading = True

        lNode = tvLDR.Nodes.Add("ROOT", 4, "CMD", "Comandos", 0, 0)
        lNode.Image = 3

        lNode = tvLDR.Nodes.Add("ROOT", 4, "FUN", "Funções", 0, 0)
        lNode.Image = 2

        lNode = tvLDR.Nodes.Add("ROOT", 4, "DAD", "Estruturas", 0, 0)
        lNode.Image = 5

        '--------------------------- comandos
        siCount = VBLibrary.VB6ArrayMethods.UBound6(R_vLDRComando, 1)
        ' The loop runs from 0 to the upper bound inclusive. Slots with an empty Nome produce no
        ' leaf, but the Tag still keeps the real array index.
        For lseq = 0 To siCount
            If R_vLDRComando(lseq).Nome <> "" Then
                ' If any Add fails, control jumps to ErrorHandler and the remaining items are not
                ' loaded.
                lNode = tvLDR.Nodes.Add("CMD", 4, "@" & R_vLDRComando(lseq).Nome, R_vLDRComando(lseq).Nome, 0, 0)
                lNode.Tag = lseq
                lNode.Image = 4
            End If
        Next

        '--------------------------- funções
        siCount = VBLibrary.VB6ArrayMethods.UBound6(R_vLDRFuncao, 1)
        For lseq = 0 To siCount
            If R_vLDRFuncao(lseq).Nome <> "" Then
                lNode = tvLDR.Nodes.Add("FUN", 4, "@" & R_vLDRFuncao(lseq).Nome, R_vLDRFuncao(lseq).Nome, 0, 0)
                lNode.Tag = lseq
                lNode.Image = 4
            End If
        Next

        '--------------------------- estruturas
        siCount = VBLibrary.VB6ArrayMethods.UBound6(R_vLDRDados, 1)
        ' Unlike commands and functions, structures are added without the empty-name check.
        For lseq = 0 To siCount
            lNode = tvLDR.Nodes.Add("DAD", 4, "@" & R_vLDRDados(lseq).Nome, R_vLDRDados(lseq).Nome, 0, 0)
            lNode.Tag = lseq
            lNode.Image = 4
        Next
ProcExit:
        lfLoading = False
        Exit Sub

ErrorHandler:
        ' Shows the error, then resumes at ProcExit so that lfLoading is reset.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Carga das Instruções", 0)
        Resume ProcExit
        Resume
    End Sub
    Private Sub cmdAjuda_Click() Handles cmdAjuda.Click
        ' Uses the help ID stored by the last leaf click.
        HtmlHelp(FMDI.hWnd, HSIS.HelpFile, 15, llHelpID)
    End Sub
    ' ========================================================================
    '  Final das Habilitações
    ' ========================================================================

    Private Sub cmdCopia_Click() Handles cmdCopia.Click
		' The caller reads the copied syntax from this shared buffer after the form unloads.
		R_sBuffCopia = txSintaxe.Text
		VBLibrary.VB6Methods.Unload6(Me)
	End Sub


	Private Sub cmdOK_Click() Handles cmdOK.Click
    ' Clearing the buffer tells the caller that nothing was chosen for copying.
    R_sBuffCopia = ""
		VBLibrary.VB6Methods.Unload6(Me)
	End Sub

  Private Sub Form_Load() Handles MyBase.Load
    CR77Lib.setaHelpContextID(Me)

    ' With R_fModo equal to 0, the form is browse-only and cannot return syntax.
    If R_fModo = 0 Then cmdCopia.Enabled = False

    ' Called before the tree is built, which reads the R_vLDR arrays.
    R_sMontaLDRComandos()
    sCarregaInstrucoes()

  End Sub


  Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    On Error Resume Next
  End Sub

Private Sub tvLDR_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles tvLDR.NodeClick
        On Error GoTo ErrorHandler

        Dim lsTemp As String
        txSintaxe.Text = ""
        lblDescricao.Caption = ""
        lblAjuda.Caption = ""
        llHelpID = 0
        cmdAjuda.Enabled = False

        ' Only the root has no parent. The fields were already cleared above, so it just exits
        ' without changing the pointer.
        If Node.Parent Is Nothing Then
            txSintaxe.Text = ""
            lblDescricao.Caption = ""
            lblAjuda.Caption = ""
            llHelpID = 0
            cmdAjuda.Enabled = False
            Exit Sub

        End If

        ' Group nodes (CMD, FUN, DAD) don't start with "@", so clicking them leaves everything
        ' cleared.
        lsTemp = Strings.Left(Node.Key, 1)

        If lsTemp = "@" Then

            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            llHelpID = 0

            ' The parent key picks the array. Any parent other than CMD or FUN falls to
            ' R_vLDRDados, and Node.Tag is the index.
            If Node.Parent.Key = "CMD" Then ' comandos
                With R_vLDRComando(Node.Tag)
                    Me.txSintaxe.Text = .Sintaxe
                    Me.lblDescricao.Caption = .Descricao
                    Me.lblAjuda.Caption = .Ajuda
                    llHelpID = .HelpID
                End With

            ElseIf Node.Parent.Key = "FUN" Then 'funções
                With R_vLDRFuncao(Node.Tag)
                    Me.txSintaxe.Text = .Sintaxe
                    Me.lblDescricao.Caption = .Descricao
                    Me.lblAjuda.Caption = .Ajuda
                    llHelpID = .HelpID
                End With
            
            Else
                With R_vLDRDados(Node.Tag)
                    Me.txSintaxe.Text = .Sintaxe
                    Me.lblDescricao.Caption = .Descricao
                    Me.lblAjuda.Caption = .Ajuda
                    llHelpID = .HelpID
                End With
            End If

            ' For example, a leaf whose HelpID is 0 keeps the help button disabled.
            If llHelpID = 0 Then
                cmdAjuda.Enabled = False
            Else
                cmdAjuda.Enabled = True
            End If

        End If
ProcExit:
        ' ProcExit is also reached from the error path, so the hourglass is always restored.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

ErrorHandler:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Operação", 0)
        Resume ProcExit
    End Sub
End Class
