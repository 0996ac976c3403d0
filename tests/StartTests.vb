''' <summary>
''' Checks the state FormMain reaches at start: the status reports the fonts installed, the symbol
''' combo holds fourteen items led by POSITION, and the datum combos read A, B and C.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartFillsTheListsAndInstallsTheFonts()
        WithForm(
            Sub(form)
                Assert.True(form.Visible)
                Assert.Equal("Font(s) successfully installed", form.tspStatusLabelStatus.Text)
                Assert.Equal(14, form.cboFCFSymbol.Items.Count)
                Assert.Equal("{¿_} POSITION", form.cboFCFSymbol.Items(0))
                Assert.Equal("A", form.cboDatumPrimary.Text)
                Assert.Equal("B", form.cboDatumSecondary.Text)
                Assert.Equal("C", form.cboDatumTertiary.Text)
            End Sub)
    End Sub
End Class
