' Sets up the main form of a symbol-building tool and turns user choices into a feature control
' frame string. Load fills a keyed collection of clsSymbol objects and the combo boxes, builds the
' off-screen bitmaps through the Activated handler, and then makes sure the two symbol fonts
' exist, closing the form if they don't. EnableControls reads the chosen symbol back from that
' collection and enables only the options it allows. btnCreateFCF_Click joins the enabled options
' into one string, boxes it, and hands it to CopyFeatureControlFrame, which copies it to the
' clipboard as a drawing or as text.
Imports System.IO

Partial Public Class FormMain
    Inherits Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CheckAndInstallFontIfNeeded(ByVal FontName As String)
        Dim FontPath As String
        Try
            If pfc Is Nothing Then pfc = New Drawing.Text.PrivateFontCollection
            FontPath = System.IO.Path.Combine(Application.StartupPath, FontName & ".ttf")
            ' AddFontResource's return value is only printed to the debug output and is not
            ' checked, so the family-name test below is what decides whether the user is warned.
            Debug.Print(AddFontResource(FontPath))
            ' Broadcasting WM_FONTCHANGE to HWND_BROADCAST tells the top-level windows that the
            ' set of available fonts has changed.
            Call SendMessage(HWND_BROADCAST, WM_FONTCHANGE, 0, 0)
            pfc.AddFontFile(FontPath)
            ' Loading the same file into a private collection checks that the family inside it
            ' really carries the expected name; the collection holds every font loaded so far.
            If Not Array.Exists(pfc.Families, Function(family) family.Name = FontName) Then
                MsgBox("The font: " & FontName & " could not be installed. It is required to run this program." & vbCrLf &
                          "Restart the program to try again, or try manually installing the font.", MsgBoxStyle.Exclamation, "Font Installation Alert")
            End If
        Catch ex As Exception
            ' FontPath is still Nothing if the exception came before the path was built, and then
            ' it adds nothing to the message.
            MsgBox("The font: " & FontName & " could not be installed. It is required to run this program." & vbCrLf &
                    "Restart the program to try again, or try manually installing the font." & vbCrLf &
                ex.Message & vbCrLf & FontPath, MsgBoxStyle.Exclamation, "Font Installation Alert")
        End Try
    End Sub

    Private Sub FormMain_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        On Error GoTo PROC_ERR

        ' The six bitmaps are built only while the flag is False, so later activations reuse them
        ' and the Graphics objects drawn into them.
        If mBitmapsCreated = False Then
            ' Passing the control's Graphics gives the bitmap that control's resolution, while the
            ' width and height give it the control's size.
            mBmpCompBitmap = New Bitmap(picComp.Width, picComp.Height, picComp.CreateGraphics)
            mgCompBitmap = Graphics.FromImage(mBmpCompBitmap)
            ClearBitMap(mBmpCompBitmap)

            mBmpPerUnitBitmap = New Bitmap(picPerUnit.Width, picPerUnit.Height, picPerUnit.CreateGraphics)
            mgPerUnitBitmap = Graphics.FromImage(mBmpPerUnitBitmap)
            ClearBitMap(mBmpPerUnitBitmap)

            mBmpJISBitmap = New Bitmap(picJIS.Width, picJIS.Height, picJIS.CreateGraphics)
            mgJISBitmap = Graphics.FromImage(mBmpJISBitmap)
            ClearBitMap(mBmpJISBitmap)

            mBmpSFBitmap = New Bitmap(picSurfaceFinish.Width, picSurfaceFinish.Height, picSurfaceFinish.CreateGraphics)
            mgSFBitmap = Graphics.FromImage(mBmpSFBitmap)
            ClearBitMap(mBmpSFBitmap)

            mBmpWeldBitmap = New Bitmap(picWeld.Width, picWeld.Height, picWeld.CreateGraphics)
            mgWeldBitmap = Graphics.FromImage(mBmpWeldBitmap)
            ClearBitMap(mBmpWeldBitmap)

            ' The frame bitmap takes its size from txtFeatureControlFrame, while its resolution
            ' comes from picFeatureControlFrame.
            mBmpFCFBitmap = New Bitmap(txtFeatureControlFrame.Width, txtFeatureControlFrame.Height,
                                       picFeatureControlFrame.CreateGraphics)
            mgFCFBitmap = Graphics.FromImage(mBmpFCFBitmap)
            ClearBitMap(mBmpFCFBitmap)
        End If
        mBitmapsCreated = True
        Exit Sub

