''' <summary>
''' Fills the about dialog's title, version and description from the application's product name and
''' version when it loads, and opens the link label's text with the shell when the link is clicked.
''' </summary>
Public Class FormAbout
    Private Sub FormAbout_Load(sender As System.Object, _
                               e As System.EventArgs) _
                               Handles MyBase.Load

        Me.Text = System.Windows.Forms.Application.ProductName
        lblVersion.Text = "Version " & System.Windows.Forms.Application.ProductVersion
        lblDescription.Text = _
            System.Windows.Forms.Application.ProductName & " " & System.Windows.Forms.Application.ProductVersion & " " & "Feature Control Frame Generator" & vbCrLf & _
            "Created by: Alex Morgan" & vbCrLf & _
            "CopyRight© 2012 - 2015 - Public Domain: Reproduction and distribution of this program and " & vbCrLf & _
            "the included fonts, is encouraged."

        ' Adds a link spanning the whole label text only when the label has none, so an existing
        ' link is kept.
        If LinkLabel.Links.Count = 0 Then
            LinkLabel.Links.Add(0, LinkLabel.Text.Length, LinkLabel.Text)
        End If

    End Sub

    Private Sub LinkLabel_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
        Handles LinkLabel.LinkClicked
        ' The label text itself is opened, so it must be a URL or path the shell can open.
        System.Diagnostics.Process.Start(LinkLabel.Text)
    End Sub
End Class
