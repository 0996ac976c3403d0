' Copies a symbol image to the clipboard as PNG, TIFF or a plain bitmap, and handles the menus and
' the controls that shape the symbol choices. The cached bitmaps in the mBmp fields are shared
' state: picFeatureControlFrame paints from its cache, and CopyBitmapToClipboard copies from the
' cache rather than from the visible box. The PNG and TIFF menu items each clear the other when
' clicked, and CopyBitmapToClipboard reads their Checked states to pick the format, falling back
' to a bitmap when neither is checked. The other handlers enable, clear, show or hide related
' check boxes when a combo selection changes, and swap the weld combo's font around its drop-down.
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub CopyBitmapToClipboard(ByRef pic As PictureBox, ByVal picWidth As Integer, ByVal picHeight As Integer)
        ' Refreshing before the error handler is set means a failure here is raised to the caller
        ' rather than shown in the message box.
        pic.Refresh()
        On Error GoTo ErrHandler

        ' The new bitmap has exactly the requested size, so the copied image is picWidth by
        ' picHeight whatever size the cache is.
        Dim myBMP As New Bitmap(picWidth, picHeight)
        Dim cachedBMP As Bitmap = Nothing
        ' Matching by Name ties each box to its cache. A box not listed leaves cachedBMP as
        ' Nothing, so DrawImage raises and the handler reports it.
        Select Case pic.Name
            Case picComp.Name
                cachedBMP = mBmpCompBitmap
            Case picJIS.Name
                cachedBMP = mBmpJISBitmap
            Case picSurfaceFinish.Name
                cachedBMP = mBmpSFBitmap
            Case picPerUnit.Name
                cachedBMP = mBmpPerUnitBitmap
            Case picWeld.Name
                cachedBMP = mBmpWeldBitmap
            Case picFeatureControlFrame.Name
                cachedBMP = mBmpFCFBitmap
        End Select
        Using copyGraphics As Graphics = Graphics.FromImage(myBMP)
            ClearBitMap(myBMP)
            ' The source and destination rectangles are equal, so pixels are copied one to one
            ' without scaling; for example, 200 by 80 takes the cache region from (0,0) to
            ' (200,80).
            copyGraphics.DrawImage(cachedBMP, New Rectangle(0, 0, picWidth, picHeight), New Rectangle(0, 0, picWidth, picHeight), GraphicsUnit.Pixel)
        End Using

        pic.Refresh()

        ' Once the clipboard is cleared, an error in the steps below leaves it empty.
        Clipboard.Clear()
        If CopyAsPngToolStripMenuItem.Checked Then
            ' MakeTransparent with no argument turns the bitmap's default transparent colour
            ' transparent before encoding.
            myBMP.MakeTransparent()
            Dim strm As New MemoryStream()
            myBMP.Save(strm, ImageFormat.Png)
            ' The encoded bytes now live in the stream, so the bitmap is no longer needed; the
            ' stream itself is handed to the data object and stays open.
            myBMP.Dispose()
            Dim dao As New DataObject()
            ' With autoConvert False, the data is offered only under the "PNG" format name.
            dao.SetData("PNG", False, strm)
            ' Passing False means the data is not kept on the clipboard after the application
            ' exits.
            Clipboard.SetDataObject(dao, False)
        ElseIf CopyBMPAsTIFFToolStripMenuItem.Checked Then
            myBMP.MakeTransparent()
            Dim strm As New MemoryStream()
            myBMP.Save(strm, ImageFormat.Tiff)
            myBMP.Dispose()
            Dim dao As New DataObject()
            dao.SetData("TIFF", False, strm)
            Clipboard.SetDataObject(dao, False)
        Else
            ' Here the bitmap itself goes to the clipboard, so it is not disposed.
            Clipboard.SetDataObject(myBMP)
        End If

        ' IIf evaluates both branches, and the nested result picks the same format the branches
        ' above used.
        Status(IIf(CopyAsPngToolStripMenuItem.Checked, "PNG ", IIf(CopyBMPAsTIFFToolStripMenuItem.Checked, "TIFF", "BIT MAP")) & " image copied to clipboard.")

        On Error GoTo 0
        Exit Sub

