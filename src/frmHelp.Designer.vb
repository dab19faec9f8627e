<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtHelp
        '
        Me.txtHelp.Location = New System.Drawing.Point(12, 12)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(460, 300)
        Me.txtHelp.TabStop = False
        Me.txtHelp.Text = "Each panel holds one location, the starting and the ending one, in three views: decimal degrees (Latitude, Longitude), degrees-minutes-seconds (deg, min, sec) and the Maidenhead locator. Typing in any view updates the other two." & vbCrLf & vbCrLf & _
            "The number boxes take no minus sign. The North/South and East/West buttons give the hemisphere: a click flips the hemisphere of the value shown and redraws all three views." & vbCrLf & vbCrLf & _
            "A locator has 4 or 6 characters, such as FN31 or FN31pr; its letters are upper- or lower-cased as you type. While a locator is invalid or incomplete its box is pink and the number boxes are empty." & vbCrLf & vbCrLf & _
            "The short- and long-path distance and bearing show once both locators are valid." & vbCrLf & vbCrLf & _
            "Home icon: a left-click fills that panel from the saved home location; a right-click saves that panel's location as home (""Home Location Saved"" shows for a few seconds)." & vbCrLf & vbCrLf & _
            "Home button: once a home is saved, turns on or off whether the program starts with the home as the starting location (green: on, silver: off, yellow: no home saved)." & vbCrLf & vbCrLf & _
            "Miles/Kilometers: the unit of the distances. The choice and the window position are kept for the next start."
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(397, 322)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.Text = "Close"
        '
        'frmHelp
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 355)
        Me.Controls.Add(Me.txtHelp)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Distance Calculator Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHelp As TextBox
    Friend WithEvents btnClose As Button
End Class
