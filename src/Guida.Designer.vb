<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Guida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Guida))
        Me.WebBrowser_guida = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'WebBrowser_guida
        '
        Me.WebBrowser_guida.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser_guida.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser_guida.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_guida.Name = "WebBrowser_guida"
        Me.WebBrowser_guida.Size = New System.Drawing.Size(684, 562)
        Me.WebBrowser_guida.TabIndex = 0
        '
        'Guida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 562)
        Me.Controls.Add(Me.WebBrowser_guida)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Guida"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Guida"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser_guida As System.Windows.Forms.WebBrowser
End Class
