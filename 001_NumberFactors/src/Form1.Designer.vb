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
        Me.cmdFindFactors = New System.Windows.Forms.Button
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.lstFactors = New System.Windows.Forms.ListBox
        Me.cmdEnd = New System.Windows.Forms.Button
        Me.cmdCalc = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FindFactorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchCalcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdFindFactors
        '
        Me.cmdFindFactors.Location = New System.Drawing.Point(138, 62)
        Me.cmdFindFactors.Name = "cmdFindFactors"
        Me.cmdFindFactors.Size = New System.Drawing.Size(150, 23)
        Me.cmdFindFactors.TabIndex = 0
        Me.cmdFindFactors.Text = "Calcular Fatores"
        Me.cmdFindFactors.UseVisualStyleBackColor = True
        '
        'txtNumber
        '
        Me.txtNumber.Location = New System.Drawing.Point(138, 36)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtNumber.TabIndex = 1
        Me.txtNumber.Text = "Informe o número"
        '
        'lstFactors
        '
        Me.lstFactors.FormattingEnabled = True
        Me.lstFactors.Location = New System.Drawing.Point(12, 36)
        Me.lstFactors.Name = "lstFactors"
        Me.lstFactors.Size = New System.Drawing.Size(120, 238)
        Me.lstFactors.TabIndex = 2
        '
        'cmdEnd
        '
        Me.cmdEnd.Location = New System.Drawing.Point(138, 120)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(150, 23)
        Me.cmdEnd.TabIndex = 3
        Me.cmdEnd.Text = "Sair"
        Me.cmdEnd.UseVisualStyleBackColor = True
        '
        'cmdCalc
        '
        Me.cmdCalc.Location = New System.Drawing.Point(138, 91)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(150, 23)
        Me.cmdCalc.TabIndex = 4
        Me.cmdCalc.Text = "Exibir Calculadora"
        Me.cmdCalc.UseVisualStyleBackColor = True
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
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindFactorsToolStripMenuItem, Me.LaunchCalcToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.FileToolStripMenuItem.Text = "Arquivo"
        '
        'FindFactorsToolStripMenuItem
        '
        Me.FindFactorsToolStripMenuItem.Name = "FindFactorsToolStripMenuItem"
        Me.FindFactorsToolStripMenuItem.ShowShortcutKeys = False
        Me.FindFactorsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FindFactorsToolStripMenuItem.Text = "Calcular Fatores"
        '
        'LaunchCalcToolStripMenuItem
        '
        Me.LaunchCalcToolStripMenuItem.Name = "LaunchCalcToolStripMenuItem"
        Me.LaunchCalcToolStripMenuItem.ShowShortcutKeys = False
        Me.LaunchCalcToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.LaunchCalcToolStripMenuItem.Text = "Exibir Calculadora"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShowShortcutKeys = False
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ExitToolStripMenuItem.Text = "Sair"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.HelpToolStripMenuItem.Text = "Lanvevio"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "Sobre"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 284)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.cmdEnd)
        Me.Controls.Add(Me.lstFactors)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.cmdFindFactors)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(300, 320)
        Me.MinimumSize = New System.Drawing.Size(300, 320)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculadora de Fatores"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdFindFactors As System.Windows.Forms.Button
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents lstFactors As System.Windows.Forms.ListBox
    Friend WithEvents cmdEnd As System.Windows.Forms.Button
    Friend WithEvents cmdCalc As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindFactorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchCalcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
