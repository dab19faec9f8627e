''' <summary>
''' The Help form: how to use the calculator, as plain text.
''' </summary>
Public Class frmHelp

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
