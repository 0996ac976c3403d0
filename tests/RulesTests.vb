''' <summary>The rules that the feature control frame jobs rest on.</summary>
Public Class RulesTests

    ''' <summary>
    ''' The fourteen symbol names in alphabetical order; SymbolsWhere keeps this order, so every
    ''' expected list below must follow it.
    ''' </summary>
    Private Shared ReadOnly SymbolNames As String() = {"ANGULARITY", "CIRCULARITY", "CONCENTRICITY", "CYLINDRICITY",
        "FLATNESS", "PARALLELISM", "PERPENDICULARITY", "POSITION", "PROFILE OF A LINE", "PROFILE OF A SURFACE",
        "RUNOUT", "STRAIGHTNESS", "SYMMETRY", "TOTAL RUNOUT"}

    ''' <summary>
    ''' Defines a fresh clsSymbol for each name with an empty second argument and joins the accepted
    ''' names with commas; when none match, the result is an empty string.
    ''' </summary>
    Private Shared Function SymbolsWhere(rule As Func(Of clsSymbol, Boolean)) As String
        Dim names As New List(Of String)
        For Each name In SymbolNames
            Dim symbol As New clsSymbol
            symbol.Define(name, "")
            If rule(symbol) Then names.Add(name)
        Next
        Return String.Join(",", names)
    End Function

    <Fact>
    Sub SymbolTablesSayWhatEachSymbolAllows()
        ' The same four symbols need no datum and allow the free state.
        Dim form = "CIRCULARITY,CYLINDRICITY,FLATNESS,STRAIGHTNESS"
        Assert.Equal(form, SymbolsWhere(Function(s) Not s.DatumRequired()))
        Assert.Equal(form, SymbolsWhere(Function(s) s.AllowFreeState()))
        Assert.Equal("POSITION,SYMMETRY", SymbolsWhere(Function(s) s.AllowProjection()))
        Assert.Equal("POSITION,SYMMETRY", SymbolsWhere(Function(s) s.AllowTangentPlane()))
        Assert.Equal("ANGULARITY,PARALLELISM,PERPENDICULARITY,POSITION,STRAIGHTNESS", SymbolsWhere(Function(s) s.AllowDiametric()))
        Assert.Equal("FLATNESS,PARALLELISM,PERPENDICULARITY,POSITION,STRAIGHTNESS,SYMMETRY", SymbolsWhere(Function(s) s.FeatureOfSize()))
        Assert.Equal("PROFILE OF A LINE,PROFILE OF A SURFACE", SymbolsWhere(Function(s) s.IsProfile()))
    End Sub

    <Fact>
    Sub BoxStringPassesFrameCharactersAndPicksTheFillerByWidth()
        ' An empty string comes back empty, and a string made only of frame characters comes back
        ' unchanged.
        Assert.Equal("", SFBoxString(""))
        Assert.Equal("Þè{|¤_`}~", SFBoxString("Þè{|¤_`}~"))
        ' ":" is the narrowest class, then "0", then "W"; wider characters take "~".
        Assert.Equal(".\0`A_Œ~", SFBoxString(".0AŒ"))
    End Sub

    <Fact>
    Sub DatumAndModifierCombosAreFilledFromTheirTags()
        WithForm(
            Sub(form)
                Dim letters = ""
                ' The letters skip I, O and Q, and a 24th, empty item follows them at index 23.
                For Each item In form.cboDatumSecondary.Items
                    letters &= item
                Next
                Assert.Equal("ABCDEFGHJKLMNPRSTUVWXYZ", letters)
                Assert.Equal(24, form.cboDatumSecondary.Items.Count)
                Assert.Equal("", form.cboDatumSecondary.Items(23))
                Assert.Equal("C", form.cboCompDatumTertiary.Text)
                Assert.Equal({"  RFS", "Ì MMC", "Ë LMC", "Ñ RFS"}, form.cboCompDatumModifierPrimary.Items.Cast(Of String)())
                Assert.Equal(4, form.cboComp3.Items.Count)
                Assert.Equal(14, form.cboFCFSymbol.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub ControlGetTextAndBarSkipsDisabledAndBlankControls()
        WithForm(
            Sub(form)
                ' The box is enabled first because a disabled box yields an empty string whatever
                ' its text, as the last assertion shows.
                Dim box = form.txtProjectedLength
                box.Enabled = True
                box.Text = " 12 "
                ' With the bar flag set, the trimmed text gets '|' in front and the given suffix
                ' behind; without it and with no suffix, only the trimmed text is returned.
                Assert.Equal("|12Ì", CallPrivate(form, "ControlGetTextAndBar", box, True, "Ì"))
                Assert.Equal("12", CallPrivate(form, "ControlGetTextAndBar", box, False, ""))
                box.Text = "  "
                ' Text made only of spaces yields an empty string even with the bar flag set.
                Assert.Equal("", CallPrivate(form, "ControlGetTextAndBar", box, True, "Ì"))
                box.Text = "12"
                box.Enabled = False
                Assert.Equal("", CallPrivate(form, "ControlGetTextAndBar", box, True, "Ì"))
            End Sub)
    End Sub
End Class
