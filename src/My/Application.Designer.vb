Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Y14._5_GDT.FormMain
        End Sub

    End Class

End Namespace
