<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77InfoSessao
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
        Me.lblModulo = New VBLibrary.VB6Label()
        Me.lblVersao = New VBLibrary.VB6Label()
        Me.lblUsuario = New VBLibrary.VB6Label()
        Me.lblEstacao = New VBLibrary.VB6Label()
        Me.lblEmpresa = New VBLibrary.VB6Label()
        Me.lblBanco = New VBLibrary.VB6Label()
        Me.cmdOK = New VBLibrary.VB6CommandButton()
        Me.SuspendLayout()
        '
        'lblModulo
        '
        Me.lblModulo.Location = New System.Drawing.Point(12, 12)
        Me.lblModulo.Name = "lblModulo"
        Me.lblModulo.Size = New System.Drawing.Size(340, 17)
        Me.lblModulo.TabIndex = 1
        '
        'lblVersao
        '
        Me.lblVersao.Location = New System.Drawing.Point(12, 32)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(340, 17)
        Me.lblVersao.TabIndex = 2
        '
        'lblUsuario
        '
        Me.lblUsuario.Location = New System.Drawing.Point(12, 52)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(340, 17)
        Me.lblUsuario.TabIndex = 3
        '
        'lblEstacao
        '
        Me.lblEstacao.Location = New System.Drawing.Point(12, 72)
        Me.lblEstacao.Name = "lblEstacao"
        Me.lblEstacao.Size = New System.Drawing.Size(340, 17)
        Me.lblEstacao.TabIndex = 4
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Location = New System.Drawing.Point(12, 92)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(340, 17)
        Me.lblEmpresa.TabIndex = 5
        '
        'lblBanco
        '
        Me.lblBanco.Location = New System.Drawing.Point(12, 112)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(340, 17)
        Me.lblBanco.TabIndex = 6
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(279, 140)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 22)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        '
        'f77InfoSessao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(364, 172)
        Me.Controls.Add(Me.lblModulo)
        Me.Controls.Add(Me.lblVersao)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.lblEstacao)
        Me.Controls.Add(Me.lblEmpresa)
        Me.Controls.Add(Me.lblBanco)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77InfoSessao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Sobre a LDR"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblModulo As VBLibrary.VB6Label
    Public WithEvents lblVersao As VBLibrary.VB6Label
    Public WithEvents lblUsuario As VBLibrary.VB6Label
    Public WithEvents lblEstacao As VBLibrary.VB6Label
    Public WithEvents lblEmpresa As VBLibrary.VB6Label
    Public WithEvents lblBanco As VBLibrary.VB6Label
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
End Class
