''' <summary>
''' Character map: shows the characters of the "Y14.5-2018" font as buttons. Each one picked is
''' added to SelectedCharacters, boxed when BoxCharacters is set; closing the dialog returns them.
''' </summary>
Public Class FormCharacters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character_Click reads this on every click, so setting it after construction still affects
    ''' later picks.
    ''' </summary>
    Public BoxCharacters As Boolean
    Public SelectedCharacters As String = ""

    Friend WithEvents pnlCharacters As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtSelected As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.Button

    Public Sub New()
        Dim btn As Button
        Dim i As Integer

        Me.pnlCharacters = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtSelected = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()

        Me.pnlCharacters.AutoScroll = True
        Me.pnlCharacters.Location = New System.Drawing.Point(8, 8)
        Me.pnlCharacters.Size = New System.Drawing.Size(776, 440)
        ' Printable codes of the font, without the control and non-breaking range 127 to 160.
        For i = 33 To 383
            ' Codes 33 to 126 and 161 to 383 pass, giving 94 + 223 = 317 buttons.
            If i < 127 Or i > 160 Then
                btn = New Button()
                btn.Size = New System.Drawing.Size(40, 40)
                ' Without this, code 38 (&) would be treated as an access-key marker instead of
                ' being shown.
                btn.UseMnemonic = False
                btn.Text = ChrW(i)
                AddHandler btn.Click, AddressOf Character_Click
                Me.pnlCharacters.Controls.Add(btn)
            End If
        Next

        Me.txtSelected.Location = New System.Drawing.Point(8, 460)
        Me.txtSelected.ReadOnly = True
        Me.txtSelected.Size = New System.Drawing.Size(620, 30)
        ' Clicking OK closes the dialog and makes ShowDialog return OK. Because this button is
        ' also the AcceptButton, Enter does the same.
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(644, 456)
        Me.btnClose.Size = New System.Drawing.Size(140, 34)
        Me.btnClose.Text = "OK"

        Me.AcceptButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(792, 500)
        Me.Controls.Add(Me.pnlCharacters)
        Me.Controls.Add(Me.txtSelected)
        Me.Controls.Add(Me.btnClose)
        ' Child controls without their own font inherit this one, so the buttons and the text box
        ' render in the symbol font.
        Me.Font = New System.Drawing.Font("Y14.5-2018", 14.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Character Map"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private Sub Character_Click(sender As Object, e As EventArgs)
        ' IIf evaluates both arms, so SFBoxString runs even when BoxCharacters is False. Picks are
        ' only appended, never removed.
        SelectedCharacters &= IIf(BoxCharacters, SFBoxString(sender.Text), sender.Text)
        txtSelected.Text = SelectedCharacters
    End Sub
End Class
