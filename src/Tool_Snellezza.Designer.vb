<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tool_Snellezza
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tool_Snellezza))
        Me.Label_diametro = New System.Windows.Forms.Label()
        Me.TextBox_diametro = New System.Windows.Forms.TextBox()
        Me.Label_passo = New System.Windows.Forms.Label()
        Me.TextBox_passo = New System.Windows.Forms.TextBox()
        Me.Label_snellezza = New System.Windows.Forms.Label()
        Me.TextBox_snellezza = New System.Windows.Forms.TextBox()
        Me.Button_inserisci = New System.Windows.Forms.Button()
        Me.ToolTip_info = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label_diametro
        '
        Me.Label_diametro.AutoSize = True
        Me.Label_diametro.Location = New System.Drawing.Point(12, 15)
        Me.Label_diametro.Name = "Label_diametro"
        Me.Label_diametro.Text = "φ [mm]"
        '
        'TextBox_diametro
        '
        Me.TextBox_diametro.Location = New System.Drawing.Point(150, 12)
        Me.TextBox_diametro.Name = "TextBox_diametro"
        Me.TextBox_diametro.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_diametro.TabIndex = 0
        '
        'Label_passo
        '
        Me.Label_passo.AutoSize = True
        Me.Label_passo.Location = New System.Drawing.Point(12, 41)
        Me.Label_passo.Name = "Label_passo"
        Me.Label_passo.Text = "s [mm]"
        '
        'TextBox_passo
        '
        Me.TextBox_passo.Location = New System.Drawing.Point(150, 38)
        Me.TextBox_passo.Name = "TextBox_passo"
        Me.TextBox_passo.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_passo.TabIndex = 1
        '
        'Label_snellezza
        '
        Me.Label_snellezza.AutoSize = True
        Me.Label_snellezza.Location = New System.Drawing.Point(12, 67)
        Me.Label_snellezza.Name = "Label_snellezza"
        Me.Label_snellezza.Text = "λ = s / φ"
        '
        'TextBox_snellezza
        '
        Me.TextBox_snellezza.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox_snellezza.Location = New System.Drawing.Point(150, 64)
        Me.TextBox_snellezza.Name = "TextBox_snellezza"
        Me.TextBox_snellezza.ReadOnly = True
        Me.TextBox_snellezza.Size = New System.Drawing.Size(80, 20)
        Me.TextBox_snellezza.TabStop = False
        '
        'Button_inserisci
        '
        Me.Button_inserisci.Location = New System.Drawing.Point(150, 94)
        Me.Button_inserisci.Name = "Button_inserisci"
        Me.Button_inserisci.Size = New System.Drawing.Size(80, 23)
        Me.Button_inserisci.TabIndex = 2
        Me.Button_inserisci.Text = "Inserisci"
        Me.Button_inserisci.UseVisualStyleBackColor = True
        '
        'Tool_Snellezza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 129)
        Me.Controls.Add(Me.Label_diametro)
        Me.Controls.Add(Me.TextBox_diametro)
        Me.Controls.Add(Me.Label_passo)
        Me.Controls.Add(Me.TextBox_passo)
        Me.Controls.Add(Me.Label_snellezza)
        Me.Controls.Add(Me.TextBox_snellezza)
        Me.Controls.Add(Me.Button_inserisci)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Tool_Snellezza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calcolo Snellezza λ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_diametro As System.Windows.Forms.Label
    Friend WithEvents TextBox_diametro As System.Windows.Forms.TextBox
    Friend WithEvents Label_passo As System.Windows.Forms.Label
    Friend WithEvents TextBox_passo As System.Windows.Forms.TextBox
    Friend WithEvents Label_snellezza As System.Windows.Forms.Label
    Friend WithEvents TextBox_snellezza As System.Windows.Forms.TextBox
    Friend WithEvents Button_inserisci As System.Windows.Forms.Button
    Friend WithEvents ToolTip_info As System.Windows.Forms.ToolTip
End Class
