''' <summary>
''' About window: the program's name and version. Opened from Help > About.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Name and version come from the assembly, set in DralaVel.vbproj.
        lblName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub
End Class
