''' <summary>
''' Checks the menu commands of a shown FormMain: the copy-format items, which act as exclusive
''' toggles choosing PNG, TIFF or, with neither checked, a plain bitmap; the fore colour item, whose
''' colour dialog is answered through WhenShown; and the About and Exit items. Each clipboard check
''' follows a JIS surface-finish image.
''' </summary>
Public Class MenuTests

    <Fact>
    Sub CopyFormatsPutPngTiffOrABitmapOnTheClipboard()
        WithForm(
            Sub(form)
                form.TabControlMain.SelectedTab = form.tpgSurfaceFinish
                form.CopyAsPngToolStripMenuItem.PerformClick()
                form.btnJISSurfaceFinish.PerformClick()
                Assert.True(Clipboard.ContainsData("PNG"))
                Assert.Equal("PNG  image copied to clipboard.", form.tspStatusLabelStatus.Text)

                ' Choosing TIFF clears the PNG item, and the next copy puts TIFF but not PNG on
                ' the clipboard.
                form.CopyBMPAsTIFFToolStripMenuItem.PerformClick()
                Assert.False(form.CopyAsPngToolStripMenuItem.Checked)
                form.btnJISSurfaceFinish.PerformClick()
                Assert.True(Clipboard.ContainsData("TIFF"))
                Assert.False(Clipboard.ContainsData("PNG"))

                ' Clicking PNG clears TIFF, and clicking it again unchecks PNG too, so with
                ' neither format checked the copy carries neither and the status names a bitmap.
                form.CopyAsPngToolStripMenuItem.PerformClick()
                Assert.False(form.CopyBMPAsTIFFToolStripMenuItem.Checked)
                form.CopyAsPngToolStripMenuItem.PerformClick()
                form.btnJISSurfaceFinish.PerformClick()
                Assert.False(Clipboard.ContainsData("TIFF") Or Clipboard.ContainsData("PNG"))
                Assert.Equal("BIT MAP image copied to clipboard.", form.tspStatusLabelStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Sub ForeColorColoursTheFrameTextAndTheImages()
        WithForm(
            Sub(form)
                WhenShown("DialogForm",
                          Sub(dialog)
                              ' The dialog is answered from inside its own modal loop: the colour
                              ' is set on the form's ColorDialog, and setting DialogResult closes
                              ' the modal dialog with OK.
                              form.ColorDialog.Color = Color.Red
                              dialog.DialogResult = DialogResult.OK
                          End Sub)
                form.ForeColorToolStripMenuItem.PerformClick()
                Assert.Equal(Color.Red.ToArgb(), form.txtFeatureControlFrame.ForeColor.ToArgb())
                form.TabControlMain.SelectedTab = form.tpgSurfaceFinish
                form.CopyAsPngToolStripMenuItem.Checked = True
                form.btnJISSurfaceFinish.PerformClick()
                ' Only strongly red pixels count as ink here, so the image must be drawn in the
                ' chosen colour.
                Assert.True(HasInk(ClipboardPng(), Function(pixel) pixel.R > 200 And pixel.G < 80 And pixel.B < 80))
            End Sub)
    End Sub

    <Fact>
    Sub AboutShowsTheProductAndExitCloses()
        WithForm(
            Sub(form)
                Dim title = "", version = "", description = ""
                WhenShown("FormAbout",
                          Sub(about)
                              ' Cast to FormAbout to read its labels before closing it.
                              Dim shown = CType(about, FormAbout)
                              title = shown.Text
                              version = shown.lblVersion.Text
                              description = shown.lblDescription.Text
                              shown.Close()
                          End Sub)
                form.AboutToolStripMenuItem.PerformClick()
                Assert.Equal("Y145GDT", title)
                Assert.Matches("^Version \d", version)
                Assert.StartsWith("Y145GDT ", description)
                Assert.Contains("Feature Control Frame Generator", description)

                form.ExitToolStripMenuItem.PerformClick()
                Assert.False(form.Visible)
            End Sub)
    End Sub
End Class
