<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox))
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.Label_email = New System.Windows.Forms.Label()
        Me.Button_ok = New System.Windows.Forms.Button()
        Me.Label_ProductName = New System.Windows.Forms.Label()
        Me.Label_Version = New System.Windows.Forms.Label()
        Me.Label_Copyright = New System.Windows.Forms.Label()
        Me.Label_CompanyName1 = New System.Windows.Forms.Label()
        Me.Label_CompanyName2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(145, 113)
        Me.TextBoxDescription.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDescription.Size = New System.Drawing.Size(326, 74)
        Me.TextBoxDescription.TabIndex = 1
        Me.TextBoxDescription.TabStop = False
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Image = Global.RC_ABC.My.Resources.Resources.about
        Me.LogoPictureBox.Location = New System.Drawing.Point(12, 12)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(124, 252)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 3
        Me.LogoPictureBox.TabStop = False
        '
        'Label_email
        '
        Me.Label_email.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label_email.AutoSize = True
        Me.Label_email.Location = New System.Drawing.Point(142, 191)
        Me.Label_email.Name = "Label_email"
        Me.Label_email.Size = New System.Drawing.Size(97, 13)
        Me.Label_email.TabIndex = 4
        Me.Label_email.Text = "Per info contattare:"
        '
        'Button_ok
        '
        Me.Button_ok.Location = New System.Drawing.Point(396, 241)
        Me.Button_ok.Name = "Button_ok"
        Me.Button_ok.Size = New System.Drawing.Size(75, 23)
        Me.Button_ok.TabIndex = 7
        Me.Button_ok.Text = "&OK"
        Me.Button_ok.UseVisualStyleBackColor = True
        '
        'Label_ProductName
        '
        Me.Label_ProductName.AutoSize = True
        Me.Label_ProductName.Location = New System.Drawing.Point(142, 12)
        Me.Label_ProductName.Name = "Label_ProductName"
        Me.Label_ProductName.Size = New System.Drawing.Size(75, 13)
        Me.Label_ProductName.TabIndex = 8
        Me.Label_ProductName.Text = "Product Name"
        '
        'Label_Version
        '
        Me.Label_Version.AutoSize = True
        Me.Label_Version.Location = New System.Drawing.Point(142, 32)
        Me.Label_Version.Name = "Label_Version"
        Me.Label_Version.Size = New System.Drawing.Size(42, 13)
        Me.Label_Version.TabIndex = 9
        Me.Label_Version.Text = "Version"
        '
        'Label_Copyright
        '
        Me.Label_Copyright.AutoSize = True
        Me.Label_Copyright.Location = New System.Drawing.Point(142, 52)
        Me.Label_Copyright.Name = "Label_Copyright"
        Me.Label_Copyright.Size = New System.Drawing.Size(51, 13)
        Me.Label_Copyright.TabIndex = 10
        Me.Label_Copyright.Text = "Copyright"
        '
        'Label_CompanyName1
        '
        Me.Label_CompanyName1.AutoSize = True
        Me.Label_CompanyName1.Location = New System.Drawing.Point(142, 72)
        Me.Label_CompanyName1.Name = "Label_CompanyName1"
        Me.Label_CompanyName1.Size = New System.Drawing.Size(201, 13)
        Me.Label_CompanyName1.TabIndex = 11
        Me.Label_CompanyName1.Text = "Istituto Politecnico Esempio"
        '
        'Label_CompanyName2
        '
        Me.Label_CompanyName2.AutoSize = True
        Me.Label_CompanyName2.Location = New System.Drawing.Point(142, 92)
        Me.Label_CompanyName2.Name = "Label_CompanyName2"
        Me.Label_CompanyName2.Size = New System.Drawing.Size(267, 13)
        Me.Label_CompanyName2.TabIndex = 12
        Me.Label_CompanyName2.Text = "Laboratorio Calcolo Esempio"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(142, 208)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(93, 13)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Marco Bianchi"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(142, 227)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(84, 13)
        Me.LinkLabel2.TabIndex = 14
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Luca Verdi"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(208, 32)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel3.TabIndex = 15
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Release Notes"
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 276)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label_CompanyName2)
        Me.Controls.Add(Me.Label_CompanyName1)
        Me.Controls.Add(Me.Label_Copyright)
        Me.Controls.Add(Me.Label_Version)
        Me.Controls.Add(Me.Label_ProductName)
        Me.Controls.Add(Me.Button_ok)
        Me.Controls.Add(Me.Label_email)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informazioni"
        Me.TopMost = True
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label_email As System.Windows.Forms.Label
    Friend WithEvents Button_ok As System.Windows.Forms.Button
    Friend WithEvents Label_ProductName As System.Windows.Forms.Label
    Friend WithEvents Label_Version As System.Windows.Forms.Label
    Friend WithEvents Label_Copyright As System.Windows.Forms.Label
    Friend WithEvents Label_CompanyName1 As System.Windows.Forms.Label
    Friend WithEvents Label_CompanyName2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel

End Class
