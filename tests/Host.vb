Imports System.Threading

''' <summary>
''' Runs a test on a thread of its own with a shown FormMain, as the program's start shows it, and
''' answers the modal dialogs that a test opens.
''' </summary>
Friend Module Host

    Sub WithForm(test As Action(Of FormMain))
        Dim failure As Exception = Nothing
        ' The program finds its fonts beside the running exe, which under dotnet test is the test
        ' host's, so they are put there as an install would.
        For Each font In {"Y14.5-2018.ttf", "WeldSymbols.ttf"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, font), IO.Path.Combine(Application.StartupPath, font), True)
        Next
        Dim ui As New Thread(
            Sub()
                Dim form As New FormMain()
                Try
                    form.Show()
                    Application.DoEvents()
                    test(form)
                Catch ex As Exception
                    failure = ex
                Finally
                    form.Dispose()
                End Try
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Runs answer on the first open form whose type name is typeName, once it shows.</summary>
    Sub WhenShown(typeName As String, answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms
                    If open.GetType().Name = typeName AndAlso open.Visible Then
                        timer.Stop()
                        answer(open)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Function
End Module

Friend Module Clip
    Function ClipboardPng() As Bitmap
        Return New Bitmap(CType(Clipboard.GetData("PNG"), IO.Stream))
    End Function

    Function ClipboardBytes(format As String) As Byte()
        Return CType(Clipboard.GetData(format), IO.MemoryStream).ToArray()
    End Function

    Function HasInk(image As Bitmap, Optional ink As Func(Of Color, Boolean) = Nothing) As Boolean
        For x = 0 To image.Width - 1
            For y = 0 To image.Height - 1
                Dim pixel = image.GetPixel(x, y)
                If pixel.A > 0 AndAlso If(ink Is Nothing, pixel.GetBrightness() < 0.5, ink(pixel)) Then Return True
            Next
        Next
        Return False
    End Function

    Sub Click(check As CheckBox)
        CallPrivate(check, "OnClick", EventArgs.Empty)
    End Sub
End Module
