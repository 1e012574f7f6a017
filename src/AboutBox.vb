Public Class AboutBox
    ''' <summary>
    ''' Public, so the language can be reapplied from outside the form; only the value 1 selects
    ''' Italian, and any other value, including 0, falls to English.
    ''' </summary>
    Public Sub traduzione()
        If Solutore.trad = 1 Then
            Me.Text = "Informazioni"
            Label_CompanyName1.Text = "Istituto Politecnico Esempio"
            Label_CompanyName2.Text = "Laboratorio Calcolo Esempio"
            TextBoxDescription.Text = "Descrizione:" & vbCrLf &
            vbCrLf &
            "Con RC_ABC è possibile ricavare i diagrammi M-X ed il Dominio M-N di una qualsiasi sezione rettangolare ed a T soggetta a flessione semplice." & vbCrLf &
            vbCrLf &
            "Il programma RC_ABC ed il relativo manuale d'uso possono essere utilizzati e diffusi gratuitamente da tutti mentre viene negato il consenso alla revisione ed alla commercializzazione degli stessi." & vbCrLf &
            "Gli autori assicurando di aver fatto ogni sforzo per il corretto funzionamento del programma, non riconoscono agli utenti alcuna garanzia e non saranno in alcun caso responsabili per i danni relativi dall'uso del prodotto."
            Label_email.Text = "Per info contattare:"
        Else
            Me.Text = "Information"
            Label_CompanyName1.Text = "Example Polytechnic Institute"
            Label_CompanyName2.Text = "Example Computing Laboratory"
            TextBoxDescription.Text = "Description:" & vbCrLf &
            vbCrLf &
            "With RC_ABC is possible to derive the diagrams M-X and Dominion M-N of any rectangular and T section subject to simple bending." & vbCrLf &
            vbCrLf &
            "The program RC_ABC and its user manual can be used and distributed for free to all while being denied the consesnso revision and marketing of the same." & vbCrLf &
            "The authors have made every effort to ensure the proper functioning of the program does not give users any security and shall in no event be liable for damages arising from use of the product."
            Label_email.Text = "For info contact:"
        End If
    End Sub

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        traduzione()
        ' Set after traduzione and outside its branches, so these labels stay identical in both
        ' languages.
        Label_ProductName.Text = "Reinforced Concrete_Axial & Bending Combined uniaxial load"
        Label_Version.Text = "Version 1.1a"
        Label_Copyright.Text = "Copyright  2014 - 2016"

    End Sub

    Private Sub Button_ok_Click(sender As Object, e As EventArgs) Handles Button_ok.Click
        Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start hands the mailto URI to the shell's default mail handler; if that fails it
        ' raises Win32Exception, which is caught and only written to the console, so the user sees
        ' no error.
        Try
            System.Diagnostics.Process.Start("Mailto:marco.bianchi@mail.example")
        Catch ex As System.ComponentModel.Win32Exception
            Console.WriteLine(ex.Message())
            Console.WriteLine(ex.ErrorCode.ToString())
            Console.WriteLine(ex.NativeErrorCode.ToString())
            Console.WriteLine(ex.StackTrace())
            Console.WriteLine(ex.Source)
            Console.WriteLine(ex.GetBaseException().Message)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start("Mailto:luca.verdi@mail.example")
        Catch ex As System.ComponentModel.Win32Exception
            Console.WriteLine(ex.Message())
            Console.WriteLine(ex.ErrorCode.ToString())
            Console.WriteLine(ex.NativeErrorCode.ToString())
            Console.WriteLine(ex.StackTrace())
            Console.WriteLine(ex.Source)
            Console.WriteLine(ex.GetBaseException().Message)
        End Try
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Dim note_rilascio As String
            ' The file suffix follows the same trad test as traduzione, so the notes match the
            ' dialog language; both files are looked for in StartupPath, the executable's folder.
            If Solutore.trad = 1 Then
                note_rilascio = My.Computer.FileSystem.ReadAllText(System.Windows.Forms.Application.StartupPath & "\Release_Notes_ITA.txt")
            Else
                note_rilascio = My.Computer.FileSystem.ReadAllText(System.Windows.Forms.Application.StartupPath & "\Release_Notes_ENG.txt")
            End If
            ' If reading fails, for example when the file is missing, the catch below discards the
            ' exception and no box appears.
            MsgBox(note_rilascio)
        Catch ex As System.Exception
            'Stop Messages
        End Try
    End Sub
End Class
