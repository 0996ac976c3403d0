' Pads text for a box-symbol font: each character is followed by one filler character chosen by
' comparing its measured width, in a 24-point bold font, against the widths of ":", "0" and "W".
' Characters in the listed set are copied without filler.
Option Explicit On

Module modStandard
    Public Function SFBoxString(ByVal Text As String) As String
        Dim I As Long
        Dim ST As String

        Dim B As Bitmap
        ' The bitmap is never drawn on; it only supplies a Graphics object for measuring.
        B = New Bitmap(100, 100)
        Dim fmNormal = New System.Drawing.Font("Y14.5-2009", 24, Drawing.FontStyle.Bold)
        Dim grBitmap As Graphics = Graphics.FromImage(B)

        Dim SF1 As New System.Drawing.SizeF
        Dim SF0 As New System.Drawing.SizeF
        Dim SF2 As New System.Drawing.SizeF

        ' Empty input returns an empty string, and the three objects are still disposed.
        If Len(Text) = 0 Then
            SFBoxString = ""
            grBitmap.Dispose()
            B.Dispose()
            fmNormal.Dispose()
            Exit Function
        End If
        SF1 = grBitmap.MeasureString("W", fmNormal)
        SF0 = grBitmap.MeasureString("0", fmNormal)
        SF2 = grBitmap.MeasureString(":", fmNormal)

        ST = ""
        For I = 1 To Len(Text)
            Select Case Mid(Text, I, 1)
                Case "Þ", "è", "{", "|", "¤", "_", "`", "}", "~"
                    'Scan for the allowed square box symbols in Y14.5_Symbols Font
                    'code needs to be revised if the font file format is changed
                    ST = ST & Mid(Text, I, 1)
                Case Else
                    ' The first match wins, so tests run from narrowest to widest. A character no
                    ' wider than ":" gets "\", one wider than "0" but not "W" gets "_", and
                    ' anything wider than "W" gets "~".
                    If grBitmap.MeasureString(Mid(Text, I, 1), fmNormal).Width <= SF2.Width Then
                        ST = ST & Mid(Text, I, 1) & "\"
                    ElseIf grBitmap.MeasureString(Mid(Text, I, 1), fmNormal).Width <= SF0.Width Then
                        ST = ST & Mid(Text, I, 1) & "`"
                    ElseIf grBitmap.MeasureString(Mid(Text, I, 1), fmNormal).Width <= SF1.Width Then
                        ST = ST & Mid(Text, I, 1) & "_"
                    Else
                        ST = ST & Mid(Text, I, 1) & "~"
                    End If
            End Select
        Next I
        grBitmap.Dispose()
        B.Dispose()
        fmNormal.Dispose()

        SFBoxString = ST
    End Function
End Module
