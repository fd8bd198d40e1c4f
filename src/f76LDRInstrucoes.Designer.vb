<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76LDRInstrucoes
    Inherits VBLibrary.VB6Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76LDRInstrucoes))
    Me.ImageList1 = New VBLibrary.VB6ImageList
    Me.ImageList1_Control = New System.Windows.Forms.ImageList(Me.components)
    Me.cmdAjuda = New VBLibrary.VB6CommandButton
    Me.tvLDR = New VBLibrary.VB6TreeView
    Me.Picture1 = New VBLibrary.VB6PictureBox
    Me.Label6 = New VBLibrary.VB6Label
    Me.Label5 = New VBLibrary.VB6Label
    Me.cmdCopia = New VBLibrary.VB6CommandButton
    Me.cmdOK = New VBLibrary.VB6CommandButton
    Me.txSintaxe = New VBLibrary.VB6TextBox
    Me.lblAjuda = New VBLibrary.VB6Label
    Me.lblDescricao = New VBLibrary.VB6Label
    Me.Label2 = New VBLibrary.VB6Label
    DirectCast(Me.ImageList1, System.ComponentModel.ISupportInitialize).BeginInit()
    DirectCast(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Picture1.SuspendLayout()
    Me.SuspendLayout()
    '
    'ImageList1
    '
    Me.ImageList1.ImageList = Me.ImageList1_Control
    Me.ImageList1.MaskColor = System.Drawing.Color.Silver
    Me.ImageList1.Name = "ImageList1"
    Me.ImageList1.Name6 = "ImageList1"
    Me.ImageList1.ParentForm = Me
    '
    'ImageList1_Control
    '
    Me.ImageList1_Control.ImageStream = CType(resources.GetObject("ImageList1_Control.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.ImageList1_Control.TransparentColor = System.Drawing.Color.Transparent
    Me.ImageList1_Control.Images.SetKeyName(0, "")
    Me.ImageList1_Control.Images.SetKeyName(1, "")
    Me.ImageList1_Control.Images.SetKeyName(2, "")
    Me.ImageList1_Control.Images.SetKeyName(3, "")
    Me.ImageList1_Control.Images.SetKeyName(4, "")
    '
    'cmdAjuda
    '
    Me.cmdAjuda.BackColor = System.Drawing.SystemColors.Control
    Me.cmdAjuda.Enabled = False
    Me.cmdAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdAjuda.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdAjuda.Location = New System.Drawing.Point(488, 504)
    Me.cmdAjuda.Name = "cmdAjuda"
    Me.cmdAjuda.Size = New System.Drawing.Size(73, 22)
    Me.cmdAjuda.TabIndex = 10
    Me.cmdAjuda.Text = "&Ajuda"
    Me.cmdAjuda.UseVisualStyleBackColor = False
    '
    'tvLDR
    '
    Me.tvLDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tvLDR.Indent = 38
    Me.tvLDR.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
    Me.tvLDR.Location = New System.Drawing.Point(8, 56)
    Me.tvLDR.Name = "tvLDR"
    Me.tvLDR.ShowRootLines = False
    Me.tvLDR.Size = New System.Drawing.Size(221, 469)
    Me.tvLDR.TabIndex = 7
    '
    'Picture1
    '
    Me.Picture1.BackColor = System.Drawing.SystemColors.Window
    Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.Picture1.Controls.Add(Me.Label6)
    Me.Picture1.Controls.Add(Me.Label5)
    Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Picture1.Location = New System.Drawing.Point(0, 0)
    Me.Picture1.Name = "Picture1"
    Me.Picture1.Size = New System.Drawing.Size(643, 49)
    Me.Picture1.TabIndex = 4
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.SystemColors.Control
    Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label6.Location = New System.Drawing.Point(8, 4)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(113, 13)
    Me.Label6.TabIndex = 6
    Me.Label6.Text = "Instruções da LDR"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.SystemColors.Control
    Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Location = New System.Drawing.Point(20, 24)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(273, 13)
    Me.Label5.TabIndex = 5
    Me.Label5.Text = "Ajuda sobre a sintaxe dos comandos e funções da LDR."
    '
    'cmdCopia
    '
    Me.cmdCopia.BackColor = System.Drawing.SystemColors.Control
    Me.cmdCopia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdCopia.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdCopia.Location = New System.Drawing.Point(564, 504)
    Me.cmdCopia.Name = "cmdCopia"
    Me.cmdCopia.Size = New System.Drawing.Size(73, 22)
    Me.cmdCopia.TabIndex = 1
    Me.cmdCopia.Text = "&Copia"
    Me.cmdCopia.UseVisualStyleBackColor = False
    '
    'cmdOK
    '
    Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
    Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdOK.Location = New System.Drawing.Point(412, 504)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(73, 22)
    Me.cmdOK.TabIndex = 0
    Me.cmdOK.Text = "&Sai"
    Me.cmdOK.UseVisualStyleBackColor = False
    '
    'txSintaxe
    '
    Me.txSintaxe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txSintaxe.Location = New System.Drawing.Point(236, 120)
    Me.txSintaxe.Multiline = True
    Me.txSintaxe.Name = "txSintaxe"
    Me.txSintaxe.Size = New System.Drawing.Size(401, 105)
    Me.txSintaxe.TabIndex = 2
    Me.txSintaxe.TabStop = False
    '
    'lblAjuda
    '
    Me.lblAjuda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.lblAjuda.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.lblAjuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAjuda.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblAjuda.Location = New System.Drawing.Point(236, 232)
    Me.lblAjuda.Name = "lblAjuda"
    Me.lblAjuda.Size = New System.Drawing.Size(401, 261)
    Me.lblAjuda.TabIndex = 9
    '
    'lblDescricao
    '
    Me.lblDescricao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.lblDescricao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDescricao.ForeColor = System.Drawing.Color.Red
    Me.lblDescricao.Location = New System.Drawing.Point(236, 58)
    Me.lblDescricao.Name = "lblDescricao"
    Me.lblDescricao.Size = New System.Drawing.Size(401, 41)
    Me.lblDescricao.TabIndex = 8
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.SystemColors.Control
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(236, 104)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(45, 13)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "Sintaxe:"
    '
    'f76LDRInstrucoes
    '
    Me.AcceptButton = Me.cmdOK
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
    Me.ClientSize = New System.Drawing.Size(643, 534)
    Me.Controls.Add(Me.Picture1)
    Me.Controls.Add(Me.cmdAjuda)
    Me.Controls.Add(Me.tvLDR)
    Me.Controls.Add(Me.cmdCopia)
    Me.Controls.Add(Me.cmdOK)
    Me.Controls.Add(Me.txSintaxe)
    Me.Controls.Add(Me.lblAjuda)
    Me.Controls.Add(Me.lblDescricao)
    Me.Controls.Add(Me.Label2)
    Me.HelpContextID = 110406000
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(128, 133)
    Me.MaxButton = False
    Me.MinButton = False
    Me.MinimizeBox = False
    Me.Name = "f76LDRInstrucoes"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "LDR - Editor"
    DirectCast(Me.ImageList1, System.ComponentModel.ISupportInitialize).EndInit()
    DirectCast(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Picture1.ResumeLayout(False)
    Me.Picture1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents ImageList1 As VBLibrary.VB6ImageList
  Public WithEvents cmdAjuda As VBLibrary.VB6CommandButton
    Public WithEvents tvLDR As VBLibrary.VB6TreeView
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label6 As VBLibrary.VB6Label
  Public WithEvents Label5 As VBLibrary.VB6Label
  Public WithEvents cmdCopia As VBLibrary.VB6CommandButton
  Public WithEvents cmdOK As VBLibrary.VB6CommandButton
  Public WithEvents txSintaxe As VBLibrary.VB6TextBox
    Public WithEvents lblAjuda As VBLibrary.VB6Label
    Public WithEvents lblDescricao As VBLibrary.VB6Label
  Public WithEvents Label2 As VBLibrary.VB6Label
  Public WithEvents ImageList1_Control As System.Windows.Forms.ImageList
End Class
