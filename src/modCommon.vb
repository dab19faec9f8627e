''' <summary>
''' Routines shared by the program's start and its toolbar: program info, the donation screen and
''' the exit.
''' </summary>
Module modCommon

    ''' <summary>The programs whose description InitializeProgramInfo can read.</summary>
    Friend Enum ProgramID
        DistCalc
    End Enum

    Friend MyVersion As String
    Friend MyDescription As String
    Friend MyCopyright As String

    ''' <summary>Character for each ASCII/IBM code from 0 to 255, filled by InitASCII.</summary>
    Friend ASCII(255) As String

    Friend Sub InitASCII()
        For I As Integer = 0 To 255
            ASCII(I) = Chr(I)
        Next
    End Sub

    ''' <summary>
    ''' Reads the version, description and copyright from this program's assembly. A non-empty
    ''' strDescription replaces the assembly's description.
    ''' </summary>
    Friend Sub InitializeProgramInfo(ByVal ID As ProgramID, ByVal strDescription As String)
        Dim Info As New ApplicationServices.AssemblyInfo(GetType(ProgramID).Assembly)
        MyVersion = Info.Version.ToString
        MyDescription = Info.Description
        MyCopyright = Info.Copyright
        If strDescription <> "" Then MyDescription = strDescription
    End Sub

    ''' <summary>
    ''' Shows the About form as the donation screen, if bDisplay is set; with bModal the start
    ''' waits until the user closes it.
    ''' </summary>
    Friend Sub DisplayDonationScreen(ByVal bDisplay As Boolean, ByVal bModal As Boolean)
        If Not bDisplay Then Exit Sub
        If bModal Then
            frmAboutWithDonations.ShowDialog()
        Else
            frmAboutWithDonations.Show()
        End If
    End Sub

    ''' <summary>
    ''' Closes every form, so that each one's FormClosing runs, and ends the program. With bConfirm
    ''' the user is asked first.
    ''' </summary>
    Friend Sub ExitProgram(ByVal bConfirm As Boolean)
        If bConfirm AndAlso MsgBox("Exit the program?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Application.Exit()
    End Sub

End Module
