' Runs a two-point calculator window where each point can be entered as decimal degrees, as
' separate degree, minute and second boxes, or as a Maidenhead locator. Each key release writes
' the entry into StartingLocation or EndingLocation, calls one of that structure's Update methods,
' and redraws the other entry forms from it. The hemisphere lives only in the North/South and
' East/West button captions, so the boxes hold magnitudes and the handlers apply the sign. Every
' edit only sets DataChanged, and tmrMain_Tick is the one place that calls Calculate, and only
' when both locator boxes hold a valid locator. Units, home position, the use-home option and the
' window position are kept in My.Settings and saved as soon as they change.
Option Explicit On

Imports System.Math

''' <summary>
''' The form keeps all working state in the fields below and in its own controls, and hands the two
''' Location structures to Calculate and to the locator routines it calls by name.
''' </summary>
Public Class frmDistanceCalculator
#Region "Class-Level Declarations"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Class-Level Declarations
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Dim StartingLocation As strucLocation
    ''' <summary>
    ''' StartingLocation and EndingLocation are the working copy of each point: handlers write typed
    ''' values here, call an Update method, then redraw the other boxes from these structures rather
    ''' than from the text.
    ''' </summary>
    Dim EndingLocation As strucLocation
    ''' <summary>
    ''' ShortPath and LongPath are passed to Calculate in tmrMain_Tick and read only there, right
    ''' after a call that returns True, to fill the distance and bearing labels.
    ''' </summary>
    Dim ShortPath As strucPath
    Dim LongPath As strucPath
    ''' <summary>
    ''' Handlers only ever set this flag; tmrMain_Tick clears it after each attempt, so several
    ''' keystrokes between two ticks lead to a single recalculation.
    ''' </summary>
    Dim DataChanged As Boolean = True     'True forces initial recalculate
    ''' <summary>
    ''' One timestamp serves both home-saved labels, so a second save restarts the three-second
    ''' window for whichever label is still visible.
    ''' </summary>
    Dim MsgStartTime As Date    'For temporary display of "home saved" messages
#End Region


#Region "Form Event Procedures"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Form Event Procedures
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Private Sub frmDistanceCalculator_FormClosing(ByVal sender As Object, _
                                                  ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                                  Handles MyBase.FormClosing
        'Save window location if window state is normal (not minimized/maximized)
        If Me.WindowState = FormWindowState.Normal Then
            ' Only a normal-state position is stored, so a minimized or maximized placement is
            ' never restored by Load; Save writes the setting at once so it survives the close.
            My.Settings.WindowPosition = Me.Location
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' The order of setup matters: units and the home position are applied before the timer is
    ''' enabled at the very end, so the first tick, which the initial DataChanged value forces into
    ''' a recalculation, already sees the restored locators and unit labels.
    ''' </summary>
    Private Sub frmDistanceCalculator_Load(ByVal sender As Object, ByVal e As EventArgs) _
                                           Handles MyBase.Load
        'Initialize program
        Call InitASCII()    'define ASCII/IBM character codes, for later use 
        Call InitializeProgramInfo(ProgramID.DistCalc, "")      'Retrieve program description info

        'Display the donation screen
        Call DisplayDonationScreen(True, True)
        'Display splash screen always (even if donation screen is *never* displayed)
        Call frmSplash.Display("Distance Calculator", MyVersion, MyDescription, MyCopyright, 1, False, True)

        '----------
        'Set unit defaults for Miles/Kilometers selection
        Select Case My.Settings.Units
            ' The stored Units string sets both the highlighted toolstrip button and the unit
            ' labels; tmrMain_Tick reads the same setting to pick miles or kilometers, so labels
            ' and figures agree only while the two stay in step.
            Case "km"   'Kilometers
                Me.tsbtnKilometers.BackColor = Color.LightGreen
                Me.tsbtnMiles.BackColor = Color.Silver
                Me.lblUnits_Short.Text = "km"   'Default = kilometers
                Me.lblUnits_Long.Text = "km"
            Case "mi"   'Miles
                Me.tsbtnKilometers.BackColor = Color.Silver
                Me.tsbtnMiles.BackColor = Color.LightGreen
                Me.lblUnits_Short.Text = "mi"   'Default = miles
                Me.lblUnits_Long.Text = "mi"
            ' Any stored value other than "km" or "mi" lands here and is shown as miles. Rewriting
            ' and saving the setting matters because tmrMain_Tick tests only for "mi" and would
            ' otherwise show kilometer figures under "mi" labels.
            Case Else   'Catch-all: In case the above condition should arise
                Me.tsbtnKilometers.BackColor = Color.Silver
                Me.tsbtnMiles.BackColor = Color.LightGreen
                Me.lblUnits_Short.Text = "mi"   'Default = miles
                Me.lblUnits_Long.Text = "mi"
                'Rewrite setting to 'mi'
                My.Settings.Units = "mi"
                My.Settings.Save()
        End Select   '-- Miles/Kilometers

        'Display starting location values/Maidenhead Locator, based on home 
        'location, if available and optioned by the user
        If HaveHomeLocation() And My.Settings.UseHome Then  'Display home, if available
            ' VB And evaluates both sides, and the point is filled only when a home exists and the
            ' use-home option is on. The home is entered as degrees, UpdateFromDegrees derives the
            ' rest, and all three box groups are redrawn so the locator box holds text for the
            ' first tick to validate.
            StartingLocation.LatitudeDegrees = My.Settings.HomeLatitude
            StartingLocation.LongitudeDegrees = My.Settings.HomeLongitude
            StartingLocation.UpdateFromDegrees()
            DisplayStartingDegrees()
            DisplayStartingDMS()
            txtStartingLocator.Text = StartingLocation.Locator
        End If

        'Initialize labels used to indicate saved home location
        Me.lblHomeSaved_Starting.Visible = False
        Me.lblHomeSaved_Ending.Visible = False

        'Position window based on user settings
        Me.Location = My.Settings.WindowPosition

        'Display program name, version, and author info in title bar
        Me.Text = "Distance, Bearing, & Maidenhead Locator Calculator by FENVEVIK (v" & MyVersion & ")"

        'Close splash screen
        frmSplash.Close()

        'Turn ON main timer
        Me.tmrMain.Enabled = True
    End Sub
#End Region


