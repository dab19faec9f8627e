Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the main form as a user would: starts it, types into its boxes, clicks its controls and
''' runs its timer, and closes each modal dialog that it opens once that dialog is idle.
''' </summary>
Friend Module FormDriver

    ''' <summary>Every modal dialog that was open while a test ran, in the order they closed.</summary>
    Friend ReadOnly Dialogs As New List(Of Form)

    Friend ReadOnly Property Settings As projDistanceCalculator.My.MySettings
        Get
            Return projDistanceCalculator.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Puts every setting back to its default, then starts the main form.</summary>
    Friend Function StartForm(Optional ByVal Units As String = "mi") As frmDistanceCalculator
        Settings.Units = Units
        Settings.UseHome = False
        Settings.HomeLatitude = -999
        Settings.HomeLongitude = -999
        Settings.WindowPosition = New Point(0, 0)
        Settings.Save()
        Return StartFormAsSaved()
    End Function

    ''' <summary>Starts the main form with the settings as they are saved.</summary>
    Friend Function StartFormAsSaved() As frmDistanceCalculator
        RemoveHandler Application.Idle, AddressOf CloseDialogs
        AddHandler Application.Idle, AddressOf CloseDialogs
        Dialogs.Clear()
        Dim f As New frmDistanceCalculator
        f.Show()    'Raises Load, as Application.Run does
        Return f
    End Function

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Dialogs.Add(f)
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Calls a control's protected OnEvent method, which raises the event.</summary>
    Friend Sub Raise(ByVal Target As Object, ByVal OnEvent As String, ByVal e As EventArgs)
        Target.GetType().GetMethod(OnEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {e})
    End Sub

    ''' <summary>Leaves strText in the box, as typed, and raises the KeyUp of its last key.</summary>
    Friend Sub Type(ByVal Box As TextBox, ByVal strText As String)
        Box.Text = strText
        Raise(Box, "OnKeyUp", New KeyEventArgs(Keys.None))
    End Sub

    Friend Sub Tick(ByVal f As frmDistanceCalculator)
        Raise(f.tmrMain, "OnTick", EventArgs.Empty)
    End Sub

    Friend Sub MouseDown(ByVal Pic As PictureBox, ByVal Button As MouseButtons)
        Raise(Pic, "OnMouseDown", New MouseEventArgs(Button, 1, 5, 5, 0))
    End Sub

    ''' <summary>The character that a key leaves in the box, or Nothing when the box refuses it.</summary>
    Friend Function KeyPress(ByVal Box As TextBox, ByVal Key As Char) As Char
        Dim e As New KeyPressEventArgs(Key)
        Raise(Box, "OnKeyPress", e)
        Return If(e.Handled, Nothing, e.KeyChar)
    End Function

    Friend Sub SetField(ByVal f As frmDistanceCalculator, ByVal Name As String, ByVal Value As Object)
        GetType(frmDistanceCalculator).GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, Value)
    End Sub

    ''' <summary>The saved settings as a new run of the program reads them.</summary>
    Friend Function FreshSettings() As projDistanceCalculator.My.MySettings
        Return New projDistanceCalculator.My.MySettings()
    End Function

End Module
