Imports System.Reflection

''' <summary>
''' The forms live on the runner's main thread (the program's default form instances belong to
''' the thread that made them), so every test runs its body there through Ui.Run. Message boxes and
''' save dialogs that the program opens are answered by a timer on that thread: each message is
''' kept in Messages and closed, and a save dialog gets the file name set in SaveAs.
''' </summary>
Friend Module Ui
    Public Marshal As Control
    Public ReadOnly Messages As New List(Of String)
    Public SaveAs As String
    Public SaveFilter As Integer = 1
    Private WithEvents answerer As Timer

    Sub Begin()
        Marshal = New Control()
        Marshal.CreateControl()
        answerer = New Timer() With {.Interval = 100}
        answerer.Start()
    End Sub

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Marshal.Invoke(New MethodInvoker(
            Sub()
                Try
                    Messages.Clear()
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>A new file name in the temporary folder with the given extension.</summary>
    Function TempFile(ext As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "rcabc-" & Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>The program's default form instances, as its own code names them.</summary>
    ReadOnly Property Forms As RC_ABC.My.MyProject.MyForms
        Get
            Return RC_ABC.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Raises a control's event the way a user's key or click does, through its On... method.</summary>
    Sub Raise(target As Control, method As String, args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Closes every window of the program and shows a new Solutore, loaded as at start.</summary>
    Function Fresh() As RC_ABC.Solutore
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Dim s As RC_ABC.Solutore = Forms.Solutore
        s.Show()
        Return s
    End Function

    ''' <summary>The rectangle of the examples: b 300, H 500, covers 40, bars 402 and 1005, fck 25, fyk 450.</summary>
    Sub FillRectangle(s As RC_ABC.Solutore, Optional loadRatio As String = "0")
        s.TextBox_R_b.Text = "300"
        s.TextBox_R_H.Text = "500"
        s.TextBox_R_cs.Text = "40"
        s.TextBox_R_ci.Text = "40"
        s.TextBox_R_Asl.Text = "402"
        s.TextBox_R_Ail.Text = "1005"
        s.TextBox_fck.Text = "25"
        s.TextBox_k.Text = "1"
        s.TextBox_fyk.Text = "450"
        s.TextBox_Es.Text = "200000"
        s.TextBox_snellezza.Text = "5"
        s.TextBox_load_ratio.Text = loadRatio
    End Sub

    ''' <summary>The T of the examples on its tab: B 800, b 300, H 600, h 150, covers 40, bars 402 and the given lower area.</summary>
    Sub FillT(s As RC_ABC.Solutore, Optional lowerArea As String = "1256")
        s.TabControl_geometria.SelectedTab = s.TabPage_T
        s.TextBox_T_Bg.Text = "800"
        s.TextBox_T_Bp.Text = "300"
        s.TextBox_T_Hg.Text = "600"
        s.TextBox_T_Hp.Text = "150"
        s.TextBox_T_cs.Text = "40"
        s.TextBox_T_ci.Text = "40"
        s.TextBox_T_Asl.Text = "402"
        s.TextBox_T_Ail.Text = lowerArea
    End Sub

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                ' A file dialog: the file-type list is the drop-down list, the other box the name.
                Dim boxes = f.Controls.OfType(Of ComboBox)().ToList()
                If SaveAs Is Nothing OrElse boxes.Count < 2 Then
                    f.Close()
                Else
                    Dim types = boxes.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDownList)
                    types.SelectedIndex = SaveFilter - 1
                    boxes.First(Function(c) c IsNot types).Text = SaveAs
                    SaveAs = Nothing
                    SaveFilter = 1
                    f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                End If
            End If
        Next
    End Sub
End Module
