''' <summary>
''' The About form, also shown at the start as the donation screen. It shows the program info that
''' InitializeProgramInfo read.
''' </summary>
Public Class frmAboutWithDonations

    Private Sub frmAboutWithDonations_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.lblVersion.Text = "Version " & MyVersion
        Me.lblDescription.Text = MyDescription
        Me.lblCopyright.Text = MyCopyright
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