#Region "Control Click Event Procedures"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Control Click Event Procedures
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Private Sub btnEndingEW_Click(sender As Object, e As EventArgs) Handles btnEndingEW.Click
        ' The press flips the caption and forces the stored longitude's sign to match it through
        ' Abs: 75.5 becomes -75.5 on switching to West and 75.5 again on the next press, while a
        ' longitude of 0 stays 0.
        If (Me.btnEndingEW.Text = "East") Then
            Me.btnEndingEW.Text = "West"
            EndingLocation.LongitudeDegrees = -1 * Abs(EndingLocation.LongitudeDegrees)
        Else
            Me.btnEndingEW.Text = "East"
            EndingLocation.LongitudeDegrees = Abs(EndingLocation.LongitudeDegrees)
        End If
        ' The sign change must pass through UpdateFromDegrees before redisplay, because the DMS
        ' boxes are drawn from the structure's DMS fields and the locator box from its Locator
        ' value.
        EndingLocation.UpdateFromDegrees()
        DisplayEndingDegrees()
        DisplayEndingDMS()
        txtEndingLocator.Text = EndingLocation.Locator
        ' Only the flag is set; distance and bearing labels change on the next timer tick.
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Same flip as the East/West button, applied to latitude: 33.9 under North becomes -33.9 on
    ''' switching to South.
    ''' </summary>
    Private Sub btnEndingNS_Click(sender As Object, e As EventArgs) Handles btnEndingNS.Click
        If (Me.btnEndingNS.Text = "North") Then
            Me.btnEndingNS.Text = "South"
            EndingLocation.LatitudeDegrees = -1 * Abs(EndingLocation.LatitudeDegrees)
        Else
            Me.btnEndingNS.Text = "North"
            EndingLocation.LatitudeDegrees = Abs(EndingLocation.LatitudeDegrees)
        End If
        EndingLocation.UpdateFromDegrees()
        DisplayEndingDegrees()
        DisplayEndingDMS()
        txtEndingLocator.Text = EndingLocation.Locator
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Mirror of the ending East/West handler for the starting point, with the same Abs sign rule
    ''' and the same redraw order.
    ''' </summary>
    Private Sub btnStartingEW_Click(sender As Object, e As EventArgs) Handles btnStartingEW.Click
        If (Me.btnStartingEW.Text = "East") Then
            Me.btnStartingEW.Text = "West"
            StartingLocation.LongitudeDegrees = -1 * Abs(StartingLocation.LongitudeDegrees)
        Else
            Me.btnStartingEW.Text = "East"
            StartingLocation.LongitudeDegrees = Abs(StartingLocation.LongitudeDegrees)
        End If
        StartingLocation.UpdateFromDegrees()
        DisplayStartingDegrees()
        DisplayStartingDMS()
        txtStartingLocator.Text = StartingLocation.Locator
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Mirror of the ending North/South handler; a latitude of 0 keeps its value and only the
    ''' caption changes.
    ''' </summary>
    Private Sub btnStartingNS_Click(sender As Object, _
                                    e As EventArgs) Handles btnStartingNS.Click
        If (Me.btnStartingNS.Text = "North") Then
            Me.btnStartingNS.Text = "South"
            StartingLocation.LatitudeDegrees = -1 * Abs(StartingLocation.LatitudeDegrees)
        Else
            Me.btnStartingNS.Text = "North"
            StartingLocation.LatitudeDegrees = Abs(StartingLocation.LatitudeDegrees)
        End If
        StartingLocation.UpdateFromDegrees()
        DisplayStartingDegrees()
        DisplayStartingDMS()
        txtStartingLocator.Text = StartingLocation.Locator
        DataChanged = True
    End Sub
#End Region


