''' <summary>
''' Fills the version label with a fixed version string when the form loads.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "v0.9.2 (2/24/16)"
    End Sub
End Class
