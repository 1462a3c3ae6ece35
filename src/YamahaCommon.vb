Public Class YamahaCommon

    ' The extensions of Yamaha style files, lower case and without the dot, as Form1.check compares them.
    Public Shared ReadOnly exts As String() = {"sty", "prs", "bcs", "sst", "fps", "pst", "pcs"}

End Class