#Region "Control Event Procedures"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Control Event Procedures
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Private Sub tmrMain_Tick(ByVal sender As Object, ByVal e As EventArgs) _
                             Handles tmrMain.Tick
        ' Select Case True runs the first Case whose expression is True, so with one Case it acts
        ' as an If. A label hides on the first tick more than three seconds after MsgStartTime, so
        ' it stays up three seconds plus up to one timer interval.
        Select Case True
            Case lblHomeSaved_Ending.Visible = True And _
                Now > DateAdd(DateInterval.Second, 3, MsgStartTime)
                lblHomeSaved_Ending.Visible = False
        End Select
        ' Uses the same shared MsgStartTime: after saves at t=0 on the ending side and t=2 on the
        ' starting side, both labels disappear together on the first tick after t=5.
        Select Case True
            Case lblHomeSaved_Starting.Visible = True And _
                Now > DateAdd(DateInterval.Second, 3, MsgStartTime)
                lblHomeSaved_Starting.Visible = False
        End Select

        'Set color of "Use Home" button based on whether program has stored
        '  home location and whether it has been optioned by the user
        Select Case True
            ' Order decides the color: with no home stored the button is yellow whatever UseHome
            ' holds. Because this runs every tick, it also repaints the button after
            ' tsbtnUseHome_Click and after a right-click stores the first home.
            Case Not HaveHomeLocation()
                Me.tsbtnUseHome.BackColor = Color.Yellow
            Case My.Settings.UseHome = True
                Me.tsbtnUseHome.BackColor = Color.LightGreen
            Case Else
                Me.tsbtnUseHome.BackColor = Color.Silver
        End Select

        'Set background color of txtbox based on locator validity
        Select Case True
            ' Pink marks locator text that IsValidLocator rejects. This runs every tick, outside
            ' the DataChanged test, so the colors follow typing even when no recalculation is due.
            Case IsValidLocator(Me.txtStartingLocator.Text)
                Me.txtStartingLocator.BackColor = Color.White
            Case Else
                Me.txtStartingLocator.BackColor = Color.LightPink
        End Select
        Select Case True
            Case IsValidLocator(Me.txtEndingLocator.Text)
                Me.txtEndingLocator.BackColor = Color.White
            Case Else
                Me.txtEndingLocator.BackColor = Color.LightPink
        End Select

        'Assign values in the textboxes to working variables, only when values have changed
        If DataChanged Then     'Recalculation only if data has been input/modified
            'Clear out short/long results areas (in case of invalid data)
            Me.lblDistance_Short.Text = ""
            Me.lblDistance_Long.Text = ""
            Me.lblBearing_Short.Text = ""
            Me.lblBearing_Long.Text = ""

            'Compute/display distances if both locators valid
            Select Case True
                ' Validity is judged from the two locator text boxes only, while Calculate
                ' receives the Location structures, which every entry handler updates before it
                ' reads or rewrites its locator box.
                Case (IsValidLocator(Me.txtStartingLocator.Text) And _
                    IsValidLocator(Me.txtEndingLocator.Text))
                    'Do calculation
                    If Calculate(StartingLocation, EndingLocation, _
                                 ShortPath, LongPath, "") Then
                        'Successful Calculation
                        If (My.Settings.Units = "mi") Then  'Miles
                            ' Distances are rounded to one decimal by scaling: 1234.56 mi gives
                            ' 12345.6, Round gives 12346, dividing by 10 gives 1234.6, and
                            ' "#,##0.0" shows "1,234.6". Math.Round sends exact halves to the even
                            ' neighbour.
                            Me.lblDistance_Short.Text = Format((Round(10 * ShortPath.Miles) / 10), _
                                                          "#,##0.0")
                            Me.lblDistance_Long.Text = Format((Round(10 * LongPath.Miles) / 10), _
                                                          "#,##0.0")
                        Else                                'Kilometers
                            ' Any Units value other than "mi" takes this branch; since Load
                            ' rewrites unknown stored values to "mi", in practice it follows a
                            ' "km" setting.
                            Me.lblDistance_Short.Text = Format((Round(10 * ShortPath.Kilometers) / 10), _
                                                          "#,##0.0")
                            Me.lblDistance_Long.Text = Format((Round(10 * LongPath.Kilometers) / 10), _
                                                          "#,##0.0")
                        End If
                        ' Bearings are shown as whole numbers under Math.Round's half-to-even
                        ' rule, so 122.5 shows "122" and 123.5 shows "124".
                        Me.lblBearing_Short.Text = CStr(Round(ShortPath.Bearing))
                        Me.lblBearing_Long.Text = CStr(Round(LongPath.Bearing))
                    End If
            End Select
            ' Cleared even when nothing could be computed, so an invalid locator is not re-checked
            ' on every tick; the next edit, unit change or home recall sets the flag again.
            DataChanged = False
        End If

    End Sub

    ''' <summary>
    ''' One handler serves every degree and minute box. Any character outside '0' to '9', including
    ''' '.' and '-', is swallowed, so these boxes hold unsigned whole numbers and the hemisphere
    ''' comes only from the captions.
    ''' </summary>
    Private Sub txtInteger_KeyPress(ByVal sender As Object, _
                                    ByVal e As KeyPressEventArgs) _
                                    Handles _
                                    txtStartingLatitude_Deg.KeyPress, _
                                    txtStartingLatitude_Min.KeyPress, _
                                    txtEndingLatitude_Deg.KeyPress, _
                                    txtEndingLatitude_Min.KeyPress, _
                                    txtStartingLongitude_Deg.KeyPress, _
                                    txtStartingLongitude_Min.KeyPress, _
                                    txtEndingLongitude_Deg.KeyPress, _
                                    txtEndingLongitude_Min.KeyPress

        'Permit only numeric entry (0-9)
        '---------------------------------------------------------------------
        If (e.KeyChar < "0"c) OrElse (e.KeyChar > "9"c) Then
            e.Handled = True
        End If

    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtDouble_KeyPress(ByVal sender As Object, _
                                   ByVal e As KeyPressEventArgs) _
                                   Handles _
                                   txtStartingLatitude_Sec.KeyPress, _
                                   txtEndingLatitude_Sec.KeyPress, _
                                   txtStartingLongitude_Sec.KeyPress, _
                                   txtEndingLongitude_Sec.KeyPress, _
                                   txtStartingLatitude.KeyPress, _
                                   txtStartingLongitude.KeyPress, _
                                   txtEndingLatitude.KeyPress, _
                                   txtEndingLongitude.KeyPress

        'Permit only numeric entry (0-9) and decimal "." 
        '---------------------------------------------------------------------
        If (e.KeyChar = "."c) OrElse ((e.KeyChar >= "0"c) AndAlso _
           (e.KeyChar <= "9"c)) Then
            'Allows "." or "0" thru "9"
        Else
            ' Letters, '-' and every other character are swallowed. More than one '.' can still be
            ' typed, and Val then stops at the second one, so "12.5.3" is read as 12.5.
            e.Handled = True
        End If

    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtLocator_KeyPress(ByVal sender As Object, _
                                    ByVal e As KeyPressEventArgs) _
                                    Handles _
                                    txtStartingLocator.KeyPress, _
                                    txtEndingLocator.KeyPress

        'Upper case first characters of locator, lower case the rest
        '---------------------------------------------------------------------
        If (sender.SelectionStart > 2) Then
            ' sender is typed Object, so SelectionStart is resolved at run time on the text box.
            ' Caret positions 0 to 2 upper-case the typed key and later positions lower-case it:
            ' typing "fn31PR" into an empty box gives "FN31pr", digits passing through unchanged.
            e.KeyChar = LCase(e.KeyChar)
        Else
            e.KeyChar = UCase(e.KeyChar)
        End If

    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLatitude_KeyUp(ByVal sender As Object, _
                                        ByVal e As EventArgs) _
                                        Handles txtEndingLatitude.KeyUp
        'Keyup processing:  Latitude, in degrees
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLatitude.Text) > 90) Then
            ' Val reads the leading number of the text, so an empty box counts as 0, and "91"
            ' exceeds the limit and is replaced by "0" before anything is stored.
            txtEndingLatitude.Text = "0"
        End If

        'Read latitude value, assign to Location variable,
        ' update other Location class values
        If (Me.btnEndingNS.Text = "North") Then
            ' The box holds a magnitude and the caption supplies the sign, so "45.5" under South
            ' stores -45.5.
            EndingLocation.LatitudeDegrees = Val(txtEndingLatitude.Text)
        Else
            EndingLocation.LatitudeDegrees = -1 * Val(txtEndingLatitude.Text)
        End If
        ' After the update only the DMS and locator boxes are redrawn, never this box, so a
        ' half-typed entry such as "45." stays as typed instead of being reformatted to "45.0".
        EndingLocation.UpdateFromDegrees()

        'Display Degrees-Minutes-Seconds &  Maidenhead Locator values
        DisplayEndingLatitudeDMS()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLatitude_Deg_KeyUp(ByVal sender As Object, _
                                            ByVal e As EventArgs) _
                                            Handles txtEndingLatitude_Deg.KeyUp
        'Keyup processing:  Latitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLatitude_Deg.Text) = 90) Then
            ' At exactly 90 the minute and second boxes are emptied, which Val below reads as 0,
            ' so 90 is stored with nothing added to it; above 90 the degree box itself resets to
            ' "0".
            txtEndingLatitude_Min.Text = ""
            txtEndingLatitude_Sec.Text = ""
        ElseIf (Val(txtEndingLatitude_Deg.Text) > 90) Then
            txtEndingLatitude_Deg.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        ' D, M and S all carry the caption's sign, so 0 degrees keeps South. CInt rounds the
        ' Val result to a whole number, although this box accepts digits only.
        EndingLocation.LatitudeDMS.D = CInt(Val(txtEndingLatitude_Deg.Text))
        EndingLocation.LatitudeDMS.M = CInt(Val(txtEndingLatitude_Min.Text))
        EndingLocation.LatitudeDMS.S = Val(txtEndingLatitude_Sec.Text)
        If (Me.btnEndingNS.Text <> "North") _
            Then EndingLocation.LatitudeDMS.D *= -1 : EndingLocation.LatitudeDMS.M *= -1 : EndingLocation.LatitudeDMS.S *= -1
        ' UpdateFromDMS derives the degree value and locator from the three fields; then the
        ' decimal degree box and the locator box are redrawn, while the DMS boxes being typed in
        ' are left alone.
        EndingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayEndingLatitudeDegrees()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLatitude_Min_KeyUp(ByVal sender As Object, _
                                            ByVal e As EventArgs) _
                                            Handles txtEndingLatitude_Min.KeyUp
        'Keyup processing:  Latitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLatitude.Text) = 90) Then
            ' The decimal degree box is tested here; DisplayEndingLatitudeDegrees keeps it at
            ' "90.0" once the degree box holds 90, so any minute typed afterwards is cleared at
            ' once. Minutes above 59 reset to "0", so "60" never reaches the structure.
            txtEndingLatitude_Min.Text = ""
            txtEndingLatitude_Sec.Text = ""
        ElseIf (Val(txtEndingLatitude_Min.Text) > 59) Then
            txtEndingLatitude_Min.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        EndingLocation.LatitudeDMS.D = CInt(Val(txtEndingLatitude_Deg.Text))
        EndingLocation.LatitudeDMS.M = CInt(Val(txtEndingLatitude_Min.Text))
        EndingLocation.LatitudeDMS.S = Val(txtEndingLatitude_Sec.Text)
        If (Me.btnEndingNS.Text <> "North") _
            Then EndingLocation.LatitudeDMS.D *= -1 : EndingLocation.LatitudeDMS.M *= -1 : EndingLocation.LatitudeDMS.S *= -1
        EndingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayEndingLatitudeDegrees()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLatitude_Sec_KeyUp(ByVal sender As Object, _
                                            ByVal e As EventArgs) _
                                            Handles txtEndingLatitude_Sec.KeyUp
        'Keyup processing:  Latitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLatitude_Deg.Text) = 90) Then
            ' Seconds up to 59.99 pass; "60" or "59.995" exceed it and reset to "0". The degree
            ' and minute boxes go through CInt, but seconds keep their fraction from Val.
            txtEndingLatitude_Min.Text = ""
            txtEndingLatitude_Sec.Text = ""
        ElseIf (Val(txtEndingLatitude_Sec.Text) > 59.99) Then
            txtEndingLatitude_Sec.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        EndingLocation.LatitudeDMS.D = CInt(Val(txtEndingLatitude_Deg.Text))
        EndingLocation.LatitudeDMS.M = CInt(Val(txtEndingLatitude_Min.Text))
        EndingLocation.LatitudeDMS.S = Val(txtEndingLatitude_Sec.Text)
        If (Me.btnEndingNS.Text <> "North") _
            Then EndingLocation.LatitudeDMS.D *= -1 : EndingLocation.LatitudeDMS.M *= -1 : EndingLocation.LatitudeDMS.S *= -1
        EndingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayEndingLatitudeDegrees()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLongitude_KeyUp(ByVal sender As Object, _
                                         ByVal e As EventArgs) _
                                         Handles txtEndingLongitude.KeyUp
        'Keyup processing:  Longitude, in Degrees
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLongitude.Text) > 180) Then
            ' Same rule as latitude with a limit of 180: "181" resets to "0", and an empty box is
            ' read as 0.
            txtEndingLongitude.Text = "0"
        End If

        'Read longitude value, assign to Location variable, 
        ' update other Location class values
        If (Me.btnEndingEW.Text = "East") Then
            ' The caption supplies the sign, so "122.4" under West stores -122.4.
            EndingLocation.LongitudeDegrees = Val(txtEndingLongitude.Text)
        Else
            EndingLocation.LongitudeDegrees = -1 * Val(txtEndingLongitude.Text)
        End If
        ' As with latitude, this box is not redrawn, so partial input keeps its typed form while
        ' the DMS and locator boxes follow.
        EndingLocation.UpdateFromDegrees()

        'Display Degrees-Minutes-Seconds &  Maidenhead Locator values
        DisplayEndingLongitudeDMS()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLongitude_Deg_KeyUp(ByVal sender As Object, _
                                             ByVal e As EventArgs) _
                                             Handles txtEndingLongitude_Deg.KeyUp
        'Keyup processing:  Longitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLongitude_Deg.Text) = 180) Then
            ' At exactly 180 the minute and second boxes are emptied so nothing is added beyond
            ' 180; above 180 the degree box resets to "0".
            txtEndingLongitude_Min.Text = ""
            txtEndingLongitude_Sec.Text = ""
        ElseIf (Val(txtEndingLongitude_Deg.Text) > 180) Then
            txtEndingLongitude_Deg.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        EndingLocation.LongitudeDMS.D = CInt(Val(txtEndingLongitude_Deg.Text))
        EndingLocation.LongitudeDMS.M = CInt(Val(txtEndingLongitude_Min.Text))
        EndingLocation.LongitudeDMS.S = Val(txtEndingLongitude_Sec.Text)
        If (Me.btnEndingEW.Text <> "East") _
            Then EndingLocation.LongitudeDMS.D *= -1 : EndingLocation.LongitudeDMS.M *= -1 : EndingLocation.LongitudeDMS.S *= -1
        ' Degree value and locator are derived from the three fields, then the decimal longitude
        ' box and the locator box are redrawn.
        EndingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayEndingLongitudeDegrees()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLongitude_Min_KeyUp(ByVal sender As Object, _
                                             ByVal e As EventArgs) _
                                             Handles txtEndingLongitude_Min.KeyUp
        'Keyup processing:  Longitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLongitude.Text) = 180) Then
            ' Tests the decimal longitude box, which shows "180.0" once the degree box holds 180,
            ' so minutes typed afterwards clear; otherwise minutes above 59 reset to "0".
            txtEndingLongitude_Min.Text = ""
            txtEndingLongitude_Sec.Text = ""
        ElseIf (Val(txtEndingLongitude_Min.Text) > 59) Then
            txtEndingLongitude_Min.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        EndingLocation.LongitudeDMS.D = CInt(Val(txtEndingLongitude_Deg.Text))
        EndingLocation.LongitudeDMS.M = CInt(Val(txtEndingLongitude_Min.Text))
        EndingLocation.LongitudeDMS.S = Val(txtEndingLongitude_Sec.Text)
        If (Me.btnEndingEW.Text <> "East") _
            Then EndingLocation.LongitudeDMS.D *= -1 : EndingLocation.LongitudeDMS.M *= -1 : EndingLocation.LongitudeDMS.S *= -1
        EndingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayEndingLongitudeDegrees()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLongitude_Sec_KeyUp(ByVal sender As Object, _
                                             ByVal e As EventArgs) _
                                             Handles txtEndingLongitude_Sec.KeyUp
        'Keyup processing:  longitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtEndingLongitude_Deg.Text) = 180) Then
            txtEndingLongitude_Min.Text = ""
            txtEndingLongitude_Sec.Text = ""
        ElseIf (Val(txtEndingLongitude_Sec.Text) > 59.99) Then
            txtEndingLongitude_Sec.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        EndingLocation.LongitudeDMS.D = CInt(Val(txtEndingLongitude_Deg.Text))
        EndingLocation.LongitudeDMS.M = CInt(Val(txtEndingLongitude_Min.Text))
        EndingLocation.LongitudeDMS.S = Val(txtEndingLongitude_Sec.Text)
        If (Me.btnEndingEW.Text <> "East") _
            Then EndingLocation.LongitudeDMS.D *= -1 : EndingLocation.LongitudeDMS.M *= -1 : EndingLocation.LongitudeDMS.S *= -1
        EndingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayEndingLongitudeDegrees()
        DisplayEndingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtEndingLocator_KeyUp(ByVal sender As Object, _
                                       ByVal e As EventArgs) _
                                       Handles txtEndingLocator.KeyUp
        'Key Up processing:  Maidenhead Locator
        '---------------------------------------------------------------------

        'Validate input value
        If IsValidLocator(txtEndingLocator.Text) Then
            'Valid Maidenhead Locator pattern: 
            'Read locator value, assign to Location variable, 
            'Update manual entries
            EndingLocation.Locator = txtEndingLocator.Text
            ' Only text that IsValidLocator accepts is copied into the structure;
            ' UpdateFromLocator then derives degree and DMS values, and the locator box itself is
            ' not rewritten while it is being typed in.
            EndingLocation.UpdateFromLocator()

            'Display values
            DisplayEndingLatitudeDegrees()
            DisplayEndingLatitudeDMS()
            ' The Display calls set a caption only for nonzero values; this explicit test also
            ' covers 0, which counts as North here and as East below because of >=.
            If (EndingLocation.LatitudeDegrees >= 0) Then
                btnEndingNS.Text = "North"
            Else
                btnEndingNS.Text = "South"
            End If

            DisplayEndingLongitudeDegrees()
            DisplayEndingLongitudeDMS()
            If (EndingLocation.LongitudeDegrees >= 0) Then
                Me.btnEndingEW.Text = "East"
            Else
                btnEndingEW.Text = "West"
            End If

        Else
            'Invalid Maidenhead Locator pattern: Clear entries produced by locator data
            txtEndingLatitude.Text = ""
            ' An invalid or partial locator blanks every degree and DMS box and resets the
            ' captions to North and West, but leaves EndingLocation as it was; tmrMain_Tick then
            ' sees the invalid locator and blanks the results as well.
            txtEndingLatitude_Deg.Text = ""
            txtEndingLatitude_Min.Text = ""
            txtEndingLatitude_Sec.Text = ""
            btnEndingNS.Text = "North"
            txtEndingLongitude.Text = ""
            txtEndingLongitude_Deg.Text = ""
            txtEndingLongitude_Min.Text = ""
            txtEndingLongitude_Sec.Text = ""
            btnEndingEW.Text = "West"
        End If

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLatitude_KeyUp(ByVal sender As Object, _
                                          ByVal e As EventArgs) _
                                          Handles txtStartingLatitude.KeyUp
        'Keyup processing:  Latitude, in degrees
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLatitude.Text) > 90) Then
            ' Same 90 limit as the ending side: "95" becomes "0" before it is read.
            txtStartingLatitude.Text = "0"
        End If

        'Read latitude value, assign to Location variable, 
        ' update other Location class values
        If (Me.btnStartingNS.Text = "North") Then
            ' Magnitude from the box, sign from the caption: "12.25" under South stores -12.25.
            StartingLocation.LatitudeDegrees = Val(txtStartingLatitude.Text)
        Else
            StartingLocation.LatitudeDegrees = -1 * Val(txtStartingLatitude.Text)
        End If
        ' The degree box is not redrawn, so only the DMS and locator boxes change while the user
        ' types here.
        StartingLocation.UpdateFromDegrees()

        'Display Degrees-Minutes-Seconds &  Maidenhead Locator values
        DisplayStartingLatitudeDMS()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLongitude_KeyUp(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles txtStartingLongitude.KeyUp
        'Keyup processing:  Longitude, in Degrees
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLongitude.Text) > 180) Then
            txtStartingLongitude.Text = "0"
        End If

        'Read longitude value, assign to Location variable, 
        ' update other Location class values
        If (Me.btnStartingEW.Text = "East") Then
            StartingLocation.LongitudeDegrees = Val(txtStartingLongitude.Text)
        Else
            StartingLocation.LongitudeDegrees = -1 * Val(txtStartingLongitude.Text)
        End If
        StartingLocation.UpdateFromDegrees()

        'Display Degrees-Minutes-Seconds &  Maidenhead Locator values
        DisplayStartingLongitudeDMS()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLatitude_Deg_KeyUp(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles txtStartingLatitude_Deg.KeyUp

        'Keyup processing:  Latitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLatitude_Deg.Text) = 90) Then
            ' At 90 the minute and second boxes are cleared so 90 is stored exactly; above 90 the
            ' degree box resets to "0".
            txtStartingLatitude_Min.Text = ""
            txtStartingLatitude_Sec.Text = ""
        ElseIf (Val(txtStartingLatitude_Deg.Text) > 90) Then
            txtStartingLatitude_Deg.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        StartingLocation.LatitudeDMS.D = CInt(Val(txtStartingLatitude_Deg.Text))
        StartingLocation.LatitudeDMS.M = CInt(Val(txtStartingLatitude_Min.Text))
        StartingLocation.LatitudeDMS.S = Val(txtStartingLatitude_Sec.Text)
        If (Me.btnStartingNS.Text <> "North") _
            Then StartingLocation.LatitudeDMS.D *= -1 : StartingLocation.LatitudeDMS.M *= -1 : StartingLocation.LatitudeDMS.S *= -1
        ' The three fields carry the caption's sign before UpdateFromDMS derives the degree value
        ' and locator that are redrawn next.
        StartingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayStartingLatitudeDegrees()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLatitude_Min_KeyUp(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles txtStartingLatitude_Min.KeyUp
        'Keyup processing:  Latitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLatitude.Text) = 90) Then
            ' Tests the decimal degree box, which holds "90.0" once the degree box reads 90, so
            ' minutes typed afterwards clear; minutes above 59 reset to "0".
            txtStartingLatitude_Min.Text = ""
            txtStartingLatitude_Sec.Text = ""
        ElseIf (Val(txtStartingLatitude_Min.Text) > 59) Then
            txtStartingLatitude_Min.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        StartingLocation.LatitudeDMS.D = CInt(Val(txtStartingLatitude_Deg.Text))
        StartingLocation.LatitudeDMS.M = CInt(Val(txtStartingLatitude_Min.Text))
        StartingLocation.LatitudeDMS.S = Val(txtStartingLatitude_Sec.Text)
        If (Me.btnStartingNS.Text <> "North") _
            Then StartingLocation.LatitudeDMS.D *= -1 : StartingLocation.LatitudeDMS.M *= -1 : StartingLocation.LatitudeDMS.S *= -1
        StartingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayStartingLatitudeDegrees()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLatitude_Sec_KeyUp(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles txtStartingLatitude_Sec.KeyUp
        'Keyup processing:  Latitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLatitude_Deg.Text) = 90) Then
            ' Seconds above 59.99 reset to "0", and a degree box of 90 clears minutes and seconds
            ' before they are read.
            txtStartingLatitude_Min.Text = ""
            txtStartingLatitude_Sec.Text = ""
        ElseIf (Val(txtStartingLatitude_Sec.Text) > 59.99) Then
            txtStartingLatitude_Sec.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        StartingLocation.LatitudeDMS.D = CInt(Val(txtStartingLatitude_Deg.Text))
        StartingLocation.LatitudeDMS.M = CInt(Val(txtStartingLatitude_Min.Text))
        StartingLocation.LatitudeDMS.S = Val(txtStartingLatitude_Sec.Text)
        If (Me.btnStartingNS.Text <> "North") _
            Then StartingLocation.LatitudeDMS.D *= -1 : StartingLocation.LatitudeDMS.M *= -1 : StartingLocation.LatitudeDMS.S *= -1
        StartingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayStartingLatitudeDegrees()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLocator_KeyUp(ByVal sender As Object, _
                                         ByVal e As EventArgs) _
                                         Handles txtStartingLocator.KeyUp
        'Key Up processing:  Maidenhead Locator
        '---------------------------------------------------------------------

        'Validate input value
        If IsValidLocator(txtStartingLocator.Text) Then
            'Valid Maidenhead Locator pattern: 
            'Read locator value, assign to Location variable, 
            'Update manual entries
            StartingLocation.Locator = txtStartingLocator.Text
            ' A valid locator is copied in and UpdateFromLocator derives the degree and DMS values
            ' that the calls below draw.
            StartingLocation.UpdateFromLocator()

            'Display values
            DisplayStartingLatitudeDegrees()
            DisplayStartingLatitudeDMS()
            ' The strict > here means a derived latitude of exactly 0 sets South and a longitude
            ' of exactly 0 sets West.
            If (StartingLocation.LatitudeDegrees > 0) Then
                Me.btnStartingNS.Text = "North"
            Else
                Me.btnStartingNS.Text = "South"
            End If

            DisplayStartingLongitudeDegrees()
            DisplayStartingLongitudeDMS()
            If (StartingLocation.LongitudeDegrees > 0) Then
                Me.btnStartingEW.Text = "East"
            Else
                Me.btnStartingEW.Text = "West"
            End If

        Else    'Invalid Maidenhead Locator pattern: Clear manual entries
            ' Same clearing as the ending side: boxes emptied, captions reset to North and West,
            ' StartingLocation left unchanged.
            Me.txtStartingLatitude.Text = ""
            txtStartingLatitude_Deg.Text = ""
            txtStartingLatitude_Min.Text = ""
            txtStartingLatitude_Sec.Text = ""
            btnStartingNS.Text = "North"
            Me.txtStartingLongitude.Text = ""
            Me.txtStartingLongitude_Deg.Text = ""
            txtStartingLongitude_Min.Text = ""
            txtStartingLongitude_Sec.Text = ""
            btnStartingEW.Text = "West"
        End If
        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLongitude_Deg_KeyUp(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles txtStartingLongitude_Deg.KeyUp
        'Keyup processing:  Longitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLongitude_Deg.Text) = 180) Then
            ' At 180 minutes and seconds are cleared; above 180 the degree box resets to "0".
            txtStartingLongitude_Min.Text = ""
            txtStartingLongitude_Sec.Text = ""
        ElseIf (Val(txtStartingLongitude_Deg.Text) > 180) Then
            txtStartingLongitude_Deg.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        StartingLocation.LongitudeDMS.D = CInt(Val(txtStartingLongitude_Deg.Text))
        StartingLocation.LongitudeDMS.M = CInt(Val(txtStartingLongitude_Min.Text))
        StartingLocation.LongitudeDMS.S = Val(txtStartingLongitude_Sec.Text)
        If (Me.btnStartingEW.Text <> "East") _
            Then StartingLocation.LongitudeDMS.D *= -1 : StartingLocation.LongitudeDMS.M *= -1 : StartingLocation.LongitudeDMS.S *= -1
        ' UpdateFromDMS derives the degree value and locator from the signed fields; the decimal
        ' box and locator box are redrawn.
        StartingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayStartingLongitudeDegrees()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLongitude_Min_KeyUp(ByVal sender As Object, _
                                               ByVal e As EventArgs) _
                                               Handles txtStartingLongitude_Min.KeyUp
        'Keyup processing:  Longitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLongitude.Text) = 180) Then
            ' Tests the decimal longitude box for 180, which follows the degree box after each
            ' degree entry; minutes above 59 reset to "0".
            txtStartingLongitude_Min.Text = ""
            txtStartingLongitude_Sec.Text = ""
        ElseIf (Val(txtStartingLongitude_Min.Text) > 59) Then
            txtStartingLongitude_Min.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        StartingLocation.LongitudeDMS.D = CInt(Val(txtStartingLongitude_Deg.Text))
        StartingLocation.LongitudeDMS.M = CInt(Val(txtStartingLongitude_Min.Text))
        StartingLocation.LongitudeDMS.S = Val(txtStartingLongitude_Sec.Text)
        If (Me.btnStartingEW.Text <> "East") _
            Then StartingLocation.LongitudeDMS.D *= -1 : StartingLocation.LongitudeDMS.M *= -1 : StartingLocation.LongitudeDMS.S *= -1
        StartingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayStartingLongitudeDegrees()
        DisplayStartingLocator()

        DataChanged = True
    End Sub

    '-------------------------------------------------------------------------
    Private Sub txtStartingLongitude_Sec_KeyUp(ByVal sender As Object, _
                                               ByVal e As EventArgs) _
                                               Handles txtStartingLongitude_Sec.KeyUp
        'Keyup processing:  Longitude, in Degrees-Minutes-Seconds
        '---------------------------------------------------------------------

        'Validate input value
        If (Val(txtStartingLongitude_Deg.Text) = 180) Then
            ' Seconds above 59.99 reset to "0"; a degree box of 180 clears minutes and seconds
            ' first.
            txtStartingLongitude_Min.Text = ""
            txtStartingLongitude_Sec.Text = ""
        ElseIf (Val(txtStartingLongitude_Sec.Text) > 59.99) Then
            txtStartingLongitude_Sec.Text = "0"
        End If

        'Read D-M-S values, assign to Location variable, compute Degrees value
        StartingLocation.LongitudeDMS.D = CInt(Val(txtStartingLongitude_Deg.Text))
        StartingLocation.LongitudeDMS.M = CInt(Val(txtStartingLongitude_Min.Text))
        StartingLocation.LongitudeDMS.S = Val(txtStartingLongitude_Sec.Text)
        If (Me.btnStartingEW.Text <> "East") _
            Then StartingLocation.LongitudeDMS.D *= -1 : StartingLocation.LongitudeDMS.M *= -1 : StartingLocation.LongitudeDMS.S *= -1
        StartingLocation.UpdateFromDMS()

        'Display Degrees &  Maidenhead Locator values
        DisplayStartingLongitudeDegrees()
        DisplayStartingLocator()

        DataChanged = True
    End Sub
#End Region


#Region "Toolstrip Event Procedures"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Toolstrip Button Event Procedures
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Private Sub tsbtnAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnAbout.Click
        'Display About form (modal)
        '---------------------------------------------------------------------
        frmAboutWithDonations.ShowDialog()
    End Sub

    Private Sub tsbtnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnExit.Click
        'Exit program
        '---------------------------------------------------------------------
        Call ExitProgram(False)
    End Sub

    Private Sub tsbtnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnHelp.Click
        'Display Help form (modal)
        '---------------------------------------------------------------------
        frmHelp.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switching units relabels the results and saves the choice; setting DataChanged makes the
    ''' next tick clear the labels and run Calculate again, then show the figures in the new unit.
    ''' </summary>
    Private Sub tsbtnKilometers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnKilometers.Click
        Me.tsbtnKilometers.BackColor = Color.LightGreen
        Me.tsbtnMiles.BackColor = Color.Silver
        Me.lblUnits_Short.Text = "km"
        Me.lblUnits_Long.Text = "km"
        'Save kilometers setting
        My.Settings.Units = "km"
        My.Settings.Save()

        'Recalculate values, in case any changes have been made
        DataChanged = True
    End Sub

    ''' <summary>
    ''' Mirror of the kilometers button; because tmrMain_Tick tests for "mi", this setting alone
    ''' picks the Miles fields.
    ''' </summary>
    Private Sub tsbtnMiles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnMiles.Click
        Me.tsbtnKilometers.BackColor = Color.Silver
        Me.tsbtnMiles.BackColor = Color.LightGreen
        Me.lblUnits_Short.Text = "mi"
        Me.lblUnits_Long.Text = "mi"
        'Save miles setting
        My.Settings.Units = "mi"
        My.Settings.Save()

        'Recalculate values, in case any changes have been made
        DataChanged = True
    End Sub

    Private Sub tsbtnMinimize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbtnMinimize.Click
        '-- Minimize the window
        Me.WindowState = FormWindowState.Minimized
    End Sub

    ''' <summary>
    ''' Toggling is ignored while no home is stored, the case tmrMain_Tick paints yellow. UseHome
    ''' fills the starting point only in Load, so a change here takes effect at the next start.
    ''' </summary>
    Private Sub tsbtnUseHome_Click(sender As Object, e As EventArgs) Handles tsbtnUseHome.Click
        'Do only if home position is set
        If HaveHomeLocation() Then
            'Change setting in My.Settings
            My.Settings.UseHome = Not My.Settings.UseHome   'Toggle current value
            My.Settings.Save()

            'Change toolstrip button's color
            If My.Settings.UseHome Then  'Display home, if available
                Me.tsbtnUseHome.BackColor = Color.LightGreen
            Else
                Me.tsbtnUseHome.BackColor = Color.Silver
            End If

        End If
    End Sub
#End Region


#Region "Picturebox Mouse Event Procedures"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Picturebox Mouse Down Event Procedures
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Private Sub picEndingHome_MouseDown(sender As Object, _
                                        e As MouseEventArgs) Handles picEndingHome.MouseDown

        ' Left click recalls the stored home into the ending point through degrees, so the DMS and
        ' locator boxes follow; right click stores the current ending point as the home.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left    'Left mouse button pushed
                ' Recall does nothing until HaveHomeLocation reports a stored home.
                If HaveHomeLocation() Then
                    EndingLocation.LatitudeDegrees = My.Settings.HomeLatitude
                    EndingLocation.LongitudeDegrees = My.Settings.HomeLongitude
                    EndingLocation.UpdateFromDegrees()
                    DisplayEndingDegrees()
                    DisplayEndingDMS()
                    txtEndingLocator.Text = EndingLocation.Locator
                    DataChanged = True
                End If

            Case Windows.Forms.MouseButtons.Right   'Right mouse button pushed
                ' Whatever EndingLocation holds is saved, even while its locator box shows invalid
                ' text, because an invalid locator leaves the structure as it was.
                My.Settings.HomeLatitude = EndingLocation.LatitudeDegrees
                My.Settings.HomeLongitude = EndingLocation.LongitudeDegrees
                My.Settings.Save()
                'Display "home" location saved message
                lblHomeSaved_Ending.Visible = True
                ' Starts the three-second display that tmrMain_Tick measures against this shared
                ' timestamp.
                MsgStartTime = Now
        End Select
    End Sub

    '-------------------------------------------------------------------------
    Private Sub picStartingHome_MouseDown(sender As Object, _
                                          e As MouseEventArgs) Handles picStartingHome.MouseDown

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left    'Left mouse button pushed
                ' Same recall path as the ending side: home degrees in, UpdateFromDegrees, then
                ' every starting box redrawn and DataChanged set.
                If HaveHomeLocation() Then
                    StartingLocation.LatitudeDegrees = My.Settings.HomeLatitude
                    StartingLocation.LongitudeDegrees = My.Settings.HomeLongitude
                    StartingLocation.UpdateFromDegrees()
                    DisplayStartingDegrees()
                    DisplayStartingDMS()
                    txtStartingLocator.Text = StartingLocation.Locator
                    DataChanged = True
                End If

            Case Windows.Forms.MouseButtons.Right   'Right mouse button pushed
                ' Stores the starting point as home; the same home serves both pictures and the
                ' use-home option in Load.
                My.Settings.HomeLatitude = StartingLocation.LatitudeDegrees
                My.Settings.HomeLongitude = StartingLocation.LongitudeDegrees
                My.Settings.Save()
                'Display "home" location saved message
                lblHomeSaved_Starting.Visible = True
                ' Shares MsgStartTime with the ending label, so a save on either side restarts the
                ' timeout for both.
                MsgStartTime = Now
        End Select
    End Sub
#End Region


#Region "Display Procedures"
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++^
    'Display Procedures
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++v
    Private Sub DisplayEndingLatitudeDegrees()
        'Display ending latitude, in degrees
        '---------------------------------------------------------------------
        txtEndingLatitude.Text = Format(Abs(EndingLocation.LatitudeDegrees), _
                                        "#0.0#####")
        ' The box shows the magnitude and the caption shows the hemisphere. "#0.0#####" keeps at
        ' least one and at most six decimals, so 45 shows "45.0" and -33.1234567 shows "33.123457"
        ' with the caption set to South. A value of 0 has no sign and leaves the caption as it is.
        If (EndingLocation.LatitudeDegrees < 0) Then
            btnEndingNS.Text = "South"
        ElseIf (EndingLocation.LatitudeDegrees > 0) Then
            btnEndingNS.Text = "North"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayEndingLongitudeDegrees()
        'Display ending longitude, in degrees
        '---------------------------------------------------------------------
        txtEndingLongitude.Text = Format(Abs(EndingLocation.LongitudeDegrees), _
                                        "#0.0#####")
        ' Same magnitude-plus-caption split as latitude: -75.25 shows "75.25" with the caption set
        ' to West.
        If (EndingLocation.LongitudeDegrees < 0) Then
            btnEndingEW.Text = "West"
        ElseIf (EndingLocation.LongitudeDegrees > 0) Then
            btnEndingEW.Text = "East"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayEndingDegrees()
        'Display ending latitude/longitude, in degrees
        '---------------------------------------------------------------------
        DisplayEndingLatitudeDegrees()
        DisplayEndingLongitudeDegrees()
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayEndingLatitudeDMS()
        'Display ending latitude, in degrees-minutes-seconds
        '---------------------------------------------------------------------
        txtEndingLatitude_Deg.Text = Str(Abs(EndingLocation.LatitudeDMS.D))
        ' Str puts a leading space before a non-negative number, so these boxes read like " 33"
        ' and " 52"; Val ignores the space when the handlers read them back.
        txtEndingLatitude_Min.Text = Str(Abs(EndingLocation.LatitudeDMS.M))
        ' "0.00" rounds seconds to two places, so 10.456 shows "10.46". The hemisphere test uses
        ' the degree value, not the DMS fields, and 0 leaves the caption as it is.
        txtEndingLatitude_Sec.Text = Format(Abs(EndingLocation.LatitudeDMS.S), "0.00")
        If (EndingLocation.LatitudeDegrees < 0) Then  'South
            btnEndingNS.Text = "South"
        ElseIf (EndingLocation.LatitudeDegrees > 0) Then
            btnEndingNS.Text = "North"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayEndingLongitudeDMS()
        'Display ending longitude, in degrees-minutes-seconds
        '---------------------------------------------------------------------
        txtEndingLongitude_Deg.Text = Str(Abs(EndingLocation.LongitudeDMS.D))
        ' Same formatting as latitude; Abs drops the sign the handlers put on each field, and the
        ' caption restores it on the next read.
        txtEndingLongitude_Min.Text = Str(Abs(EndingLocation.LongitudeDMS.M))
        txtEndingLongitude_Sec.Text = Format(Abs(EndingLocation.LongitudeDMS.S), "0.00")
        If (EndingLocation.LongitudeDegrees < 0) Then  'West
            Me.btnEndingEW.Text = "West"
        ElseIf (EndingLocation.LongitudeDegrees > 0) Then
            btnEndingEW.Text = "East"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayEndingDMS()
        'Display ending latitude/longitude, in degrees-minutes-seconds
        '---------------------------------------------------------------------
        DisplayEndingLatitudeDMS()
        DisplayEndingLongitudeDMS()
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingLatitudeDegrees()
        'Display Starting latitude, in degrees
        '---------------------------------------------------------------------
        txtStartingLatitude.Text = Format(Abs(StartingLocation.LatitudeDegrees), _
                                          "#0.0#####")
        ' The box gets the magnitude and the caption gets the sign; at 0 the caption keeps its
        ' current text.
        If (StartingLocation.LatitudeDegrees < 0) Then
            btnStartingNS.Text = "South"
        ElseIf (StartingLocation.LatitudeDegrees > 0) Then
            btnStartingNS.Text = "North"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingLongitudeDegrees()
        'Display Starting longitude, in degrees
        '---------------------------------------------------------------------
        txtStartingLongitude.Text = Format(Abs(StartingLocation.LongitudeDegrees), _
                                          "#0.0#####")
        ' -3.5 shows "3.5" with West; "#0.0#####" keeps between one and six decimals.
        If (StartingLocation.LongitudeDegrees < 0) Then
            btnStartingEW.Text = "West"
        ElseIf (StartingLocation.LongitudeDegrees > 0) Then
            btnStartingEW.Text = "East"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingDegrees()
        'Display Starting latitude/longitude, in degrees
        '---------------------------------------------------------------------
        Call DisplayStartingLatitudeDegrees()
        Call DisplayStartingLongitudeDegrees()
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingLatitudeDMS()
        'Display Starting latitude, in degrees-minutes-seconds
        '---------------------------------------------------------------------
        txtStartingLatitude_Deg.Text = Str(Abs(StartingLocation.LatitudeDMS.D))
        ' Str adds a leading space to these non-negative values, which Val skips when they are
        ' read back.
        txtStartingLatitude_Min.Text = Str(Abs(StartingLocation.LatitudeDMS.M))
        ' Two-place seconds: 59.996 shows "60.00", while the seconds handler would reset a typed
        ' 60.
        txtStartingLatitude_Sec.Text = Format(Abs(StartingLocation.LatitudeDMS.S), "0.00")
        If (StartingLocation.LatitudeDegrees < 0) Then  'South
            btnStartingNS.Text = "South"
        ElseIf (StartingLocation.LatitudeDegrees > 0) Then
            btnStartingNS.Text = "North"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingLongitudeDMS()
        'Display Starting longitude, in degrees-minutes-seconds
        '---------------------------------------------------------------------
        txtStartingLongitude_Deg.Text = Str(Abs(StartingLocation.LongitudeDMS.D))
        ' Same Str and "0.00" formatting as latitude, with the caption set from the sign of
        ' LongitudeDegrees.
        txtStartingLongitude_Min.Text = Str(Abs(StartingLocation.LongitudeDMS.M))
        txtStartingLongitude_Sec.Text = Format(Abs(StartingLocation.LongitudeDMS.S), "0.00")
        If (StartingLocation.LongitudeDegrees < 0) Then  'West
            Me.btnStartingEW.Text = "West"
        ElseIf (StartingLocation.LongitudeDegrees > 0) Then
            btnStartingEW.Text = "East"
        End If
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingDMS()
        'Display Starting latitude/longitude, in degrees-minutes-seconds
        '---------------------------------------------------------------------
        DisplayStartingLatitudeDMS()
        DisplayStartingLongitudeDMS()
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayEndingLocator()
        'Display Maidenhead Locator value
        '---------------------------------------------------------------------
        txtEndingLocator.Text = EndingLocation.Locator
    End Sub

    '-------------------------------------------------------------------------
    Private Sub DisplayStartingLocator()
        'Display Maidenhead Locator value
        '---------------------------------------------------------------------
        txtStartingLocator.Text = StartingLocation.Locator
    End Sub
#End Region

End Class
