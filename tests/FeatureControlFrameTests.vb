''' <summary>
''' Drives FormMain through its controls and checks what the feature control frame tabs produce.
''' Each test runs inside WithForm, changes selections, check boxes or text, fires buttons with
''' PerformClick, then reads back enabled states, the frame text, the status label and the
''' clipboard. Symbol choices reach EnableControls through cboFCFSymbol's SelectedIndexChanged, and
''' btnCreateFCF builds the frame text before CopyFeatureControlFrame copies it, so the assertions
''' follow that order.
''' </summary>
Public Class FeatureControlFrameTests

    <Fact>
    Sub PickingASymbolEnablesOnlyWhatItAllows()
        WithForm(
            Sub(form)
                ' Setting SelectedIndex raises SelectedIndexChanged, which runs EnableControls for
                ' the chosen symbol. The searched text must exactly match the "Prefix & "} " &
                ' Name" item built at load.
                form.cboFCFSymbol.SelectedIndex = form.cboFCFSymbol.FindStringExact("{¸_} FLATNESS")
                Assert.False(form.cboDatumPrimary.Enabled)
                Assert.False(form.chkTranslateTertiary.Enabled)
                Assert.False(form.chkDiametric.Enabled)
                Assert.True(form.chkFreeState.Enabled)

                ' Index 0 is POSITION, because it was added to the collection with Before:=1 after
                ' PROFILE OF A SURFACE.
                form.cboFCFSymbol.SelectedIndex = 0
                Assert.True(form.cboDatumPrimary.Enabled)
                Assert.True(form.chkDiametric.Enabled)
                Assert.Equal("Projected Tolerance Zone", form.lblProjected.Text)
                ' A non-profile symbol sets the check box text to ChrW(206), and the length box
                ' copies the check box's Enabled state.
                Assert.Equal("Î", form.chkProjected.Text)
                Assert.True(form.txtProjectedLength.Enabled)

                form.cboFCFSymbol.SelectedIndex = form.cboFCFSymbol.FindStringExact("{º_} PROFILE OF A SURFACE")
                Assert.Equal("Unilateral Tolerance", form.lblProjected.Text)
                ' Profile symbols switch the same check box to ChrW(211) and enable it regardless
                ' of projection.
                Assert.Equal("Ó", form.chkProjected.Text)
                Assert.True(form.chkAllAround.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub CreateFcfWritesTheBoxedFrameAndCopiesItAsCharactersOrBitmap()
        WithForm(
            Sub(form)
                form.cboFCFSymbol.SelectedIndex = 0
                form.chkDiametric.Checked = True
                form.txtFCFTolerance.Text = "0.25"
                ' Index 1 is the "Ì MMC" item, and its first character goes into the frame. The
                ' untouched primary modifier stays on "  RFS" and adds nothing.
                form.cboModifierTol.SelectedIndex = 1
                form.cboModifierSecondary.SelectedIndex = 1
                form.btnCreateFCF.PerformClick()
                ' Traced: "{¿" from the symbol text, then "_|", the diametric character, "0.25",
                ' "Ì", and then "|A", "|BÌ", "|C" and the closing brace. The projected check box
                ' is unchecked, so no length is added.
                Assert.Equal(SFBoxString("{¿_|Ø0.25Ì|A|BÌ|C}"), form.txtFeatureControlFrame.Text)
                Assert.Equal(form.txtFeatureControlFrame.Text, Clipboard.GetText())
                Assert.Equal("Characters map copied to clipboard", form.tspStatusLabelStatus.Text)

                form.rbtCopyBitmap.Checked = True
                form.btnCreateFCF.PerformClick()
                Assert.Equal("BIT MAP image copied to clipboard.", form.tspStatusLabelStatus.Text)
                ' Clipboard.Clear runs before the bitmap branch, so the earlier text is gone.
                Assert.False(Clipboard.ContainsText())
                form.CopyAsPngToolStripMenuItem.Checked = True
                form.btnCreateFCF.PerformClick()
                Dim frame = ClipboardPng()
                Dim size = form.picFeatureControlFrame.CreateGraphics().MeasureString(form.txtFeatureControlFrame.Text, New Font("Y14.5-2018", form.txtFeatureControlFrame.Font.Size))
                ' The frame width is MeasureString's width rounded, matching the Integer
                ' assignment in CopyFeatureControlFrame.
                Assert.Equal(CInt(size.Width), frame.Width)
                Assert.True(HasInk(frame))
            End Sub)
    End Sub

    <Fact>
    Sub DirectTypeButtonsInsertAndBoxCharacters()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgDirectType
                form.txtFeatureControlFrame.Text = "AC"
                form.txtFeatureControlFrame.Select(1, 1)
                ' Removing the selected "C" leaves "A". Inserting at 1 then leaves the caret at 1
                ' + 1 = 2.
                form.Button36.PerformClick()
                Assert.Equal("AB", form.txtFeatureControlFrame.Text)
                Assert.Equal(2, form.txtFeatureControlFrame.SelectionStart)

                form.chkBoxCharacters.Checked = True
                Assert.Equal("{²_|", form.Button1.Text)
                Assert.Equal("&" & SFBoxString("&"), form.Button24.Text)
                Assert.Equal("{", form.Button17.Text)
                Assert.Equal(SFBoxString("0"), form.Button25.Text)
                form.Button25.PerformClick()
                Assert.EndsWith(SFBoxString("0"), form.txtFeatureControlFrame.Text)
                form.chkBoxCharacters.Checked = False
                Assert.Equal("²", form.Button1.Text)
                ' Unboxed, the caption keeps the doubled ampersand, which B1_Click reduces to one
                ' before inserting.
                Assert.Equal("&&", form.Button24.Text)
                Assert.Equal("0", form.Button25.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TypedCharacterIsBoxedWhileBoxCharactersIsChecked()
        WithForm(
            Sub(form)
                form.Activate()
                form.chkBoxCharacters.Checked = True
                form.txtFeatureControlFrame.Focus()
                SendKeys.SendWait("0")
                ' About one second of message pumping lets the sent keystroke reach the text box
                ' before the check.
                For i = 1 To 20
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Next
                Assert.Equal(SFBoxString("0"), form.txtFeatureControlFrame.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CopyFcfAndClear()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgDirectType
                form.txtFeatureControlFrame.Text = "{¿_|A_}"
                ' With the character radio button selected, CopyFeatureControlFrame puts the text
                ' on the clipboard unchanged.
                form.btnCopyFCF.PerformClick()
                Assert.Equal("{¿_|A_}", Clipboard.GetText())
                form.btnClearFCF.PerformClick()
                Assert.Equal("", form.txtFeatureControlFrame.Text)
            End Sub)
    End Sub

    <Fact>
    Sub CharacterMapAppendsThePickedCharactersBoxedWhenAsked()
        WithForm(
            Sub(form)
                Dim pick = Sub(dialog As Form)
                               For Each button As Button In CType(dialog, FormCharacters).pnlCharacters.Controls
                                   If button.Text = "A" Or button.Text = "Ø" Then button.PerformClick()
                               Next
                               dialog.Close()
                           End Sub
                form.TabControlMain.SelectedTab = form.tpgDirectType
                form.txtFeatureControlFrame.Text = "x"
                ' ShowDialog blocks until the dialog closes, so the handler that picks the
                ' characters and closes the dialog is set up before each click.
                WhenShown("FormCharacters", pick)
                form.btnCharMap.PerformClick()
                Assert.Equal("xAØ", form.txtFeatureControlFrame.Text)

                ' btnCharMap_Click sets FormCharacters to Nothing, so this second click opens a
                ' fresh dialog. Only the newly picked, boxed characters are appended after "xAØ".
                form.chkBoxCharacters.Checked = True
                WhenShown("FormCharacters", pick)
                form.btnCharMap.PerformClick()
                Assert.Equal("xAØ" & SFBoxString("A") & SFBoxString("Ø"), form.txtFeatureControlFrame.Text)
            End Sub)
    End Sub
End Class
