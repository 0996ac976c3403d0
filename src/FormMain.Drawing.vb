' Builds drafting symbols as images by drawing glyph strings from the "Y14.5-2018" and
' "WeldSymbols" fonts onto form-level Graphics objects (mgPerUnitBitmap, mgJISBitmap, mgSFBitmap,
' mgWeldBitmap) tied to matching bitmaps. Each create handler clears its bitmap, draws the
' strings, measures them to track the extent actually used, and passes that width and height with
' the picture box to CopyBitmapToClipboard. The Paint handlers redraw those bitmaps into their
' picture boxes. A key handler and a checkbox handler swap typed characters and button captions
' for their BoxString forms, using the mKeySent flag to skip keystrokes that SendKeys injects.
Imports System
Imports System.Math
Imports Microsoft.Win32
Imports System.Drawing.Printing


Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a two-row frame in a 64-point font: each row is a fixed glyph prefix, a pair chosen
    ''' by cboPerUnitSymbol, and BoxString of the typed values with optional glyphs. Choose is
    ''' 1-based, hence SelectedIndex + 1. Index 0 picks the first option and 1 the second. Any other
    ''' index makes Choose return Nothing, which concatenates as an empty string.
    ''' </summary>
    Private Sub btnPerUnitCreateFCF_Click(sender As System.Object, e As System.EventArgs) Handles btnPerUnitCreateFCF.Click
        On Error GoTo ErrHandler
        Dim RowString As String
        Dim FCFFont As New System.Drawing.Font("Y14.5-2018", 64, _
          System.Drawing.FontStyle.Regular)
        Dim FCFBrush As New System.Drawing.SolidBrush(Me.txtFeatureControlFrame.ForeColor)

        Dim FCFWidth As Integer
        Dim FCFHeight As Integer

        Dim g As Graphics
        g = mgPerUnitBitmap

        ClearPictureBox(picPerUnit)
        picPerUnit.Refresh()
        ClearBitMap(mBmpPerUnitBitmap)

        '* Draw Symbol
        RowString = "Ý" & Choose(cboPerUnitSymbol.SelectedIndex + 1, "õ", "÷") & "Þ" & _
         BoxString(IIf(chkStraightPrimaryDia.Checked, "Ø", "") & txtPerUnitPrimary.Text & _
         IIf(chkPerUnitFreeStatePrimary.Checked, "Å", "")) & "è"
        FCFHeight = 0
        g.DrawString(RowString, FCFFont, FCFBrush, 0, FCFHeight)
        ' FCFWidth starts as the first row's width and later becomes the wider of the two rows.
        FCFWidth = g.MeasureString(RowString, FCFFont).Width

        RowString = "ä" & Choose(cboPerUnitSymbol.SelectedIndex + 1, "ö", "ø") & "å" & _
         BoxString(IIf(chkStraightPerUnitDia.Checked, "Ø", "") & txtPerUnitPer.Text & _
         "/" & IIf(chkPerUnitSquare.Checked, "Ô", "") & _
         IIf(chkPerUnitDiameter.Checked, "Ø", "") & txtPerUnitUnit.Text & _
         IIf(chkPerUnitFreeStatePerUnit.Checked, "Å", "")) & "è"

        ' The second row's top is its own height less 18. Both rows use one font on one line, so
        ' the second row overlaps the bottom of the first by 18 units.
        FCFHeight = g.MeasureString(RowString, FCFFont).Height - 18
        g.DrawString(RowString, FCFFont, FCFBrush, 0, FCFHeight)

        ' The Single width is rounded when it is stored in the Integer. For example, widths of
        ' 300.4 and 412.7 give 413.
        FCFWidth = IIf(FCFWidth > g.MeasureString(RowString, FCFFont).Width, _
           FCFWidth, g.MeasureString(RowString, FCFFont).Width)


        ' Total height is the second row's top plus its height. For example, a row height of 100
        ' gives a top of 82 and a total of 182.
        FCFHeight = FCFHeight + g.MeasureString(RowString, FCFFont).Height
        CopyBitmapToClipboard(picPerUnit, FCFWidth, FCFHeight)
        FCFFont.Dispose()
        FCFBrush.Dispose()
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnPerUnitCreateFCF_Click of Form FormMain")
    End Sub

    ''' <summary>
    ''' Copies the backing bitmap at the origin on every paint, so the box shows whatever was last
    ''' drawn into mBmpPerUnitBitmap.
    ''' </summary>
    Private Sub picPerUnit_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles picPerUnit.Paint
        e.Graphics.DrawImage(mBmpPerUnitBitmap, 0, 0)
    End Sub

    Private Sub chkPerUnitDiameter_Click(sender As System.Object, e As System.EventArgs) Handles chkPerUnitDiameter.Click
        If sender.text = "Ô" Then
            chkPerUnitDiameter.Checked = False
            chkPerUnitSquare.Checked = False
        Else
            chkPerUnitSquare.Checked = False
        End If
    End Sub

    Private Sub txtFeatureControlFrame_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtFeatureControlFrame.KeyPress
        If mKeySent Then
            mKeySent = False
            Exit Sub
        End If


        ' Space and control characters pass through without boxing.
        If Asc(e.KeyChar) < 33 Then Exit Sub
        ' Codes 127 to 160 are also left untouched.
        If Asc(e.KeyChar) >= 127 And Asc(e.KeyChar) <= 160 Then Exit Sub

        If chkBoxCharacters.Checked Then
            ' The typed key is not suppressed, so it supplies the first character. Only the rest
            ' of the BoxString result is sent as extra keystrokes, and nothing is sent when
            ' BoxString returns the character unchanged.
            If BoxString(e.KeyChar) <> e.KeyChar Then
                mKeySent = True
                SendKeys.Send(BoxString(e.KeyChar).Substring(1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks only the direct children of tpgDirectType. It rewrites buttons whose names match "B"
    ''' plus a digit, putting the boxed or plain character in the caption according to
    ''' chkBoxCharacters. Captions beginning with "&amp;" keep the mnemonic prefix. Buttons with
    ''' AccessibleName "Skip" are left as they are. "Geometric" buttons get a "{" … "_|" wrapper
    ''' instead of BoxString.
    ''' </summary>
    Private Sub chkBoxCharacters_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBoxCharacters.CheckedChanged
        On Error GoTo ErrHandler
        Dim ctl As Control
        For Each ctl In tpgDirectType.Controls
            ' TypeName gives the runtime class name, so only controls whose class is exactly
            ' Button are matched.
            If TypeName(ctl) = "Button" Then
                If ctl.Name Like "B#*" Then
                    If ctl.Text.Substring(0, 1) = "&" Then
                        ' Only the character after "&" is used. When unchecking, that position
                        ' holds the first character of the boxed form, which restores the plain
                        ' character when the boxed form begins with it.
                        ctl.Text = "&" & IIf(chkBoxCharacters.Checked, BoxString(ctl.Text.Substring(1, 1)), ctl.Text.Substring(1, 1))

                    ElseIf ctl.AccessibleName = "Skip" Then
                    ElseIf ctl.AccessibleName = "Geometric" Then
                        ' The old wrapper is stripped before rewrapping so repeated toggles don't
                        ' nest. For example, "{X_|" becomes "X", then "{X_|" again when checked.
                        ctl.Text = Replace(ctl.Text, "{", "")
                        ctl.Text = Replace(ctl.Text, "_|", "")
                        ctl.Text = IIf(chkBoxCharacters.Checked, "{" & ctl.Text.Substring(0, 1) & "_|", _
                           ctl.Text.Substring(0, 1))
                    Else
                        ' Rebuilds the caption from its first character alone, so any later
                        ' characters are dropped.
                        ctl.Text = IIf(chkBoxCharacters.Checked, _
                         BoxString(ctl.Text.Substring(0, 1)), ctl.Text.Substring(0, 1))
                    End If
                End If
            End If
        Next
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure chkBoxCharacters_CheckedChanged of Form FormMain")
    End Sub

    ''' <summary>
    ''' Like the surface finish and weld Paint handlers below, this redraws its backing bitmap at
    ''' the origin on each paint.
    ''' </summary>
    Private Sub picJIS_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles picJIS.Paint
        e.Graphics.DrawImage(mBmpJISBitmap, 0, 0)
    End Sub

    Private Sub picSurfaceFinish_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles picSurfaceFinish.Paint
        e.Graphics.DrawImage(mBmpSFBitmap, 0, 0)
    End Sub

    Private Sub picWeld_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles picWeld.Paint
        e.Graphics.DrawImage(mBmpWeldBitmap, 0, 0)
    End Sub

    ''' <summary>
    ''' Draws the single-line cboJIS text at the origin, using the combo box's own font size, and
    ''' copies exactly its measured box.
    ''' </summary>
    Private Sub btnJISSurfaceFinish_Click(sender As System.Object, e As System.EventArgs) Handles btnJISSurfaceFinish.Click
        On Error GoTo ErrHandler

        Dim SfcFinish As Font
        Dim sfcFinishBrush As SolidBrush
        Dim g As Graphics
        Dim sfcFinishWidth As Integer
        Dim sfcFinishHeight As Integer

        SfcFinish = New Font("Y14.5-2018", cboJIS.Font.Size, _
                             System.Drawing.FontStyle.Regular)
        sfcFinishBrush = New System.Drawing.SolidBrush(txtFeatureControlFrame.ForeColor)
        g = mgJISBitmap

        ClearPictureBox(picJIS)
        picJIS.Refresh()
        ClearBitMap(mBmpJISBitmap)

        Dim jstring As String = cboJIS.Text

        g.DrawString(jstring, SfcFinish, sfcFinishBrush, 0, 0)
        ' Width and height are rounded from Single when they are stored in the Integers.
        sfcFinishWidth = g.MeasureString(jstring, SfcFinish).Width
        sfcFinishHeight = g.MeasureString(jstring, SfcFinish).Height

        CopyBitmapToClipboard(picJIS, sfcFinishWidth, sfcFinishHeight)
        SfcFinish.Dispose()
        sfcFinishBrush.Dispose()

        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnJISSurfaceFinish_Click of Form FormMain")
    End Sub

    ''' <summary>
    ''' The parameters are untyped, so they are Object and the comparison is late-bound. On a tie V2
    ''' is returned. For example, Max(0, 120.6) returns 120.6, which callers round to 121 when they
    ''' store it in an Integer.
    ''' </summary>
    Private Function Max(ByVal V1, ByVal V2)
        If V1 > V2 Then Return V1
        Return V2
    End Function

    ''' <summary>
    ''' Lays out surface finish text around a 52-point symbol run, positioning everything in
    ''' multiples of sfcFinishLineSpacing (the height of a space in the symbol font) and symbolWidth
    ''' (the width of "W"). sfcFinishWidth tracks the rightmost drawn edge.
    ''' </summary>
    Private Sub btnASMESurfaceFinish_Click(sender As System.Object, e As System.EventArgs) Handles btnASMESurfaceFinish.Click
        On Error GoTo ErrHandler
        Dim SfcFinishSymbol As Font
        Dim SfcFinishText As Font
        Dim sfcFinishBrush As SolidBrush
        Dim g As Graphics
        Dim sfcFinishWidth As Integer
        Dim sfcFinishHeight As Integer
        Dim sfcFinishLeft As Integer
        Dim sfcFinishTop As Integer
        Dim symbolWidth As Integer
        Dim sfcFinishLineSpacing As Integer
        Dim sfcFinishSymbolLeft As Integer

        SfcFinishText = New Font("Y14.5-2018", 32, System.Drawing.FontStyle.Regular)
        SfcFinishSymbol = New Font("WeldSymbols", 52, System.Drawing.FontStyle.Regular)
        sfcFinishBrush = New System.Drawing.SolidBrush(txtFeatureControlFrame.ForeColor)
        g = mgSFBitmap
        sfcFinishWidth = 0

        ClearBitMap(mBmpSFBitmap)

        'Draw Length Symbol
        symbolWidth = g.MeasureString("W", SfcFinishSymbol).Width
        sfcFinishLineSpacing = g.MeasureString(" ", SfcFinishSymbol).Height
        ' The allowance sits 1.8 line spacings down, the same height as the spacing value drawn
        ' later.
        sfcFinishTop = sfcFinishLineSpacing * 1.8

        'Allowance
        sfcFinishSymbolLeft = g.MeasureString(txtSFAllowance.Text, SfcFinishText).Width + 5
        ' sfcFinishLeft has not been assigned yet, so it is 0 and the allowance starts at the left
        ' edge. The symbol is then placed 5 units to its right.
        g.DrawString(txtSFAllowance.Text, SfcFinishText, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(txtSFAllowance.Text, SfcFinishText).Width + sfcFinishLeft)

        'Length
        sfcFinishLeft = sfcFinishSymbolLeft + symbolWidth * 1.5
        sfcFinishTop = sfcFinishLineSpacing / 2.2

        g.DrawString(txtSFWaviness.Text, SfcFinishText, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(txtSFWaviness.Text, SfcFinishText).Width + sfcFinishLeft)

        'Cutoff
        sfcFinishLeft = sfcFinishSymbolLeft + symbolWidth * 1.5
        sfcFinishTop = sfcFinishLineSpacing * 1.1
        g.DrawString(txtSFCutoff.Text, SfcFinishText, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(txtSFCutoff.Text, SfcFinishText).Width + sfcFinishLeft)

        'Spacing
        sfcFinishLeft = sfcFinishSymbolLeft + symbolWidth * 1.5
        sfcFinishTop = sfcFinishLineSpacing * 1.8
        g.DrawString(txtSFSpacing.Text, SfcFinishText, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(txtSFSpacing.Text, SfcFinishText).Width + sfcFinishLeft)

        'Min & MAX
        sfcFinishLeft = sfcFinishSymbolLeft + symbolWidth - g.MeasureString(txtSFMin.Text, SfcFinishText).Width
        If symbolWidth > g.MeasureString(txtSFMin.Text, SfcFinishText).Width Then
            sfcFinishLeft = sfcFinishLeft + ((g.MeasureString(txtSFMin.Text, SfcFinishText).Width - symbolWidth) / 2)
        End If
        sfcFinishTop = sfcFinishLineSpacing * 1.3
        g.DrawString(txtSFMin.Text, SfcFinishText, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(txtSFMin.Text, SfcFinishText).Width + sfcFinishLeft)

        ' The maximum value shares the minimum's left edge and sits three quarters of a text-font
        ' line above it.
        sfcFinishTop = sfcFinishTop - (g.MeasureString(" ", SfcFinishText).Height * 0.75)
        g.DrawString(txtSFMax.Text, SfcFinishText, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(txtSFMax.Text, SfcFinishText).Width + sfcFinishLeft)


        'Draw Roughness Symbol
        sfcFinishTop = sfcFinishLineSpacing
        sfcFinishLeft = sfcFinishSymbolLeft
        g.DrawString("ªlmmm", SfcFinishSymbol, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString("ªlmmm", SfcFinishSymbol).Width + sfcFinishLeft)

        ' The cboSF glyphs go below the fixed run, raised by a fifth of the width of cboSF's first
        ' character. If cboSF is empty, Substring raises and control jumps to ErrHandler before
        ' anything is copied.
        sfcFinishTop = sfcFinishTop + g.MeasureString("ªlmmm", SfcFinishSymbol).Height - (g.MeasureString(cboSF.Text.Substring(0, 1), SfcFinishSymbol).Width / 5)

        sfcFinishLeft = sfcFinishSymbolLeft
        g.DrawString(cboSF.Text, SfcFinishSymbol, sfcFinishBrush, sfcFinishLeft, sfcFinishTop)
        sfcFinishWidth = Max(sfcFinishWidth, g.MeasureString(cboSF.Text, SfcFinishSymbol).Width + sfcFinishLeft)

        ' Height is the picture box's full height rather than a measured extent.
        CopyBitmapToClipboard(picSurfaceFinish, sfcFinishWidth, picSurfaceFinish.Height)
        SfcFinishText.Dispose()
        SfcFinishSymbol.Dispose()
        sfcFinishBrush.Dispose()

        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnASMESurfaceFinish_Click of Form FormMain")
    End Sub

    ''' <summary>
    ''' Builds a weld symbol left to right. First comes a lead-in chosen by the four direction radio
    ''' buttons. Next is a run of repeated "ê" glyphs sized to the left texts, ending in the weld
    ''' symbol and its modifiers. A second run is sized to the right texts, and then the end
    ''' section. Six text labels are placed last. WeldLeftEnd and WeldRightEnd hold the start
    ''' positions of the two runs for placing those labels.
    ''' </summary>
    Private Sub btnCreateWeld_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateWeld.Click
        On Error GoTo ErrHandler
        Dim FinishTextComment As Font
        Dim FinishTextSymbol As Font
        Dim WeldBrush As SolidBrush
        Dim g As Graphics
        Dim WeldWidth As Integer
        Dim WeldHeight As Integer
        Dim WeldLeft As Integer
        Dim WeldTop As Integer
        Dim ImageWidth As Integer
        Dim ImageHeight As Integer
        Dim WeldGlyphWidth As Integer
        Dim WeldLeftEnd As Integer
        Dim WeldRightEnd As Integer

        FinishTextComment = New Font("Y14.5-2018", 27, System.Drawing.FontStyle.Regular)
        FinishTextSymbol = New Font("WeldSymbols", 42, System.Drawing.FontStyle.Regular)
        WeldBrush = New SolidBrush(txtFeatureControlFrame.ForeColor)
        g = mgWeldBitmap
        Dim WeldingString As String = ""
        Dim WeldingStartString As String = ""

        ClearBitMap(mBmpWeldBitmap)

        WeldWidth = 0
        WeldTop = 0
        WeldLeft = 0

        'Draw Text Symbol
        ImageWidth = g.MeasureString(cboWeld.Text, FinishTextSymbol).Width
        ' Width of one "ê" glyph, the unit for sizing the repeated runs below.
        WeldGlyphWidth = g.MeasureString("ê", FinishTextSymbol).Width
        ' WeldHeight is one line of the symbol font and is the vertical unit for every placement
        ' below.
        WeldHeight = g.MeasureString(" ", FinishTextSymbol).Height
        WeldLeft = 30
        ' For the right-side layouts, the process text is drawn first at the left. The "Õ" glyph
        ' follows it only when the process text is not empty.
        If rbtRightUp.Checked Or rbtRightDown.Checked Then  'below
            WeldTop = WeldHeight * 1.13
            WeldLeftEnd = g.MeasureString(txtWeldProcess.Text, FinishTextComment).Width + 30
            g.DrawString(txtWeldProcess.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)
            WeldTop = g.MeasureString(" ", FinishTextSymbol).Height
            WeldLeft = WeldLeftEnd
            WeldingString = IIf(txtWeldProcess.Text <> "", "Õ", "")

            g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
        ElseIf rbtLeftUp.Checked Then
            WeldingStartString = IIf(chkNoArrow.Checked, "ª", "î")

            WeldTop = g.MeasureString(" ", FinishTextSymbol).Height - _
               g.MeasureString(WeldingStartString, FinishTextSymbol).Height + 10
            g.DrawString(WeldingStartString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldTop = g.MeasureString(" ", FinishTextSymbol).Height
            ' The 19.5 and 18 unit pull-backs make the next glyphs overlap the start glyph.
            WeldLeft = WeldLeft + g.MeasureString(WeldingStartString, FinishTextSymbol).Width - 19.5
            WeldingString = IIf(chkNoArrow.Checked, "ê", "í") & _
               IIf(chkWeldAllAround.Checked, "è", "") & _
               IIf(chkWeldFlag.Checked, "ç", "")

            g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldWidth = Max(WeldWidth, WeldLeft + g.MeasureString(WeldingString, FinishTextComment).Width)

        ElseIf rbtLeftDown.Checked Then  'bottom
            WeldingStartString = IIf(chkNoArrow.Checked, "ª", "ì")
            WeldTop = g.MeasureString(" ", FinishTextSymbol).Height * 2 - 10
            g.DrawString(WeldingStartString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldTop = g.MeasureString(" ", FinishTextSymbol).Height
            WeldLeft = WeldLeft + g.MeasureString(WeldingStartString, FinishTextSymbol).Width - 18
            WeldingString = IIf(chkNoArrow.Checked, "ê", "ë") & _
               IIf(chkWeldAllAround.Checked, "è", "") & _
               IIf(chkWeldFlag.Checked, "æ", "")
            g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldWidth = Max(WeldWidth, WeldLeft + g.MeasureString(WeldingString, FinishTextComment).Width)
        End If

        ''Draw Weld Symbol
        WeldLeftEnd = g.MeasureString(WeldingString, FinishTextSymbol).Width + WeldLeft - 24
        WeldLeft = WeldLeftEnd
        WeldWidth = Max(WeldWidth, WeldLeft)

        'Left
        ImageHeight = Int(Max(g.MeasureString(txtWeldTL.Text, FinishTextComment).Width, g.MeasureString(txtWeldBL.Text, FinishTextComment).Width))
        ' Integer division plus one makes the run at least as wide as the text. For example, a
        ' text width of 100 and a glyph width of 22 give 100\22 + 1 = 5 glyphs, 110 units wide.
        WeldingString = New String("ê"c, ImageHeight \ WeldGlyphWidth + 1)

        WeldingString = WeldingString & Trim(cboWeld.Text) & Trim(cboWeldModTop.Text) & Trim(cboWeldModBot.Text)
        g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)

        WeldLeft = WeldLeft + g.MeasureString(WeldingString, FinishTextSymbol).Width - 24
        WeldWidth = Max(WeldWidth, WeldLeft)

        'Center
        WeldRightEnd = WeldLeft
        ImageHeight = Int(Max(g.MeasureString(txtWeldTR.Text, FinishTextComment).Width, g.MeasureString(txtWeldBR.Text, FinishTextComment).Width))
        WeldingString = New String("ê"c, ImageHeight \ WeldGlyphWidth + 1)

        g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
        WeldLeft = WeldLeft + g.MeasureString(WeldingString, FinishTextSymbol).Width - 24

        WeldWidth = Max(WeldWidth, WeldLeft)

        'Right
        If rbtRightUp.Checked Then
            WeldingStartString = IIf(chkNoArrow.Checked, "ª", "ö")

            WeldingString = IIf(chkNoArrow.Checked, "ê", "õ") & _
                                  IIf(chkWeldAllAround.Checked, "è", "") & _
                                  IIf(chkWeldFlag.Checked, "ç", "")
            g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)

            WeldTop = WeldTop - WeldHeight + 10
            WeldLeft = WeldLeft + g.MeasureString(WeldingStartString, FinishTextComment).Width - 5
            g.DrawString(WeldingStartString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldWidth = Max(WeldWidth, WeldLeft + g.MeasureString(WeldingStartString, FinishTextComment).Width)
        ElseIf rbtRightDown.Checked Then
            WeldingStartString = IIf(chkNoArrow.Checked, "ª", "ô")

            WeldingString = IIf(chkNoArrow.Checked, "ê", "ó") & _
                                  IIf(chkWeldAllAround.Checked, "è", "") & _
                                  IIf(chkWeldFlag.Checked, "æ", "")
            g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)

            WeldTop = WeldTop + WeldHeight - 10
            WeldLeft = WeldLeft + g.MeasureString(WeldingStartString, FinishTextComment).Width - 5
            g.DrawString(WeldingStartString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldWidth = Max(WeldWidth, WeldLeft + g.MeasureString(WeldingStartString, FinishTextComment).Width)
        Else
            WeldTop = g.MeasureString(" ", FinishTextSymbol).Height
            WeldingString = IIf(txtWeldProcess.Text <> "", "Ô", "")

            g.DrawString(WeldingString, FinishTextSymbol, WeldBrush, WeldLeft, WeldTop)
            WeldTop = WeldHeight * 1.13
            WeldLeft = WeldLeft + g.MeasureString("Ô", FinishTextSymbol).Width - 5
            g.DrawString(txtWeldProcess.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)
        End If

        ' Image height reaches one symbol line below the final WeldTop, so a lowered end glyph is
        ' included.
        ImageHeight = WeldTop + g.MeasureString(" ", FinishTextSymbol).Height

        ' Top labels sit at 0.76 line heights and bottom labels at 1.5, each 14 units right of the
        ' start of its run.
        WeldLeft = WeldLeftEnd + 14
        WeldTop = WeldHeight * 0.76
        g.DrawString(txtWeldTL.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)

        WeldLeft = WeldRightEnd + 14
        WeldTop = WeldHeight * 0.76
        g.DrawString(txtWeldTR.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)

        WeldLeft = WeldLeftEnd + 14
        WeldTop = WeldHeight * 1.5
        g.DrawString(txtWeldBL.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)

        WeldLeft = WeldRightEnd + 14
        WeldTop = WeldHeight * 1.5
        g.DrawString(txtWeldBR.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)

        ' Centres the label about ImageWidth/2 left of WeldRightEnd, which is over the symbol that
        ' ends the left run. For example, with WeldRightEnd 400, ImageWidth 60 and a label width
        ' of 40, the left is 400 − 30 − 20 + 14 = 364.
        WeldLeft = WeldRightEnd - ImageWidth / 2 - g.MeasureString(txtWeldTM.Text, FinishTextComment).Width / 2 + 14
        WeldTop = 0
        g.DrawString(txtWeldTM.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)

        WeldLeft = WeldRightEnd - ImageWidth / 2 - g.MeasureString(txtWeldBM.Text, FinishTextComment).Width / 2 + 14
        WeldTop = WeldHeight * 2.25
        g.DrawString(txtWeldBM.Text, FinishTextComment, WeldBrush, WeldLeft, WeldTop)

        ' Height grows if needed to take in the bottom middle label at 2.25 line heights.
        ImageHeight = Max(ImageHeight, WeldTop + g.MeasureString(" ", FinishTextComment).Height)


        ' Adds 30 on the right to match the 30-unit start on the left.
        WeldWidth = WeldWidth + 30
        CopyBitmapToClipboard(picWeld, WeldWidth, ImageHeight)
        FinishTextComment.Dispose()
        FinishTextSymbol.Dispose()
        WeldBrush.Dispose()
        Exit Sub
ErrHandler:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnCreateWeld_Click of Form FormMain")
    End Sub

End Class