PROC_ERR:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure FormMain_Activated of Form FormMain")
    End Sub

    ''' <summary>
    ''' Paints the whole bitmap white through a short-lived Graphics that the Using block disposes.
    ''' </summary>
    Private Sub ClearBitMap(ByRef Bmp As Bitmap)
        Using g = Graphics.FromImage(Bmp)
            g.FillRectangle(Brushes.White, New Rectangle(0, 0, Bmp.Width, Bmp.Height))
        End Using
    End Sub

    Private Sub FormMain_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        SetKeyStates()
    End Sub

    ''' <summary>
    ''' Gives the box a fresh white bitmap the size of the box. The old image is unhooked before it
    ''' is disposed, so the box never holds an image that has already been disposed.
    ''' </summary>
    Private Sub ClearPictureBox(ByRef PicBox As PictureBox)
        Dim bx As New Bitmap(PicBox.Width, PicBox.Height)
        Dim oldImage As Image = PicBox.Image
        PicBox.Image = Nothing
        oldImage?.Dispose()
        ClearBitMap(bx)
        PicBox.Image = bx
    End Sub

    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim symbol As clsSymbol
        Dim ctrl As Control
        Dim tpg As TabPage
        Dim i As Integer

        ' Mono paints the picture boxes before the first Activated, so the bitmaps are made here.
        Call FormMain_Activated(Me, EventArgs.Empty)
        Call ClearPictureBox(picComp)
        Call ClearPictureBox(picPerUnit)
        ' The collection is keyed by symbol name; EnableControls later finds a symbol by the name
        ' parsed out of the combo text.
        mColSymbols = New Collection

        symbol = New clsSymbol
        Call symbol.Define("ANGULARITY", "{²_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("CIRCULARITY", "{´_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("CONCENTRICITY", "{µ_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("CYLINDRICITY", "{³_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("FLATNESS", "{¸_")
        Call mColSymbols.Add(symbol, symbol.Name)
        With symbol
            ' Each list entry is the prefix, "} ", then the name. EnableControls takes everything
            ' after the first space as the key, so a name with spaces such as "PROFILE OF A
            ' SURFACE" still matches.
            cboPerUnitSymbol.Items.Add(.Prefix & "} " & .Name)
            cboPerUnitSymbol.Text = cboPerUnitSymbol.Items(0).ToString
        End With

        symbol = New clsSymbol
        Call symbol.Define("PARALLELISM", "{·_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("PERPENDICULARITY", "{¼_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("PROFILE OF A SURFACE", "{º_")
        ' The third argument places this item before position 1, at the front of the collection
        ' instead of the end.
        Call mColSymbols.Add(symbol, symbol.Name, 1)
        With symbol
            cboCompositeSymbol.Items.Add(.Prefix & "} " & .Name)
        End With

        symbol = New clsSymbol
        Call symbol.Define("POSITION", "{¿_")
        ' POSITION is also put in at the front, ahead of PROFILE OF A SURFACE. The final order is
        ' POSITION, PROFILE OF A SURFACE, then the other twelve symbols in the order they were
        ' added, so cboFCFSymbol lists POSITION first.
        Call mColSymbols.Add(symbol, symbol.Name, 1)
        With symbol
            cboCompositeSymbol.Items.Add(.Prefix & "} " & .Name)
            ' Rotates the list. [SURFACE, POSITION] becomes [SURFACE, POSITION, SURFACE] and then
            ' [POSITION, SURFACE], so POSITION is the default composite symbol.
            cboCompositeSymbol.Items.Add(cboCompositeSymbol.Items(0).ToString)
            cboCompositeSymbol.Items.RemoveAt(0)
            cboCompositeSymbol.Text = cboCompositeSymbol.Items(0).ToString
        End With

        symbol = New clsSymbol
        Call symbol.Define("PROFILE OF A LINE", "{¹_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("RUNOUT", "{½_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("STRAIGHTNESS", "{¶_")
        Call mColSymbols.Add(symbol, symbol.Name)
        With symbol
            cboPerUnitSymbol.Items.Add(.Prefix & "} " & .Name)
        End With

        symbol = New clsSymbol
        Call symbol.Define("SYMMETRY", "{»_")
        Call mColSymbols.Add(symbol, symbol.Name)

        symbol = New clsSymbol
        Call symbol.Define("TOTAL RUNOUT", "{¾_")
        Call mColSymbols.Add(symbol, symbol.Name)

        With cboFCFSymbol
            .Items.Clear()
            For Each symbol In mColSymbols
                .Items.Add(symbol.Prefix & "} " & symbol.Name)
            Next
            .Text = .Items(0)
            ' Setting the index raises SelectedIndexChanged, which calls EnableControls.
            .SelectedIndex = 0
        End With

        ' Only the direct children of each tab page and of gbxCompDatums are visited; combos
        ' inside nested containers are not filled here.
        For Each tpg In TabControlMain.TabPages
            For Each ctrl In tpg.Controls
                Call PopulateControl(ctrl)
            Next
        Next

        For Each ctrl In gbxCompDatums.Controls()
            Call PopulateControl(ctrl)
        Next

        With cboWeld
            .Items.Clear()
            ' Adds 38 single characters, one for each code from 174 to 211.
            For i = 174 To 211
                .Items.Add(ChrW(i))
                .SelectedIndex = 0
            Next
        End With

        With cboJIS
            .Items.Clear()
            .Items.Add("Ĕ")
            .Items.Add("ē")
            .Items.Add("ēē")
            .Items.Add("ēēē")
            .Items.Add("ēēēē")
            .SelectedIndex = 0
        End With
        With cboSF
            .Items.Clear()
            .Items.Add("i")
            .Items.Add("j")
            .Items.Add("k")
            ' Adds 7 two-character items, for codes 96 to 102, after the three single letters,
            ' giving 10 items in all.
            For i = 96 To 102
                .Items.Add("i" & Chr(i))
            Next
            .SelectedIndex = 0

        End With

        txtFeatureControlFrame.Font = New Drawing.Font(txtFeatureControlFrame.Font, FontStyle.Regular)

        Call EnableControls()
        Call SetKeyStates()
        Call CheckAndInstallFontIfNeeded("Y14.5-2018")
        Call CheckAndInstallFontIfNeeded("WeldSymbols")

        ' better check that the fonts are actually installed
        If New Drawing.Font("Y14.5-2018", 10).Name <> "Y14.5-2018" Or
           New Drawing.Font("WeldSymbols", 10).Name <> "WeldSymbols" Then
            Status("The program needs to be restarted")
            MsgBox("Some fonts may not have been installed. " &
                   "Restarting the program should resolve this issue." & vbCrLf &
                   "(Y14.5-2018.ttf & WeldSymbols.ttf)." &
                   "The Program will now close." & vbCrLf & vbCrLf &
                   "If the program does not appear to have the correct fonts after restarting, You can try installing it manually from:" & vbCrLf &
                   Application.StartupPath & vbCrLf &
                   "Rebooting the computer may also be required to fix the problem." & vbCrLf &
                   "The required fonts are also avaialbe at https://gdt-fonts.example or FontSpace.com", vbExclamation Or MsgBoxStyle.OkOnly, "Program Restart Required")
            ' Closing the form from inside Load ends the program before the form is ever shown.
            Me.Close()

        Else
            Status("Font(s) successfully installed")
        End If

    End Sub

    Private Sub PopulateControl(ByRef Ctrl As Control)
        ' TypeName returns the exact runtime class name, so only plain ComboBox instances match,
        ' not subclasses.
        If TypeName(Ctrl) = "ComboBox" Then
            With CType(Ctrl, ComboBox)
                ' The Tag set on each combo picks which list it gets; combos with any other Tag
                ' are left empty.
                Select Case Ctrl.Tag
                    Case "ModifierCombo"
                        With .Items
                            ' btnCreateFCF_Click uses only the trimmed first character of a
                            ' modifier item. The first item starts with a space, so it adds no
                            ' character to the frame.
                            .Add("  RFS")
                            .Add("Ì MMC")
                            .Add("Ë LMC")
                            .Add("Ñ RFS")
                        End With
                        .SelectedIndex = 0
                    Case "DatumCombo"
                        Dim a As Long
                        For a = 65 To 90
                            If Not (a = 73 Or a = 79 Or a = 81) Then ' Letters Not used I,O,Q
                                .Items.Add(Chr(a))
                            End If
                        Next
                        ' The trailing blank item lets a datum be left unset, and
                        ' ControlGetTextAndBar then adds nothing for it, not even the bar.
                        .Items.Add("")

                        If .Name Like "*Primary*" Then
                            ' Indices 0, 1 and 2 are A, B and C, because none of the first three
                            ' letters is skipped.
                            .SelectedIndex = 0
                        ElseIf .Name Like "*Secondary*" Then
                            .SelectedIndex = 1
                        ElseIf .Name Like "*Tertiary*" Then
                            .SelectedIndex = 2
                        End If
                End Select
            End With
        End If

    End Sub

    Private Sub SetKeyStates()
        ' The two status labels show as enabled while their lock key is on; this runs at Load and
        ' again after every key release on the form.
        tspStatusLabelCapsLock.Enabled = Control.IsKeyLocked(Keys.CapsLock)
        tspStatusLabelNumLock.Enabled = Control.IsKeyLocked(Keys.NumLock)


    End Sub

    Private Sub btnCreateFCF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateFCF.Click
        On Error GoTo PROC_ERR

        Dim s As String

        txtFeatureControlFrame.Text = ""

        ' Pieces are added in a fixed order: all-around, symbol, diameter, tolerance, tolerance
        ' modifier, free state, tangent plane, projected mark, projected length, then the three
        ' datums. Changing the order changes the frame that is drawn.
        s = GetCheckboxCharacter(chkAllAround)
        ' The first two characters of the selected item, the start of the listed prefix, are
        ' followed by "_|".
        s = s & cboFCFSymbol.Text.Substring(0, 2) & "_|"
        s = s & GetCheckboxCharacter(chkDiametric) &
            txtFCFTolerance.Text
        ' The modifier is added only when EnableControls has enabled cboModifierTol for a
        ' feature-of-size symbol.
        s = s & IIf(cboModifierTol.Enabled, Trim(cboModifierTol.Text.Substring(0, 1)), "")

        s = s & GetCheckboxCharacter(chkFreeState) &
            GetCheckboxCharacter(chkTangentPlane) &
            GetCheckboxCharacter(chkProjected)
        s = s & IIf(GetCheckboxCharacter(chkProjected) = "",
                "", ControlGetTextAndBar(txtProjectedLength, False))

        ' With datum A and the first modifier item, this adds "|A"; a blank datum adds nothing at
        ' all.
        s = s & ControlGetTextAndBar(cboDatumPrimary, True,
                                         Trim(cboModifierPrimary.Text.Substring(0, 1)) &
                    GetCheckboxCharacter(chkTranslatePrimary))
        s = s & ControlGetTextAndBar(cboDatumSecondary, True,
                                         Trim(cboModifierSecondary.Text.Substring(0, 1)) &
                    GetCheckboxCharacter(chkTranslateSecondary))
        s = s & ControlGetTextAndBar(cboDatumTertiary, True,
                                         Trim(cboModifierTertiary.Text.Substring(0, 1)) &
                    GetCheckboxCharacter(chkTranslateTertiary))
        s = s & "}"
        ' The statistical mark is added after BoxString, so it sits outside whatever SFBoxString
        ' returns for the frame text.
        txtFeatureControlFrame.Text = BoxString(s) & GetCheckboxCharacter(chkStatisticalTolerance)

        Call CopyFeatureControlFrame()

        Exit Sub

PROC_ERR:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure btnCreateFCF_Click of Form FormMain")
    End Sub

    ''' <summary>
    ''' The checkbox caption is the character to insert. A box that is checked but disabled adds
    ''' nothing, so stale ticks on options the symbol doesn't allow drop out.
    ''' </summary>
    Private Function GetCheckboxCharacter(chkBox As CheckBox) As String
        If chkBox.Enabled And chkBox.Checked Then
            Return chkBox.Text
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Returns "" for a disabled control or blank text. With StartBar it returns "|" plus the
    ''' trimmed text plus the suffix; without it, the trimmed text only, ignoring the suffix. On
    ''' Error Resume Next makes any error return "".
    ''' </summary>
    Private Function ControlGetTextAndBar(ByRef ctrl As Control, StartBar As Boolean, Optional Suffix As String = "") As String
        On Error Resume Next
        Dim s As String
        s = ""

        If ctrl.Enabled Then
            Dim t As String
            t = Trim(ctrl.Text)
            If t <> "" Then
                If StartBar Then
                    t = "|" & t & Suffix
                Else
                End If
            End If
            s = t
        Else
        End If
        Return s
    End Function

    Private Function BoxString(ByVal Text As String) As String
        BoxString = SFBoxString(Text)
    End Function

    Private Sub EnableControls()
        Dim symbol As clsSymbol
        Dim ctrl As Control
        Dim s As String

        On Error GoTo PROC_ERR

        ' This makes calls exit while the form is hidden, including the ones raised by the
        ' selection changes in Load.
        If Me.Visible = False Then Exit Sub

        ' The key is the text after the first space, trimmed. A key that is missing from the
        ' collection raises an error that ends up in the message box below.
        s = Trim(Mid(cboFCFSymbol.Text, InStr(1, cboFCFSymbol.Text, " ")))
        symbol = mColSymbols.Item(s)
        With symbol
            chkAllAround.Enabled = (.IsProfile())
            chkDiametric.Enabled = (.AllowDiametric())
            chkFreeState.Enabled = .AllowFreeState()
            cboModifierTol.Enabled = .FeatureOfSize()
            chkTangentPlane.Enabled = .AllowTangentPlane()
        End With

        ' Only controls on the frame tab whose AccessibleName is "FCF_Datum" follow the symbol's
        ' DatumRequired.
        For Each ctrl In TabControlMain.TabPages("tpgFeatureControlFrame").Controls
            If ctrl.AccessibleName = "FCF_Datum" Then
                ctrl.Enabled = symbol.DatumRequired
            End If
        Next

        chkProjected.Enabled = False
        If symbol.IsProfile() Then
            chkProjected.Enabled = True
            ' Because GetCheckboxCharacter emits the caption, changing Text here changes which
            ' character btnCreateFCF_Click puts in the frame.
            chkProjected.Text = ChrW(211)
            lblProjected.Text = "Unilateral Tolerance"

        Else
            chkProjected.Enabled = symbol.AllowProjection
            chkProjected.Text = ChrW(206)
            lblProjected.Text = "Projected Tolerance Zone"
        End If

        ' The length box is enabled and disabled together with its checkbox, so the length appears
        ' only when the mark can.
        txtProjectedLength.Enabled = chkProjected.Enabled

        Exit Sub

