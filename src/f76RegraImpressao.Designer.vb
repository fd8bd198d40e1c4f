<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76RegraImpressao
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optAtual = New VBLibrary.VB6OptionButton()
        Me.optTodas = New VBLibrary.VB6OptionButton()
        Me.cmdOK = New VBLibrary.VB6CommandButton()
        Me.cmdCancela = New VBLibrary.VB6CommandButton()
        Me.SuspendLayout()
        '
        'optAtual
        '
        Me.optAtual.Checked = True
        Me.optAtual.Location = New System.Drawing.Point(16, 16)
        Me.optAtual.Name = "optAtual"
        Me.optAtual.Size = New System.Drawing.Size(200, 17)
        Me.optAtual.TabIndex = 0
        Me.optAtual.Text = "Regra &atual"
        '
        'optTodas
        '
        Me.optTodas.Location = New System.Drawing.Point(16, 40)
        Me.optTodas.Name = "optTodas"
        Me.optTodas.Size = New System.Drawing.Size(200, 17)
        Me.optTodas.TabIndex = 1
        Me.optTodas.Text = "&Todas as regras"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(76, 72)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 22)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "&OK"
        '
        'cmdCancela
        '
        Me.cmdCancela.Location = New System.Drawing.Point(152, 72)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancela.TabIndex = 3
        Me.cmdCancela.Text = "&Cancela"
        '
        'f76RegraImpressao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(237, 104)
        Me.Controls.Add(Me.optAtual)
        Me.Controls.Add(Me.optTodas)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancela)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76RegraImpressao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Impressão de Regras"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents optAtual As VBLibrary.VB6OptionButton
    Public WithEvents optTodas As VBLibrary.VB6OptionButton
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
End Class
