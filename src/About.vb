Public Class About

    Public Sub New(ByVal version As String, ByVal copyright As String, ByVal mail As String, ByVal hp As String, ByVal f As Single)
        InitializeComponent()
        Label2.Text = "Version " & version
        Label3.Text = copyright
        LinkLabel1.Text = mail
        LinkLabel2.Text = hp
        ScaleBox(Me, f)
    End Sub

    ' Grows a box and its controls' fonts by the View factor f, as Form1's mainScale and ScaleUI do
    ' for the main window.
    Friend Shared Sub ScaleBox(ByVal box As Form, ByVal f As Single)
        box.Scale(New System.Drawing.SizeF(f, f))
        For Each ctrl As Control In box.Controls
            ctrl.Font = New System.Drawing.Font(ctrl.Font.Name, f * ctrl.Font.Size, ctrl.Font.Style)
        Next
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked, LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(CType(sender, LinkLabel).Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

End Class