PROC_ERR:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure EnableControls of Form FormMain")
    End Sub

    Private Sub cboFCFSymbol_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFCFSymbol.SelectedIndexChanged
        Call EnableControls()
    End Sub

    Private Sub CopyFeatureControlFrame(Optional ClearOnly As Boolean = False)
        On Error GoTo PROC_ERR

        Dim g As Graphics
        Dim fontFCF As New Drawing.Font("Y14.5-2018", txtFeatureControlFrame.Font.Size, FontStyle.Regular)

        Dim fcfW As Integer
        Dim fcfH As Integer

        g = mgFCFBitmap
        ' Empty text leaves the bitmap, picture box and clipboard as they were.
        If txtFeatureControlFrame.Text.Length = 0 Then fontFCF.Dispose() : Exit Sub

        Dim b As New SolidBrush(txtFeatureControlFrame.ForeColor)

        ClearBitMap(mBmpFCFBitmap)
        ' The clipboard is cleared before either path runs, so it stays empty if neither radio
        ' button is checked.
        Clipboard.Clear()

        If rbtCopyBitmap.Checked Then
            ClearPictureBox(picFeatureControlFrame)
            picFeatureControlFrame.Refresh()
            Call ClearBitMap(mBmpFCFBitmap)
            mgFCFBitmap.Dispose()
            ' Builds a new Graphics on the shared frame bitmap and stores it back in mgFCFBitmap
            ' for later calls.
            mgFCFBitmap = Graphics.FromImage(mBmpFCFBitmap)
            g = mgFCFBitmap
            g.DrawString(txtFeatureControlFrame.Text, fontFCF, b, 0, 0)
            ' MeasureString returns Single values, and assigning them to Integer rounds them, so
            ' 123.6 becomes 124.
            fcfW = g.MeasureString(txtFeatureControlFrame.Text, fontFCF).Width
            fcfH = g.MeasureString(txtFeatureControlFrame.Text, fontFCF).Height
            ' The picture box and the measured size are handed to CopyBitmapToClipboard.
            Call CopyBitmapToClipboard(picFeatureControlFrame, fcfW, fcfH)
        ElseIf rbtCopyCharacters.Checked Then
            Clipboard.SetText(txtFeatureControlFrame.Text)
            Status("Characters map copied to clipboard")
        End If
        fontFCF.Dispose()
        b.Dispose()

        Exit Sub

