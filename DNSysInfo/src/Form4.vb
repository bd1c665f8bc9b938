''' <summary>
''' About: the product's name and version.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About QUANEDEX Sys Info"
        ' The label shows the running assembly's product version, the same value Form3 puts in its
        ' title bar.
        Label2.Text = "Version " & Application.ProductVersion
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
