
''' <summary>
''' Runs the program in its own process with no arguments and checks the title, default text boxes
''' and coefficients that it prints.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Start_opens_Solutore_with_its_defaults()
        Dim v = Start.Launch()
        Assert.Equal("RC_ABC - SenzaTitolo.dmx", v("Text"))
        Assert.Equal("200", v("TextBox_pe"))
        Assert.Equal("200", v("TextBox_pp"))
        Assert.Equal("200", v("TextBox_p"))
        Assert.Equal("24", v("TextBox_dmax"))
        Assert.Equal("0,0750", v("TextBox_euk"))
        Assert.Equal("0,0675", v("TextBox_eud"))
        ' Partial factors and reduction coefficients, as strings printed by the probe.
        Assert.Equal({"1,5", "0,85", "1,5", "0,7", "1,15"}, {v("gmc"), v("alfac"), v("gmt"), v("alfat"), v("gms")})
        Assert.Equal("1", v("trad"))
        Assert.Equal("1", v("sepnum"))
    End Sub
End Class
