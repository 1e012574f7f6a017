Imports System.Diagnostics

''' <summary>
''' The program's own start (My.Application with Solutore as main form) in a process of its own,
''' since Solutore_Load reads the process command line: Probe runs it with the given arguments and,
''' once Solutore is shown, prints its title, text boxes and coefficients as name=value lines and
''' closes it. Launch runs that process and reads the lines back.
''' </summary>
Module Start
    Function Probe(args As String()) As Integer
        Dim t As New Timer() With {.Interval = 500}
        AddHandler t.Tick,
            Sub()
                Dim f = RC_ABC.My.MyProject.Forms.Solutore
                If Not f.Visible Then Return
                t.Stop()
                Console.WriteLine("Text=" & f.Text)
                Print(f)
                For Each n In {"gmc", "alfac", "gmt", "alfat", "gms", "snellezza_diametro", "snellezza_passostaffe", "trad", "sepnum"}
                    Console.WriteLine(n & "=" & CStr(GetType(RC_ABC.Solutore).GetField(n).GetValue(f)))
                Next
                f.Close()
            End Sub
        t.Start()
        RC_ABC.My.MyApplication.Main(args)
        Return 0
    End Function

    Private Sub Print(c As Control)
        For Each x As Control In c.Controls
            If TypeOf x Is TextBox OrElse TypeOf x Is RadioButton OrElse TypeOf x Is CheckBox Then
                Console.WriteLine(x.Name & "=" & If(TypeOf x Is TextBox, x.Text, CStr(CallByName(x, "Checked", CallType.Get))))
            End If
            Print(x)
        Next
    End Sub

    Function Launch(ParamArray args As String()) As Dictionary(Of String, String)
        Dim psi As New ProcessStartInfo("mono", """" & GetType(Start).Assembly.Location & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("RCABC_START") = "1"
        Dim values As New Dictionary(Of String, String)
        Using p As Process = Process.Start(psi)
            Dim line As String = p.StandardOutput.ReadLine()
            Do While line IsNot Nothing
                Dim i = line.IndexOf("="c)
                If i > 0 Then values(line.Substring(0, i)) = line.Substring(i + 1)
                line = p.StandardOutput.ReadLine()
            Loop
            p.WaitForExit()
        End Using
        Return values
    End Function
End Module
