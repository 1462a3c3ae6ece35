Namespace My

    ' Names Form1 as the start form; the compiler's My.Application supplies Main.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.StyleFormatFinder.Form1
        End Sub

    End Class

End Namespace
