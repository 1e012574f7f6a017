<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Elasto_Softening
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Elasto_Softening))
        Me.Button_A = New System.Windows.Forms.Button()
        Me.Button_B = New System.Windows.Forms.Button()
        Me.Button_C = New System.Windows.Forms.Button()
        Me.PictureBox_C = New System.Windows.Forms.PictureBox()
        Me.PictureBox_B = New System.Windows.Forms.PictureBox()
        Me.PictureBox_A = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_A
        '
        Me.Button_A.Location = New System.Drawing.Point(80, 158)
        Me.Button_A.Name = "Button_A"
        Me.Button_A.Size = New System.Drawing.Size(98, 23)
        Me.Button_A.TabIndex = 46
        Me.Button_A.Text = "Approccio A"
        Me.Button_A.UseVisualStyleBackColor = True
        '
        'Button_B
        '
        Me.Button_B.Location = New System.Drawing.Point(316, 158)
        Me.Button_B.Name = "Button_B"
        Me.Button_B.Size = New System.Drawing.Size(98, 23)
        Me.Button_B.TabIndex = 47
        Me.Button_B.Text = "Approccio B"
        Me.Button_B.UseVisualStyleBackColor = True
        '
        'Button_C
        '
        Me.Button_C.Location = New System.Drawing.Point(553, 158)
        Me.Button_C.Name = "Button_C"
        Me.Button_C.Size = New System.Drawing.Size(98, 23)
        Me.Button_C.TabIndex = 48
        Me.Button_C.Text = "Approccio C"
        Me.Button_C.UseVisualStyleBackColor = True
        '
        'PictureBox_C
        '
        Me.PictureBox_C.BackColor = System.Drawing.Color.White
        Me.PictureBox_C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_C.Image = My.Resources.Resources.approccio_c
        Me.PictureBox_C.Location = New System.Drawing.Point(488, 12)
        Me.PictureBox_C.Name = "PictureBox_C"
        Me.PictureBox_C.Size = New System.Drawing.Size(231, 140)
        Me.PictureBox_C.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_C.TabIndex = 45
        Me.PictureBox_C.TabStop = False
        '
        'PictureBox_B
        '
        Me.PictureBox_B.BackColor = System.Drawing.Color.White
        Me.PictureBox_B.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_B.Image = My.Resources.Resources.approccio_b
        Me.PictureBox_B.InitialImage = Nothing
        Me.PictureBox_B.Location = New System.Drawing.Point(251, 12)
        Me.PictureBox_B.Name = "PictureBox_B"
        Me.PictureBox_B.Size = New System.Drawing.Size(231, 140)
        Me.PictureBox_B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_B.TabIndex = 44
        Me.PictureBox_B.TabStop = False
        '
        'PictureBox_A
        '
        Me.PictureBox_A.BackColor = System.Drawing.Color.White
        Me.PictureBox_A.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox_A.Image = CType(resources.GetObject("PictureBox_A.Image"), System.Drawing.Image)
        Me.PictureBox_A.InitialImage = Nothing
        Me.PictureBox_A.Location = New System.Drawing.Point(14, 12)
        Me.PictureBox_A.Name = "PictureBox_A"
        Me.PictureBox_A.Size = New System.Drawing.Size(231, 140)
        Me.PictureBox_A.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_A.TabIndex = 43
        Me.PictureBox_A.TabStop = False
        '
        'Elasto_Softening
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(732, 191)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_C)
        Me.Controls.Add(Me.Button_B)
        Me.Controls.Add(Me.Button_A)
        Me.Controls.Add(Me.PictureBox_C)
        Me.Controls.Add(Me.PictureBox_B)
        Me.Controls.Add(Me.PictureBox_A)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Elasto_Softening"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Legame Elasto-Softening"
        Me.TopMost = True
        CType(Me.PictureBox_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_A As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_B As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_C As System.Windows.Forms.PictureBox
    Friend WithEvents Button_A As System.Windows.Forms.Button
    Friend WithEvents Button_B As System.Windows.Forms.Button
    Friend WithEvents Button_C As System.Windows.Forms.Button
End Class
