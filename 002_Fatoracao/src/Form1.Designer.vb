<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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
        Me.cmdCalcular = New System.Windows.Forms.Button()
        Me.txtNumero = New System.Windows.Forms.TextBox()
        Me.lstFatores = New System.Windows.Forms.ListBox()
        Me.cmdSair = New System.Windows.Forms.Button()
        Me.cmdCalculadora = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculaFatoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExibeCalculadoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblmsg = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCalcular
        '
        Me.cmdCalcular.Location = New System.Drawing.Point(138, 62)
        Me.cmdCalcular.Name = "cmdCalcular"
        Me.cmdCalcular.Size = New System.Drawing.Size(150, 23)
        Me.cmdCalcular.TabIndex = 0
        Me.cmdCalcular.Text = "Calcular Fatores"
        Me.cmdCalcular.UseVisualStyleBackColor = True
        '
        'txtNumero
        '
        Me.txtNumero.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNumero.Location = New System.Drawing.Point(138, 36)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Size = New System.Drawing.Size(150, 20)
        Me.txtNumero.TabIndex = 1
        Me.txtNumero.Text = "Informe o número"
        '
        'lstFatores
        '
        Me.lstFatores.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstFatores.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFatores.ForeColor = System.Drawing.Color.Blue
        Me.lstFatores.FormattingEnabled = True
        Me.lstFatores.ItemHeight = 15
        Me.lstFatores.Location = New System.Drawing.Point(12, 36)
        Me.lstFatores.Name = "lstFatores"
        Me.lstFatores.Size = New System.Drawing.Size(120, 229)
        Me.lstFatores.TabIndex = 2
        '
        'cmdSair
        '
        Me.cmdSair.Location = New System.Drawing.Point(138, 120)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(150, 23)
        Me.cmdSair.TabIndex = 3
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'cmdCalculadora
        '
        Me.cmdCalculadora.Location = New System.Drawing.Point(138, 91)
        Me.cmdCalculadora.Name = "cmdCalculadora"
        Me.cmdCalculadora.Size = New System.Drawing.Size(150, 23)
        Me.cmdCalculadora.TabIndex = 4
        Me.cmdCalculadora.Text = "Exibir Calculadora"
        Me.cmdCalculadora.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(284, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculaFatoresToolStripMenuItem, Me.ExibeCalculadoraToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.FileToolStripMenuItem.Text = "Arquivo"
        '
        'CalculaFatoresToolStripMenuItem
        '
        Me.CalculaFatoresToolStripMenuItem.Name = "CalculaFatoresToolStripMenuItem"
        Me.CalculaFatoresToolStripMenuItem.ShowShortcutKeys = False
        Me.CalculaFatoresToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CalculaFatoresToolStripMenuItem.Text = "Calcular Fatores"
        '
        'ExibeCalculadoraToolStripMenuItem
        '
        Me.ExibeCalculadoraToolStripMenuItem.Name = "ExibeCalculadoraToolStripMenuItem"
        Me.ExibeCalculadoraToolStripMenuItem.ShowShortcutKeys = False
        Me.ExibeCalculadoraToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ExibeCalculadoraToolStripMenuItem.Text = "Exibir Calculadora"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.ShowShortcutKeys = False
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SobreToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.HelpToolStripMenuItem.Text = "Lanvevio"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(104, 22)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'lblmsg
        '
        Me.lblmsg.AutoSize = True
        Me.lblmsg.Location = New System.Drawing.Point(139, 191)
        Me.lblmsg.Name = "lblmsg"
        Me.lblmsg.Size = New System.Drawing.Size(0, 13)
        Me.lblmsg.TabIndex = 6
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 284)
        Me.Controls.Add(Me.lblmsg)
        Me.Controls.Add(Me.cmdCalculadora)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.lstFatores)
        Me.Controls.Add(Me.txtNumero)
        Me.Controls.Add(Me.cmdCalcular)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(300, 320)
        Me.MinimumSize = New System.Drawing.Size(300, 320)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculadora de Fatoração"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCalcular As System.Windows.Forms.Button
    Friend WithEvents txtNumero As System.Windows.Forms.TextBox
    Friend WithEvents lstFatores As System.Windows.Forms.ListBox
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdCalculadora As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalculaFatoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExibeCalculadoraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblmsg As System.Windows.Forms.Label

End Class
