Imports System.IO

''' <summary>
''' Drives each drawing tab of FormMain as a user would, with PNG copying on so each image can be
''' read back from the clipboard and checked for its size and for dark pixels.
''' </summary>
Public Class ImageTests

    ''' <summary>
    ''' One line height of the font as measured on the composite picture box, so the expected
    ''' heights follow the installed font's metrics; the Single height is rounded to whole pixels on
    ''' return.
    ''' </summary>
    Private Shared Function LineHeight(form As FormMain, family As String, size As Single) As Integer
        Return form.picComp.CreateGraphics().MeasureString("0", New Font(family, size)).Height
    End Function

    <Fact>
    Sub CompositeDrawsTwoToFourRowsOrSaysTooFew()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgComposite
                form.CopyAsPngToolStripMenuItem.Checked = True
                Dim line = LineHeight(form, "Y14.5-2018", 36)
                Dim message = ""
                ' Placed first so the check after the refused click can show that no image
                ' replaced it on the clipboard.
                Clipboard.SetText("kept")
                form.txtComp3.Text = "0.5"
                ' The answer is registered before the click because PerformClick does not return
                ' while the modal box is open; WhenShown's timer belongs to this thread and keeps
                ' ticking inside the box's message loop, so it can read the box and close it.
                WhenShown("MessageBoxForm",
                          Sub(box)
                              message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                              box.Close()
                          End Sub)
                form.btnCompCreateFCF.PerformClick()
                Assert.Equal("At least two tolerances must be defined", message)
                Assert.Equal("kept", Clipboard.GetText())

                form.txtComp2.Text = "0.25"
                form.btnCompCreateFCF.PerformClick()
                ' Each row after the first adds one line height less ten pixels: with a 60-pixel
                ' line, two, three and four rows give 110, 170 and 230.
                Assert.Equal(2 * line - 10, ClipboardPng().Height)
                form.txtComp1.Text = "0.1"
                form.btnCompCreateFCF.PerformClick()
                Assert.Equal(3 * line - 20, ClipboardPng().Height)
                form.txtComp0.Text = "0.05"
                form.btnCompCreateFCF.PerformClick()
                Dim composite = ClipboardPng()
                Assert.Equal(4 * line - 30, composite.Height)
                Assert.True(composite.Width <= form.picComp.Width And HasInk(composite))
                ' Kept so the stacked layout of the same four tolerances can be shown to give a
                ' different image.
                Dim compositeBytes = ClipboardBytes("PNG")
                form.rbtStacked.Checked = True
                form.btnCompCreateFCF.PerformClick()
                Assert.NotEqual(compositeBytes, ClipboardBytes("PNG"))
            End Sub)
    End Sub

    <Fact>
    Sub ProfileSwitchesToTheDynamicProfileBoxes()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgComposite
                form.CopyAsPngToolStripMenuItem.Checked = True
                ' The second symbol swaps chkComp0 for chkDynamic0; returning to index 0 at the
                ' end swaps them back.
                form.cboCompositeSymbol.SelectedIndex = 1
                Assert.False(form.chkComp0.Visible)
                Assert.True(form.chkDynamic0.Visible)
                form.txtComp1.Text = "0.5"
                form.txtComp0.Text = "0.1"
                form.btnCompCreateFCF.PerformClick()
                Dim plain = ClipboardBytes("PNG")
                ' Checking the dynamic box sets a glyph as txtComp0's Tag, and the next image then
                ' differs from the plain one.
                form.chkDynamic0.Checked = True
                Assert.Equal("ð", form.txtComp0.Tag)
                form.btnCompCreateFCF.PerformClick()
                Assert.NotEqual(plain, ClipboardBytes("PNG"))
                form.cboCompositeSymbol.SelectedIndex = 0
                Assert.True(form.chkComp0.Visible)
                Assert.False(form.chkDynamic0.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub PerUnitDrawsTwoRowsAndKeepsTheUnitAreaBoxesApart()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgPerUnit
                form.CopyAsPngToolStripMenuItem.Checked = True
                Assert.True(form.chkPerUnitSquare.Enabled)
                Assert.False(form.chkStraightPrimaryDia.Enabled)
                ' Click goes through the box's OnClick, so its Click handlers run as for a user's
                ' click; the two boxes exclude each other, so clicking one clears the other.
                Click(form.chkPerUnitSquare)
                Click(form.chkPerUnitDiameter)
                Assert.False(form.chkPerUnitSquare.Checked)
                Click(form.chkPerUnitSquare)
                Assert.False(form.chkPerUnitDiameter.Checked)
                form.txtPerUnitPrimary.Text = "0.1"
                form.txtPerUnitPer.Text = "0.02"
                form.txtPerUnitUnit.Text = "25x25"
                form.btnPerUnitCreateFCF.PerformClick()
                Dim frame = ClipboardPng()
                ' The per-unit frame is two rows of the size-64 font, less 18 pixels.
                Assert.Equal(2 * LineHeight(form, "Y14.5-2018", 64) - 18, frame.Height)
                Assert.True(frame.Width <= form.picPerUnit.Width And HasInk(frame))

                ' With the second symbol, the square box is disabled and cleared and the two
                ' diameter boxes open instead.
                form.cboPerUnitSymbol.SelectedIndex = 1
                Assert.False(form.chkPerUnitSquare.Enabled Or form.chkPerUnitSquare.Checked)
                Assert.True(form.chkStraightPrimaryDia.Enabled And form.chkStraightPerUnitDia.Enabled)
                form.chkStraightPrimaryDia.Checked = True
                form.btnPerUnitCreateFCF.PerformClick()
                Assert.True(HasInk(ClipboardPng()))
            End Sub)
    End Sub

    <Fact>
    Sub SurfaceFinishDrawsTheAsmeAndJisSymbols()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgSurfaceFinish
                form.CopyAsPngToolStripMenuItem.Checked = True
                form.txtSFAllowance.Text = "0.5"
                form.txtSFMax.Text = "32"
                form.txtSFMin.Text = "16"
                form.btnASMESurfaceFinish.PerformClick()
                Dim asme = ClipboardPng()
                Assert.Equal(form.picSurfaceFinish.Height, asme.Height)
                Assert.True(HasInk(asme))

                form.cboJIS.SelectedIndex = 3
                form.btnJISSurfaceFinish.PerformClick()
                Dim jis = ClipboardPng()
                ' The JIS image is as wide as a three-glyph string measured in the Y14.5-2018 font
                ' at the combo's font size, rounded by CInt.
                Dim size = form.picJIS.CreateGraphics().MeasureString("ēēē", New Font("Y14.5-2018", form.cboJIS.Font.Size))
                Assert.Equal(CInt(size.Width), jis.Width)
                Assert.True(HasInk(jis))
            End Sub)
    End Sub

    <Fact>
    Sub WeldingDrawsEachArrowSide()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgWelding
                form.CopyAsPngToolStripMenuItem.Checked = True
                form.txtWeldTL.Text = "6"
                form.txtWeldBR.Text = "25"
                form.txtWeldProcess.Text = "GTAW"
                Dim drawn As New List(Of Byte())
                ' The last arrow side chosen stays on, and the three boxes below are left checked,
                ' so each later pass adds one option on top of the ones before.
                For Each side In {form.rbtRightUp, form.rbtRightDown, form.rbtLeftUp, form.rbtLeftDown}
                    side.Checked = True
                    form.btnCreateWeld.PerformClick()
                    Assert.True(HasInk(ClipboardPng()))
                    drawn.Add(ClipboardBytes("PNG"))
                Next
                For Each check In {form.chkWeldAllAround, form.chkWeldFlag, form.chkNoArrow}
                    check.Checked = True
                    form.btnCreateWeld.PerformClick()
                    drawn.Add(ClipboardBytes("PNG"))
                Next
                ' Distinct compares byte arrays by reference, so each image becomes a Base64
                ' string first; the counts match only if all seven images differ.
                Assert.Equal(drawn.Count, drawn.Select(Function(png) Convert.ToBase64String(png)).Distinct().Count())
                Assert.True(ClipboardPng().Height <= form.picWeld.Height)

                ' Creating a frame afterwards leaves the welding picture's cached image drawn.
                form.TabControlMain.SelectedTab = form.tpgFeatureControlFrame
                form.txtFCFTolerance.Text = "0.1"
                form.btnCreateFCF.PerformClick()
                Assert.NotEqual("", form.txtFeatureControlFrame.Text)
                Assert.True(HasInk(form.GetType().GetField("mBmpWeldBitmap", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)))
            End Sub)
    End Sub

    <Fact>
    Sub TolPadFillsTheGapToTheWidestTolerance()
        WithForm(
            Sub(form)
                ' TolPad is private, so it is reached through CallPrivate. Padding appears only
                ' when the widest text has a decimal point: '5' against '0.25' gets one more 'ë'
                ' than '1' against '0.1', one for the extra digit after the point, while against
                ' '1ì' or '123456' the text comes back as it was.
                Dim pad = Function(text As String, widest As String) CallPrivate(form, "TolPad", text, widest)
                Assert.Equal("0.25", pad("0.25", "0.5"))
                Assert.Equal("0.5ë", pad("0.5", "0.25"))
                Assert.Equal("1ëí", pad("1", "0.1"))
                Assert.Equal("5ëëí", pad("5", "0.25"))
                Assert.Equal("05í", pad("05", "0.5"))
                Assert.Equal("1ì", pad("1", "1ì"))
                Assert.Equal("1", pad("1", "123456"))
            End Sub)
    End Sub

    <Fact>
    Sub PadLeavesTheNarrowLettersAlone()
        WithForm(
            Sub(form)
                ' 'C' comes back bare while 'A' is wrapped in one 'í' on each side; the empty
                ' string still gets both, giving 'íí'.
                Assert.Equal("C", CallPrivate(form, "Pad", "C"))
                Assert.Equal("íAí", CallPrivate(form, "Pad", "A"))
                Assert.Equal("íí", CallPrivate(form, "Pad", ""))
            End Sub)
    End Sub
End Class
