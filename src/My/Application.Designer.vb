Namespace My

    ' Start of the program: Solutore is the main form, and the program ends when it closes.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.RC_ABC.Solutore
        End Sub
    End Class
End Namespace
