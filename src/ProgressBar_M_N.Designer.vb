<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressBar_M_N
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProgressBar_M_N))
        Me.ProgressBar_dominio = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'ProgressBar_dominio
        '
        Me.ProgressBar_dominio.Location = New System.Drawing.Point(12, 12)
        Me.ProgressBar_dominio.Name = "ProgressBar_dominio"
        Me.ProgressBar_dominio.Size = New System.Drawing.Size(260, 23)
        Me.ProgressBar_dominio.TabIndex = 49
        '
        'ProgressBar_M_N
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 48)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressBar_dominio)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ProgressBar_M_N"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dominio M-N: Elaborazione in corso..."
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar_dominio As System.Windows.Forms.ProgressBar
End Class
