''' <summary>
''' Checks the input rules of the main window's fields. Each test sets field texts through Run,
''' fires the event the rule hangs on with Raise or by setting the text, and reads the result back
''' through Read. The rules covered are: the kombi station field takes only J or N and switches the
''' frequency field, the mode becomes FM or SSB, the weight boxes are totalled, and calls, locator
''' and countries are upper-cased.
''' </summary>
Public Class FieldRuleTests
    <Fact>
    Public Sub KombistationTakesOnlyJOrNAndSwitchesTheFrequency()
        ' Joins the kombi text and the frequency field's enabled state with a space, so "J True"
        ' means an upper-cased J with the frequency field enabled.
        Dim kombi As Func(Of String) = Function() F.SYSAFENKombi.Text & " " & F.BBTHFreq.Enabled
        Run(Sub() F.SYSAFENKombi.Text = "j")
        Assert.Equal("J True", Read(kombi))
        Run(Sub() F.SYSAFENKombi.Text = "n")
        Assert.Equal("N False", Read(kombi))
        Run(Sub() F.SYSAFENKombi.Text = "x")
        ' Anything other than J or N is cleared and the frequency field stays disabled, so the
        ' text before the space is empty.
        Assert.Equal(" False", Read(kombi))
    End Sub

    <Fact>
    Public Sub ModeIsSsbOrFm()
        Run(Sub()
                F.SYSAFENSekt1.Text = "fm"
                Raise(F.SYSAFENSekt1, "Leave")
            End Sub)
        Assert.Equal("FM", Read(Function() F.SYSAFENSekt1.Text))
        ' Lower-case fm is accepted as FM; any other entry, here AM, becomes SSB.
        Run(Sub()
                F.SYSAFENSekt1.Text = "AM"
                Raise(F.SYSAFENSekt1, "Leave")
            End Sub)
        Assert.Equal("SSB", Read(Function() F.SYSAFENSekt1.Text))
    End Sub

    <Fact>
    Public Sub WeightsAreTotalled()
        Run(Sub()
                F.rkg(0).Text = "3"
                F.rkg(1).Text = "abc"
                F.rkg(2).Text = "4"
                Raise(F.rkg(2), "Leave")
            End Sub)
        ' From the weights 3, abc and 4, the non-number in rkg(1) is cleared and rkg(3) gets the
        ' sum 3 + 4 = 7, so the joined text reads "3  4 7".
        Assert.Equal("3  4 7", Read(Function() String.Join(" ", F.rkg(0).Text, F.rkg(1).Text, F.rkg(2).Text, F.rkg(3).Text)))
        Run(Sub()
                F.rkg(0).Text = "a"
                F.rkg(1).Text = "b"
                Raise(F.rkg(1), "Leave")
            End Sub)
        ' With a and b cleared, only the 4 in rkg(2) is left, so the total in rkg(3) is 4 as well.
        Assert.Equal("  4 4", Read(Function() String.Join(" ", F.rkg(0).Text, F.rkg(1).Text, F.rkg(2).Text, F.rkg(3).Text)))
    End Sub

    <Fact>
    Public Sub CallsLocatorAndCountriesAreUpperCased()
        Run(Sub()
                F.SYSAFENCall.Text = "dl1abc"
                Raise(F.SYSAFENCall, "Click")
                F.BBTODXCall.Text = "g4abc"
                Raise(F.BBTODXCall, "Leave")
                F.BBTODXLoc.Text = "io91aa"
                Raise(F.BBTODXLoc, "Leave")
                F.SYSAFENLand(0).Text = "dl"
                F.SYSAFENLand(5).Text = "oe"
                Raise(F.SYSAFENLand(0), "Leave")
            End Sub)
        ' SYSAFENLand(5) is expected upper-cased too, though Leave is raised only on
        ' SYSAFENLand(0); the call is converted on Click, not Leave.
        Assert.Equal("DL1ABC G4ABC IO91AA DL OE", Read(Function() String.Join(" ", F.SYSAFENCall.Text, F.BBTODXCall.Text, F.BBTODXLoc.Text, F.SYSAFENLand(0).Text, F.SYSAFENLand(5).Text)))
    End Sub
End Class