PROC_ERR:
        MsgBox("Error " & Err.Number & " (" & Err.Description & ") in procedure CopyFeatureControlFrame of Form FormMain")
    End Sub

    Private Sub Status(ByVal Text As String)
        tspStatusLabelStatus.Text = Text
    End Sub


    Private Sub TabControlMain_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlMain.SelectedIndexChanged
        ' Tab indices 0 and 1 show the frame text and copy options; any later tab hides them.
        Dim isFCFAvailable As Boolean = TabControlMain.SelectedIndex <= 1
        rbtCopyBitmap.Visible = isFCFAvailable
        rbtCopyCharacters.Visible = isFCFAvailable
        lblFeatureControlFrame.Visible = isFCFAvailable
        txtFeatureControlFrame.Visible = isFCFAvailable
        chkBoxCharacters.Visible = isFCFAvailable
        Call Status("")

    End Sub

    ''' <summary>
    ''' Every symbol button shares this handler and inserts its own caption at the caret of the
    ''' frame text box.
    ''' </summary>
    Private Sub B1_Click(sender As Object, e As EventArgs) _
         Handles GridButton43.Click, GridButton52.Click, GridButton51.Click, GridButton50.Click, GridButton49.Click, GridButton48.Click, GridButton47.Click, GridButton46.Click, GridButton45.Click, GridButton44.Click,
                   GridButton89.Click, GridButton88.Click, GridButton87.Click, GridButton86.Click, GridButton85.Click, GridButton84.Click, GridButton83.Click, Button82.Click, Button78.Click, Button80.Click,
                   Button69.Click, Button68.Click, Button67.Click, Button66.Click, Button65.Click, Button64.Click, Button63.Click, Button62.Click, Button61.Click, Button60.Click,
                   Button59.Click, Button58.Click, Button57.Click, Button56.Click, Button55.Click, Button54.Click, Button53.Click, Button103.Click, Button102.Click, Button101.Click,
                   Button100.Click, Button99.Click, Button98.Click, Button97.Click, Button96.Click, Button95.Click, Button94.Click, Button93.Click, Button92.Click, Button91.Click,
                   Button90.Click, Button109.Click, Button108.Click, Button107.Click, Button106.Click, Button105.Click, Button104.Click, Button33.Click, Button32.Click, Button31.Click,
                   Button30.Click, Button29.Click, Button41.Click, Button35.Click, Button34.Click, Button42.Click, Button40.Click, Button39.Click, Button38.Click, Button37.Click,
                   Button36.Click, Button76.Click, Button75.Click, Button74.Click, Button28.Click, Button27.Click, Button26.Click, Button24.Click, Button25.Click, Button23.Click,
                   Button22.Click, Button21.Click, Button20.Click, Button19.Click, Button18.Click, Button17.Click, Button16.Click, Button15.Click, Button79.Click, Button81.Click,
                   Button73.Click, Button72.Click, Button71.Click, Button70.Click, Button14.Click, Button13.Click, Button12.Click, Button10.Click, Button11.Click, Button9.Click,
                   Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, Button1.Click, Button77.Click
        Dim i As Integer
        Dim s As String


        With txtFeatureControlFrame
            i = .SelectionStart
            ' A selection is removed first, so the inserted text replaces it. With "ABCD", start 1
            ' and length 2, the text becomes "AD", inserting "x" gives "AxD", and the caret ends
            ' at 2.
            If .SelectionLength > 0 Then .Text = .Text.Remove(.SelectionStart, .SelectionLength)
            ' A caption shows a literal ampersand as "&&", because a single "&" marks a mnemonic,
            ' so the doubled form is turned back into one character before it is inserted.
            s = Replace(sender.text, "&&", "&")
            .Text = .Text.Insert(i, s)
            .Focus()
            .SelectionStart = i + s.Length
            .SelectionLength = 0
        End With


    End Sub

    Private Sub btnClearFCF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFCF.Click
        ' Only the text is cleared; the frame bitmap and the clipboard keep their previous
        ' contents.
        Me.txtFeatureControlFrame.Text = ""
    End Sub

    Private Sub btnCopyFCF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyFCF.Click
        Call CopyFeatureControlFrame()
    End Sub

    Private Sub btnCharMap_Click(sender As Object, e As EventArgs) Handles btnCharMap.Click


        With FormCharacters
            .BoxCharacters = chkBoxCharacters.Checked
            Call .ShowDialog()
        End With
        ' The characters picked in the dialog are added at the end of the text, not at the caret
        ' position.
        txtFeatureControlFrame.Text = txtFeatureControlFrame.Text & FormCharacters.SelectedCharacters
        ' Setting the default instance to Nothing disposes it, so the next use creates a fresh
        ' dialog.
        FormCharacters = Nothing
    End Sub
End Class
