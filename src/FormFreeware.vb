''' <summary>
''' Small dialog form whose button closes it and whose link label, when clicked, is marked visited
''' and hands a fixed web address to Process.Start.
''' </summary>
Public Class FormFreeware

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Setting this before Process.Start means the link shows as visited even if starting the
        ' address throws.
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.datesite.example/sillydates")
    End Sub

End Class
