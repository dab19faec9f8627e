''' <summary>
''' The splash screen shown while the main form loads. The main form's Load closes it at its end;
''' tmrSplash closes it after intSeconds if nothing has done so before.
''' </summary>
Public Class frmSplash

    ''' <summary>
    ''' Fills in the program's details and shows the splash. A modeless splash returns at once, so
    ''' the caller goes on loading while it shows; a modal one returns when the timer closes it.
    ''' </summary>
    Friend Sub Display(ByVal strProgramName As String, ByVal strVersion As String, _
                       ByVal strDescription As String, ByVal strCopyright As String, _
                       ByVal intSeconds As Integer, ByVal bModal As Boolean, ByVal bTopMost As Boolean)
        Me.lblProgramName.Text = strProgramName
        Me.lblVersion.Text = "Version " & strVersion
        Me.lblDescription.Text = strDescription
        Me.lblCopyright.Text = strCopyright
        Me.TopMost = bTopMost
        Me.tmrSplash.Interval = 1000 * intSeconds
        Me.tmrSplash.Enabled = True
        If bModal Then
            Me.ShowDialog()
        Else
            Me.Show()
            Application.DoEvents()    'Paint now, as the caller keeps the message loop busy
        End If
    End Sub

    Private Sub tmrSplash_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrSplash.Tick
        Me.Close()
    End Sub

End Class
