' Builds a composite or stacked feature control frame image from the Composite tab's inputs and
' copies it to the clipboard. The click handler finds up to four tolerance rows and their check
' boxes and combos by name through getControlFromName. It pads each tolerance with TolPad so it
' lines up with the widest one, wraps datum letters with Pad, and hands each row to BoxString. The
' rows are drawn onto the form-level mgCompBitmap graphics, highest filled row first at the top.
' picComp_Paint shows mBmpCompBitmap, and the drawn extent is passed to CopyBitmapToClipboard.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'bitmaps for composite

    Private Sub btnCompCreateFCF_Click(sender As System.Object, e As System.EventArgs) Handles btnCompCreateFCF.Click
        Dim sFrame As String
        Dim aFrame() As String
        Dim lIDX As Long
        Dim lFrameCnt As Long
        Dim sSymbol As String
        Dim PTop As Integer
        Dim iWidth As Integer
        Dim iHeight As Integer
        Dim CtlObj As Control
        Dim lTolCnt As Long

        ' Any runtime error, including a Nothing control or a Substring on an empty combo, jumps
        ' to ProcError, which only shows a message.
        On Error GoTo ProcError

        Dim gGraphicsObject As Graphics = mgCompBitmap
        Dim mFont As New Font("Y14.5-2018", 36, FontStyle.Regular)
        Dim fColorBrush As New SolidBrush(txtFeatureControlFrame.ForeColor)
        Dim lWidestIDX As Long
        Dim sDiameter As String

        sDiameter = ""

        'Find the longest tolerance spec
        lTolCnt = 0
        ' The first pass counts filled rows 0 to 3 and tracks which row's text measures widest in
        ' this font. It also notes whether any row is checked. lWidestIDX starts at 0 by default,
        ' so row 0 is the first comparison even when it is empty.
        For lIDX = 0 To 3
            CtlObj = getControlFromName(tpgComposite, "txtComp" & lIDX)
            If Not CtlObj.Text = "" Then
                lWidestIDX = IIf(gGraphicsObject.MeasureString(getControlFromName(tpgComposite, "txtComp" & lIDX).Text, mFont).Width > gGraphicsObject.MeasureString(getControlFromName(tpgComposite, "txtComp" & lWidestIDX).Text, mFont).Width, lIDX, lWidestIDX)
                lTolCnt += 1

                CtlObj = getControlFromName(tpgComposite, "txtComp" & lIDX)
                ' Spaces are replaced in the text box itself, so the substitution stays visible
                ' and a later click finds no spaces left.
                CtlObj.Text = CtlObj.Text.Replace(" ", "ëí")

                ' Once any row is checked, sDiameter becomes a filler that the second pass puts in
                ' front of unchecked rows, so their tolerance columns line up with rows that start
                ' with Ø.
                If DirectCast(getControlFromName(tpgComposite, "chkComp" & lIDX), CheckBox).Checked Then sDiameter = " í_"
            End If

        Next

        'Exit if too few tolerances defined
        If lTolCnt < 2 Then
            ' A composite frame needs at least two filled rows, so the handler releases the font
            ' and brush and stops before clearing the picture.
            MsgBox("At least two tolerances must be defined")
            mFont.Dispose()
            fColorBrush.Dispose()

            Exit Sub

        End If

        'clear control.
        ClearPictureBox(picComp)
        'force onscreen update
        picComp.Refresh()

        ClearBitMap(mBmpCompBitmap)


        ' ReDim gives lTolCnt + 1 slots, and only the first lTolCnt are filled. lFrameCnt counts
        ' only non-empty rows, so aFrame is packed in row order.
        ReDim aFrame(lTolCnt)

        lFrameCnt = 0
        sFrame = ""
        ' The row index, not the packed position, decides the datum cells. Row 3 gets primary,
        ' secondary and tertiary, row 2 primary and secondary, row 1 primary only, and row 0 none.
        ' For example, with rows 0 and 2 filled, aFrame(0) has no datums and aFrame(1) has two.
        For lIDX = 0 To 3
            CtlObj = getControlFromName(tpgComposite, "txtComp" & lIDX)
            If Not CtlObj.Text = "" Then

                ' The frame starts with Ø for a checked row or the sDiameter filler. Next come the
                ' tolerance plus its Tag, padded to the widest row, then the first character of
                ' the row's modifier combo and a cell separator.
                sFrame = If(DirectCast(getControlFromName(tpgComposite, "chkComp" & lIDX), CheckBox).Checked, "Ø", sDiameter) & TolPad(getControlFromName(tpgComposite, "txtComp" & lIDX).Text & getControlFromName(tpgComposite, "txtComp" & lIDX).Tag, getControlFromName(tpgComposite, "txtComp" & lWidestIDX).Text) & Trim(getControlFromName(tpgComposite, "cboComp" & lIDX).Text.Substring(0, 1) & "|")

                Select Case lIDX
                    Case 3
                        sFrame &= Pad(cboCompDatumPrimary.Text) & Trim(cboCompDatumModifierPrimary.Text.Substring(0, 1)) & IIf(chkCompTransPrimary.Checked, "Ã", "") & "|"
                        sFrame &= Pad(cboCompDatumSecondary.Text) & Trim(cboCompDatumModifierSecondary.Text.Substring(0, 1)) & IIf(chkCompTransSecondary.Checked, "Ã", "") & "|"
                        sFrame &= Pad(cboCompDatumTertiary.Text) & Trim(cboCompDatumModifierTertiary.Text.Substring(0, 1)) & IIf(chkCompTransTertiary.Checked, "Ã", "") & "}"
                        ' Pad turns an empty datum into just its two wrapper characters, so this
                        ' removes that separator-plus-empty-cell sequence and blank datum cells
                        ' collapse.
                        sFrame = Replace(sFrame, "|íí", "")
                        aFrame(lFrameCnt) = BoxString(sFrame)
                    Case 2
                        sFrame &= Pad(cboCompDatumPrimary.Text) & Trim(cboCompDatumModifierPrimary.Text.Substring(0, 1)) & IIf(chkCompTransPrimary.Checked, "Ã", "") & "|"
                        sFrame &= Pad(cboCompDatumSecondary.Text) & Trim(cboCompDatumModifierSecondary.Text.Substring(0, 1)) & IIf(chkCompTransSecondary.Checked, "Ã", "") & "}"
                        sFrame = Replace(sFrame, "|íí", "")
                        aFrame(lFrameCnt) = BoxString(sFrame)
                    Case 1
                        sFrame &= Pad(cboCompDatumPrimary.Text) & Trim(cboCompDatumModifierPrimary.Text.Substring(0, 1)) & IIf(chkCompTransPrimary.Checked, "Ã", "") & "è"
                        sFrame = Replace(sFrame, "|íí", "")
                        aFrame(lFrameCnt) = BoxString(sFrame)
                    Case 0
                        'add space for symbol
                        aFrame(lFrameCnt) = IIf(DirectCast(getControlFromName(tpgComposite, "chkComp" & lIDX), CheckBox).Checked, "Ø", sDiameter) & TolPad(txtComp0.Text & txtComp0.Tag, getControlFromName(tpgComposite, "txtComp" & lWidestIDX).Text) & Trim(cboComp0.Text.Substring(0, 1)) & "è"
                        aFrame(lFrameCnt) = BoxString(aFrame(lFrameCnt))
                    Case Else
                        Exit Select
                End Select
                lFrameCnt += 1
            End If

        Next

        iWidth = 0
        iHeight = 0
        PTop = 0

        sSymbol = ""
        'compose the strings
        Select Case lTolCnt
            Case 2
                sSymbol = IIf(rbtComposite.Checked, "Ý" & Choose(cboCompositeSymbol.SelectedIndex + 1, "ñ", "ó") & "Þ", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(1)
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = gGraphicsObject.MeasureString(sSymbol, mFont).Width
                sSymbol = IIf(rbtComposite.Checked, "ä" & Choose(cboCompositeSymbol.SelectedIndex + 1, "ò", "ô") & "å", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(0)
                ' With two rows the first sits at 0, so PTop is set from the second string's
                ' height rather than added to it.
                PTop = gGraphicsObject.MeasureString(sSymbol, mFont).Height - 10
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = IIf(iWidth > gGraphicsObject.MeasureString(sSymbol, mFont).Width, iWidth, gGraphicsObject.MeasureString(sSymbol, mFont).Width)

            Case 3
                sSymbol = IIf(rbtComposite.Checked, "ÝùÞ", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(2)
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = gGraphicsObject.MeasureString(sSymbol, mFont).Width
                PTop = gGraphicsObject.MeasureString(sSymbol, mFont).Height - 10

                sSymbol = IIf(rbtComposite.Checked, "ß" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "ß", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(1)
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = IIf(iWidth > gGraphicsObject.MeasureString(sSymbol, mFont).Width, iWidth, gGraphicsObject.MeasureString(sSymbol, mFont).Width)

                sSymbol = IIf(rbtComposite.Checked, "äùå", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(0)
                ' PTop accumulates. If each row measures 60 high, the tops fall at 0, 50 and 100.
                PTop = PTop + gGraphicsObject.MeasureString(sSymbol, mFont).Height - 10
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = IIf(iWidth > gGraphicsObject.MeasureString(sSymbol, mFont).Width, iWidth, gGraphicsObject.MeasureString(sSymbol, mFont).Width)
            Case 4
                sSymbol = IIf(rbtComposite.Checked, "ÝùÞ", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(3)
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = gGraphicsObject.MeasureString(sSymbol, mFont).Width
                PTop = gGraphicsObject.MeasureString(sSymbol, mFont).Height - 10


                sSymbol = IIf(rbtComposite.Checked, "ß" & Choose(cboCompositeSymbol.SelectedIndex + 1, "ñ", "ó") & "æ", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(2)
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = IIf(iWidth > gGraphicsObject.MeasureString(sSymbol, mFont).Width, iWidth, gGraphicsObject.MeasureString(sSymbol, mFont).Width)

                PTop = PTop + gGraphicsObject.MeasureString(sSymbol, mFont).Height - 10
                sSymbol = IIf(rbtComposite.Checked, "ß" & Choose(cboCompositeSymbol.SelectedIndex + 1, "ò", "ô") & "æ", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(1)
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = IIf(iWidth > gGraphicsObject.MeasureString(sSymbol, mFont).Width, iWidth, gGraphicsObject.MeasureString(sSymbol, mFont).Width)

                sSymbol = IIf(rbtComposite.Checked, "äùå", "{" & Choose(cboCompositeSymbol.SelectedIndex + 1, "¿", "º") & "_|") & aFrame(0)
                PTop = PTop + gGraphicsObject.MeasureString(sSymbol, mFont).Height - 10
                gGraphicsObject.DrawString(sSymbol, mFont, fColorBrush, 0, PTop)
                iWidth = IIf(iWidth > gGraphicsObject.MeasureString(sSymbol, mFont).Width, iWidth, gGraphicsObject.MeasureString(sSymbol, mFont).Width)
            Case Else
                Exit Select
        End Select

        ' The total height is the last row's top plus its height. For three rows of 60 that is 100
        ' + 60 = 160.
        iHeight = PTop + gGraphicsObject.MeasureString(sSymbol, mFont).Height

        CopyBitmapToClipboard(picComp, iWidth, iHeight)
        mFont.Dispose()
        fColorBrush.Dispose()

        Exit Sub
ProcError:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnCompCreateFCF_Click of Form FormMain")
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Only the exact values Q, O, G, C and W come back bare. Anything else, including empty text
    ''' or a letter with surrounding spaces, is trimmed and wrapped in one pad character on each
    ''' side.
    ''' </summary>
    Private Function Pad(ByVal Text As String) As String
        Select Case Text
            Case "Q", "O", "G", "C", "W"
                Return Trim(Text)
            Case Else
                Return "í" & Trim(Text) & "í"
        End Select
    End Function
    ''' <summary>
    ''' TolPad measures at 24 pt on picComp's graphics and returns PadTxt unchanged when it is
    ''' already at least as wide as LikeTxt. Otherwise it appends filler characters whose widths add
    ''' up exactly to the gap. The widths are held in Long, so they are rounded to whole numbers
    ''' before being compared.
    ''' </summary>
    Private Function TolPad(ByVal PadTxt As String, ByVal LikeTxt As String) As String
        Dim DigitSize As Long
        Dim PeriodSize As Long
        Dim CaretSize As Long
        Dim DiffSize As Long
        Dim gGraphicsObject As Graphics
        Dim mFont As Font

        On Error GoTo ProcError

        gGraphicsObject = picComp.CreateGraphics
        mFont = New System.Drawing.Font("Y14.5-2018", 24, FontStyle.Regular)
        Dim PadSize As Single = gGraphicsObject.MeasureString(PadTxt, mFont).Width
        Dim LikeSize As Single = gGraphicsObject.MeasureString(LikeTxt, mFont).Width

        If PadSize >= LikeSize Then Return PadTxt

        DigitSize = gGraphicsObject.MeasureString("0", mFont).Width
        PeriodSize = gGraphicsObject.MeasureString(".", mFont).Width
        CaretSize = gGraphicsObject.MeasureString("ì", mFont).Width

        DiffSize = LikeSize - PadSize

        ' Cases are tested in order, and only an exact match pads. For example, with a digit of 14
        ' and a period of 7, a gap of 21 appends one digit-width and one period-width filler,
        ' while a gap of 20 returns PadTxt unchanged.
        Select Case DiffSize
            Case PeriodSize
                Return PadTxt & "í"
            Case DigitSize + PeriodSize
                Return PadTxt & "ëí"
            Case 2 * DigitSize + PeriodSize
                Return PadTxt & "ëëí"
            Case 3 * DigitSize + PeriodSize
                Return PadTxt & "ëëëí"
            Case 4 * DigitSize + PeriodSize
                Return PadTxt & "ëëëëí"
            Case DigitSize
                Return PadTxt & "ë"
            Case 2 * DigitSize
                Return PadTxt & "ëë"
            Case 3 * DigitSize
                Return PadTxt & "ëëë"
            Case 4 * DigitSize
                Return PadTxt & "ëëëë"
            Case CaretSize
                Return PadTxt & "ì"
            Case DigitSize + CaretSize
                Return PadTxt & "ëì"
            Case Else
                Return PadTxt
        End Select

        Exit Function
ProcError:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure TolPad of Form FormMain")
        On Error GoTo 0
    End Function
    ''' <summary>
    ''' Only the direct children of containerObj are searched, with late-bound access to Controls,
    ''' so controls nested in inner containers are not found. Names match case-insensitively after
    ''' trimming. Any exception is swallowed, and no match returns Nothing.
    ''' </summary>
    Public Function getControlFromName(ByRef containerObj As Object, ByVal Name As String) As Control

        Try
            ' Cycle thru the controls in the passed object.
            ' [ie Form1.Controls]
            For Each ctl As Control In containerObj.Controls
                ' if the name of the control is the one we're looking for
                ' return it

                If ctl.Name.ToUpper.Trim = Name.ToUpper.Trim Then
                    Return ctl

                End If
            Next

        Catch ex As Exception
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Repainting draws the stored bitmap at the origin, so the picture box shows the last composed
    ''' frames whenever it is invalidated.
    ''' </summary>
    Private Sub picComp_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles picComp.Paint
        e.Graphics.DrawImage(mBmpCompBitmap, 0, 0)
    End Sub


End Class