' This reports any failure in the copy, including a picture box with no matching cache.
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure CopyBitmapToClipboard of Form FormMain")
        On Error GoTo 0

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.ShowDialog()
    End Sub

    Private Sub FontTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontTableToolStripMenuItem.Click
        On Error GoTo ErrHandler
        ' Process.Start opens the PDF with its associated program; a missing file or a missing
        ' handler is reported by the handler.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\" & "FontTable.pdf")
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure FontTableToolStripMenuItem_Click of Form FormMain")
        On Error GoTo 0
    End Sub

    Private Sub FontInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontInfoToolStripMenuItem.Click
        On Error GoTo ErrHandler
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\" & "Y15 5M-2009FontInfo.pdf")
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure FontInfoToolStripMenuItem_Click of Form FormMain")
        On Error GoTo 0
    End Sub

    Private Sub cboPerUnitSymbol_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPerUnitSymbol.SelectedIndexChanged
        On Error GoTo ErrHandler

        ' Like with a leading * matches any text ending in FLATNESS, which enables the per-unit
        ' shape boxes and disables the straightness diameter boxes.
        If cboPerUnitSymbol.Text Like "*FLATNESS" Then
            chkPerUnitDiameter.Enabled = True
            chkPerUnitSquare.Enabled = True
            chkStraightPerUnitDia.Enabled = False
            ' Boxes are unchecked as they are disabled, so a choice made for the other symbol does
            ' not carry over.
            chkStraightPerUnitDia.Checked = False
            chkStraightPrimaryDia.Enabled = False
            chkStraightPrimaryDia.Checked = False
        Else
            chkPerUnitDiameter.Enabled = False
            chkPerUnitSquare.Enabled = False
            chkPerUnitDiameter.Checked = False
            chkPerUnitSquare.Checked = False
            chkStraightPerUnitDia.Enabled = True
            chkStraightPrimaryDia.Enabled = True
        End If

        Exit Sub

ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure cboPerUnitSymbol_SelectedIndexChanged of Form FormMain")
        On Error GoTo 0

    End Sub

    Private Sub chkPerUnitSquare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPerUnitSquare.Click
        ' Square and diameter exclude each other; Click fires on both checking and unchecking, and
        ' either one clears diameter.
        chkPerUnitDiameter.Checked = False
    End Sub

    Private Sub cboWeld_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWeld.DropDown
        'Important! Makes sure the font size of the combobox and dropped down list are always the same.
        Dim oldFont As Font = cboWeld.Font
        ' The old font is disposed only after the replacement is assigned, so the combo always
        ' holds a live font.
        cboWeld.Font = New System.Drawing.Font("WeldSymbols", 18)
        oldFont.Dispose()
    End Sub

    Private Sub cboWeld_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWeld.DropDownClosed
        'Important! Makes sure the font size of the combobox and dropped down list are always the same.
        'Restore the operation font size afterwards.
        Dim oldFont As Font = cboWeld.Font
        cboWeld.Font = New System.Drawing.Font("WeldSymbols", 39.75)
        oldFont.Dispose()
    End Sub

    Private Sub ForeColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForeColorToolStripMenuItem.Click
        ColorDialog.Color = txtFeatureControlFrame.ForeColor

        ' Any result other than Cancel applies the colour to both text boxes.
        If ColorDialog.ShowDialog <> System.Windows.Forms.DialogResult.Cancel Then
            txtFeatureControlFrame.ForeColor = ColorDialog.Color
            txtPerUnitPer.ForeColor = ColorDialog.Color
        End If
    End Sub

    Private Sub picFeatureControlFrame_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picFeatureControlFrame.Paint
        e.Graphics.DrawImage(mBmpFCFBitmap, 0, 0)
    End Sub

    Private Sub CopyAsPngToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyAsPngToolStripMenuItem.Click
        CopyBMPAsTIFFToolStripMenuItem.Checked = False
    End Sub

    Private Sub CopyBMPAsTIFFToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyBMPAsTIFFToolStripMenuItem.Click
        CopyAsPngToolStripMenuItem.Checked = False
    End Sub

    Private Sub CboCompositeSymbol_SelectedIndexChanged(ByVal sender As System.Windows.Forms.ComboBox, ByVal e As System.EventArgs) Handles cboCompositeSymbol.SelectedIndexChanged
        ' Only the first item shows the datum boxes; any other index, including -1 for no
        ' selection, shows the dynamic-profile boxes instead.
        Dim visible As Boolean = sender.SelectedIndex = 0
        ' Show/Hide the datum reference box 
        For Each check As CheckBox In {chkComp0, chkComp1, chkComp2, chkComp3}
            check.Visible = visible
            ' chkAllAround is cleared on every selection change.
            chkAllAround.Checked = False
        Next
        ' Show/Hide the dynamic-profile tolerance zone symbol
        For Each check As CheckBox In {chkDynamic0, chkDynamic1, chkDynamic2}
            check.Visible = Not visible
            chkAllAround.Checked = False
        Next
    End Sub

    Private Sub ChkDynamic_CheckedChanged(ByVal sender As System.Windows.Forms.CheckBox, ByVal e As System.EventArgs) Handles chkDynamic0.CheckedChanged, chkDynamic1.CheckedChanged, chkDynamic2.CheckedChanged
        Select Case sender.Name
            ' The tag holds the dynamic-profile character while the box is checked, and an empty
            ' string otherwise.
            Case chkDynamic0.Name : txtComp0.Tag = If(chkDynamic0.Checked, "ð", "")
            Case chkDynamic1.Name : txtComp1.Tag = If(chkDynamic1.Checked, "ð", "")
            Case chkDynamic2.Name : txtComp2.Tag = If(chkDynamic2.Checked, "ð", "")
        End Select
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
