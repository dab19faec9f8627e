<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDistanceCalculator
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDistanceCalculator))
        Me.txtStartingLatitude_Deg = New System.Windows.Forms.TextBox()
        Me.txtStartingLatitude_Min = New System.Windows.Forms.TextBox()
        Me.txtStartingLatitude_Sec = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtStartingLongitude_Sec = New System.Windows.Forms.TextBox()
        Me.txtStartingLongitude_Deg = New System.Windows.Forms.TextBox()
        Me.txtStartingLongitude_Min = New System.Windows.Forms.TextBox()
        Me.pnlStartingLocation = New System.Windows.Forms.Panel()
        Me.lblHomeSaved_Starting = New System.Windows.Forms.Label()
        Me.picStartingHome = New System.Windows.Forms.PictureBox()
        Me.txtStartingLongitude = New System.Windows.Forms.TextBox()
        Me.txtStartingLatitude = New System.Windows.Forms.TextBox()
        Me.btnStartingEW = New System.Windows.Forms.Button()
        Me.btnStartingNS = New System.Windows.Forms.Button()
        Me.txtStartingLocator = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlEndingLocation = New System.Windows.Forms.Panel()
        Me.lblHomeSaved_Ending = New System.Windows.Forms.Label()
        Me.picEndingHome = New System.Windows.Forms.PictureBox()
        Me.txtEndingLongitude = New System.Windows.Forms.TextBox()
        Me.txtEndingLatitude = New System.Windows.Forms.TextBox()
        Me.btnEndingEW = New System.Windows.Forms.Button()
        Me.btnEndingNS = New System.Windows.Forms.Button()
        Me.txtEndingLocator = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtEndingLatitude_Deg = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtEndingLatitude_Min = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEndingLatitude_Sec = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtEndingLongitude_Sec = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtEndingLongitude_Deg = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtEndingLongitude_Min = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pnlShortPath = New System.Windows.Forms.Panel()
        Me.lblDistance_Short = New System.Windows.Forms.Label()
        Me.lblBearing_Short = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblUnits_Short = New System.Windows.Forms.Label()
        Me.pnlLongPath = New System.Windows.Forms.Panel()
        Me.lblDistance_Long = New System.Windows.Forms.Label()
        Me.lblBearing_Long = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblUnits_Long = New System.Windows.Forms.Label()
        Me.tmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.tsbtnUseHome = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbtnMiles = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnKilometers = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnMinimize = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnAbout = New System.Windows.Forms.ToolStripButton()
        Me.tsbtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.pnlStartingLocation.SuspendLayout()
        CType(Me.picStartingHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEndingLocation.SuspendLayout()
        CType(Me.picEndingHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShortPath.SuspendLayout()
        Me.pnlLongPath.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtStartingLatitude_Deg
        '
        Me.txtStartingLatitude_Deg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLatitude_Deg.Location = New System.Drawing.Point(247, 49)
        Me.txtStartingLatitude_Deg.Name = "txtStartingLatitude_Deg"
        Me.txtStartingLatitude_Deg.Size = New System.Drawing.Size(40, 26)
        Me.txtStartingLatitude_Deg.TabIndex = 2
        Me.txtStartingLatitude_Deg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStartingLatitude_Min
        '
        Me.txtStartingLatitude_Min.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLatitude_Min.Location = New System.Drawing.Point(346, 48)
        Me.txtStartingLatitude_Min.Name = "txtStartingLatitude_Min"
        Me.txtStartingLatitude_Min.Size = New System.Drawing.Size(40, 26)
        Me.txtStartingLatitude_Min.TabIndex = 3
        Me.txtStartingLatitude_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStartingLatitude_Sec
        '
        Me.txtStartingLatitude_Sec.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLatitude_Sec.Location = New System.Drawing.Point(445, 49)
        Me.txtStartingLatitude_Sec.Name = "txtStartingLatitude_Sec"
        Me.txtStartingLatitude_Sec.Size = New System.Drawing.Size(56, 26)
        Me.txtStartingLatitude_Sec.TabIndex = 4
        Me.txtStartingLatitude_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Latitude"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(392, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "min"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(293, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "deg"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(507, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "sec"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(507, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 18)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "sec"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(293, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 18)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "deg"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(392, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 18)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "min"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 84)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 18)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Longitude"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStartingLongitude_Sec
        '
        Me.txtStartingLongitude_Sec.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLongitude_Sec.Location = New System.Drawing.Point(445, 81)
        Me.txtStartingLongitude_Sec.Name = "txtStartingLongitude_Sec"
        Me.txtStartingLongitude_Sec.Size = New System.Drawing.Size(56, 26)
        Me.txtStartingLongitude_Sec.TabIndex = 7
        Me.txtStartingLongitude_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStartingLongitude_Deg
        '
        Me.txtStartingLongitude_Deg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLongitude_Deg.Location = New System.Drawing.Point(247, 81)
        Me.txtStartingLongitude_Deg.Name = "txtStartingLongitude_Deg"
        Me.txtStartingLongitude_Deg.Size = New System.Drawing.Size(40, 26)
        Me.txtStartingLongitude_Deg.TabIndex = 5
        Me.txtStartingLongitude_Deg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStartingLongitude_Min
        '
        Me.txtStartingLongitude_Min.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLongitude_Min.Location = New System.Drawing.Point(346, 81)
        Me.txtStartingLongitude_Min.Name = "txtStartingLongitude_Min"
        Me.txtStartingLongitude_Min.Size = New System.Drawing.Size(40, 26)
        Me.txtStartingLongitude_Min.TabIndex = 6
        Me.txtStartingLongitude_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlStartingLocation
        '
        Me.pnlStartingLocation.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlStartingLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlStartingLocation.Controls.Add(Me.lblHomeSaved_Starting)
        Me.pnlStartingLocation.Controls.Add(Me.picStartingHome)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLongitude)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLatitude)
        Me.pnlStartingLocation.Controls.Add(Me.btnStartingEW)
        Me.pnlStartingLocation.Controls.Add(Me.btnStartingNS)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLocator)
        Me.pnlStartingLocation.Controls.Add(Me.Label10)
        Me.pnlStartingLocation.Controls.Add(Me.Label9)
        Me.pnlStartingLocation.Controls.Add(Me.Label5)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLatitude_Deg)
        Me.pnlStartingLocation.Controls.Add(Me.Label6)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLatitude_Min)
        Me.pnlStartingLocation.Controls.Add(Me.Label7)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLatitude_Sec)
        Me.pnlStartingLocation.Controls.Add(Me.Label8)
        Me.pnlStartingLocation.Controls.Add(Me.Label1)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLongitude_Sec)
        Me.pnlStartingLocation.Controls.Add(Me.Label2)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLongitude_Deg)
        Me.pnlStartingLocation.Controls.Add(Me.Label3)
        Me.pnlStartingLocation.Controls.Add(Me.txtStartingLongitude_Min)
        Me.pnlStartingLocation.Controls.Add(Me.Label4)
        Me.pnlStartingLocation.Location = New System.Drawing.Point(8, 36)
        Me.pnlStartingLocation.Name = "pnlStartingLocation"
        Me.pnlStartingLocation.Size = New System.Drawing.Size(781, 122)
        Me.pnlStartingLocation.TabIndex = 5
        '
        'lblHomeSaved_Starting
        '
        Me.lblHomeSaved_Starting.AutoSize = True
        Me.lblHomeSaved_Starting.BackColor = System.Drawing.Color.Yellow
        Me.lblHomeSaved_Starting.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeSaved_Starting.ForeColor = System.Drawing.Color.Black
        Me.lblHomeSaved_Starting.Location = New System.Drawing.Point(183, 11)
        Me.lblHomeSaved_Starting.Name = "lblHomeSaved_Starting"
        Me.lblHomeSaved_Starting.Size = New System.Drawing.Size(177, 19)
        Me.lblHomeSaved_Starting.TabIndex = 22
        Me.lblHomeSaved_Starting.Text = "Home Location Saved"
        '
        'picStartingHome
        '
        Me.picStartingHome.Image = My.Resources.Resources.home_darkblue
        Me.picStartingHome.Location = New System.Drawing.Point(157, 10)
        Me.picStartingHome.Name = "picStartingHome"
        Me.picStartingHome.Size = New System.Drawing.Size(20, 20)
        Me.picStartingHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStartingHome.TabIndex = 21
        Me.picStartingHome.TabStop = False
        '
        'txtStartingLongitude
        '
        Me.txtStartingLongitude.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLongitude.Location = New System.Drawing.Point(95, 81)
        Me.txtStartingLongitude.Name = "txtStartingLongitude"
        Me.txtStartingLongitude.Size = New System.Drawing.Size(133, 26)
        Me.txtStartingLongitude.TabIndex = 1
        '
        'txtStartingLatitude
        '
        Me.txtStartingLatitude.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLatitude.Location = New System.Drawing.Point(95, 48)
        Me.txtStartingLatitude.Name = "txtStartingLatitude"
        Me.txtStartingLatitude.Size = New System.Drawing.Size(133, 26)
        Me.txtStartingLatitude.TabIndex = 0
        '
        'btnStartingEW
        '
        Me.btnStartingEW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnStartingEW.Location = New System.Drawing.Point(558, 80)
        Me.btnStartingEW.Name = "btnStartingEW"
        Me.btnStartingEW.Size = New System.Drawing.Size(76, 26)
        Me.btnStartingEW.TabIndex = 9
        Me.btnStartingEW.Text = "West"
        Me.btnStartingEW.UseVisualStyleBackColor = True
        '
        'btnStartingNS
        '
        Me.btnStartingNS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnStartingNS.Location = New System.Drawing.Point(558, 48)
        Me.btnStartingNS.Name = "btnStartingNS"
        Me.btnStartingNS.Size = New System.Drawing.Size(76, 26)
        Me.btnStartingNS.TabIndex = 8
        Me.btnStartingNS.Text = "North"
        Me.btnStartingNS.UseVisualStyleBackColor = True
        '
        'txtStartingLocator
        '
        Me.txtStartingLocator.BackColor = System.Drawing.Color.LightPink
        Me.txtStartingLocator.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartingLocator.Location = New System.Drawing.Point(659, 74)
        Me.txtStartingLocator.Name = "txtStartingLocator"
        Me.txtStartingLocator.Size = New System.Drawing.Size(104, 32)
        Me.txtStartingLocator.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(656, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 18)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Locator"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(11, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 19)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Starting Location"
        '
        'pnlEndingLocation
        '
        Me.pnlEndingLocation.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlEndingLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlEndingLocation.Controls.Add(Me.lblHomeSaved_Ending)
        Me.pnlEndingLocation.Controls.Add(Me.picEndingHome)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLongitude)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLatitude)
        Me.pnlEndingLocation.Controls.Add(Me.btnEndingEW)
        Me.pnlEndingLocation.Controls.Add(Me.btnEndingNS)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLocator)
        Me.pnlEndingLocation.Controls.Add(Me.Label11)
        Me.pnlEndingLocation.Controls.Add(Me.Label12)
        Me.pnlEndingLocation.Controls.Add(Me.Label13)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLatitude_Deg)
        Me.pnlEndingLocation.Controls.Add(Me.Label14)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLatitude_Min)
        Me.pnlEndingLocation.Controls.Add(Me.Label15)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLatitude_Sec)
        Me.pnlEndingLocation.Controls.Add(Me.Label16)
        Me.pnlEndingLocation.Controls.Add(Me.Label17)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLongitude_Sec)
        Me.pnlEndingLocation.Controls.Add(Me.Label18)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLongitude_Deg)
        Me.pnlEndingLocation.Controls.Add(Me.Label19)
        Me.pnlEndingLocation.Controls.Add(Me.txtEndingLongitude_Min)
        Me.pnlEndingLocation.Controls.Add(Me.Label20)
        Me.pnlEndingLocation.Location = New System.Drawing.Point(8, 164)
        Me.pnlEndingLocation.Name = "pnlEndingLocation"
        Me.pnlEndingLocation.Size = New System.Drawing.Size(781, 122)
        Me.pnlEndingLocation.TabIndex = 6
        '
        'lblHomeSaved_Ending
        '
        Me.lblHomeSaved_Ending.AutoSize = True
        Me.lblHomeSaved_Ending.BackColor = System.Drawing.Color.Yellow
        Me.lblHomeSaved_Ending.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeSaved_Ending.ForeColor = System.Drawing.Color.Black
        Me.lblHomeSaved_Ending.Location = New System.Drawing.Point(183, 10)
        Me.lblHomeSaved_Ending.Name = "lblHomeSaved_Ending"
        Me.lblHomeSaved_Ending.Size = New System.Drawing.Size(177, 19)
        Me.lblHomeSaved_Ending.TabIndex = 24
        Me.lblHomeSaved_Ending.Text = "Home Location Saved"
        '
        'picEndingHome
        '
        Me.picEndingHome.Image = My.Resources.Resources.home_darkblue
        Me.picEndingHome.Location = New System.Drawing.Point(157, 10)
        Me.picEndingHome.Name = "picEndingHome"
        Me.picEndingHome.Size = New System.Drawing.Size(20, 20)
        Me.picEndingHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEndingHome.TabIndex = 23
        Me.picEndingHome.TabStop = False
        '
        'txtEndingLongitude
        '
        Me.txtEndingLongitude.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLongitude.Location = New System.Drawing.Point(95, 83)
        Me.txtEndingLongitude.Name = "txtEndingLongitude"
        Me.txtEndingLongitude.Size = New System.Drawing.Size(133, 26)
        Me.txtEndingLongitude.TabIndex = 12
        '
        'txtEndingLatitude
        '
        Me.txtEndingLatitude.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLatitude.Location = New System.Drawing.Point(95, 50)
        Me.txtEndingLatitude.Name = "txtEndingLatitude"
        Me.txtEndingLatitude.Size = New System.Drawing.Size(133, 26)
        Me.txtEndingLatitude.TabIndex = 11
        '
        'btnEndingEW
        '
        Me.btnEndingEW.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEndingEW.Location = New System.Drawing.Point(558, 80)
        Me.btnEndingEW.Name = "btnEndingEW"
        Me.btnEndingEW.Size = New System.Drawing.Size(76, 26)
        Me.btnEndingEW.TabIndex = 20
        Me.btnEndingEW.Text = "West"
        Me.btnEndingEW.UseVisualStyleBackColor = True
        '
        'btnEndingNS
        '
        Me.btnEndingNS.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnEndingNS.Location = New System.Drawing.Point(558, 48)
        Me.btnEndingNS.Name = "btnEndingNS"
        Me.btnEndingNS.Size = New System.Drawing.Size(76, 26)
        Me.btnEndingNS.TabIndex = 19
        Me.btnEndingNS.Text = "North"
        Me.btnEndingNS.UseVisualStyleBackColor = True
        '
        'txtEndingLocator
        '
        Me.txtEndingLocator.BackColor = System.Drawing.Color.LightPink
        Me.txtEndingLocator.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLocator.Location = New System.Drawing.Point(659, 74)
        Me.txtEndingLocator.Name = "txtEndingLocator"
        Me.txtEndingLocator.Size = New System.Drawing.Size(104, 32)
        Me.txtEndingLocator.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(656, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 18)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Locator"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(11, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(135, 19)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Ending Location"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(507, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 18)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "sec"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndingLatitude_Deg
        '
        Me.txtEndingLatitude_Deg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLatitude_Deg.Location = New System.Drawing.Point(247, 50)
        Me.txtEndingLatitude_Deg.Name = "txtEndingLatitude_Deg"
        Me.txtEndingLatitude_Deg.Size = New System.Drawing.Size(40, 26)
        Me.txtEndingLatitude_Deg.TabIndex = 13
        Me.txtEndingLatitude_Deg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(293, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(35, 18)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "deg"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndingLatitude_Min
        '
        Me.txtEndingLatitude_Min.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLatitude_Min.Location = New System.Drawing.Point(346, 50)
        Me.txtEndingLatitude_Min.Name = "txtEndingLatitude_Min"
        Me.txtEndingLatitude_Min.Size = New System.Drawing.Size(40, 26)
        Me.txtEndingLatitude_Min.TabIndex = 14
        Me.txtEndingLatitude_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(392, 84)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 18)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "min"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndingLatitude_Sec
        '
        Me.txtEndingLatitude_Sec.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLatitude_Sec.Location = New System.Drawing.Point(445, 49)
        Me.txtEndingLatitude_Sec.Name = "txtEndingLatitude_Sec"
        Me.txtEndingLatitude_Sec.Size = New System.Drawing.Size(56, 26)
        Me.txtEndingLatitude_Sec.TabIndex = 15
        Me.txtEndingLatitude_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(12, 84)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 18)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Longitude"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(25, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 18)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Latitude"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEndingLongitude_Sec
        '
        Me.txtEndingLongitude_Sec.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLongitude_Sec.Location = New System.Drawing.Point(445, 81)
        Me.txtEndingLongitude_Sec.Name = "txtEndingLongitude_Sec"
        Me.txtEndingLongitude_Sec.Size = New System.Drawing.Size(56, 26)
        Me.txtEndingLongitude_Sec.TabIndex = 18
        Me.txtEndingLongitude_Sec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(392, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 18)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "min"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndingLongitude_Deg
        '
        Me.txtEndingLongitude_Deg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLongitude_Deg.Location = New System.Drawing.Point(247, 81)
        Me.txtEndingLongitude_Deg.Name = "txtEndingLongitude_Deg"
        Me.txtEndingLongitude_Deg.Size = New System.Drawing.Size(40, 26)
        Me.txtEndingLongitude_Deg.TabIndex = 16
        Me.txtEndingLongitude_Deg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(293, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 18)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "deg"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndingLongitude_Min
        '
        Me.txtEndingLongitude_Min.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingLongitude_Min.Location = New System.Drawing.Point(346, 81)
        Me.txtEndingLongitude_Min.Name = "txtEndingLongitude_Min"
        Me.txtEndingLongitude_Min.Size = New System.Drawing.Size(40, 26)
        Me.txtEndingLongitude_Min.TabIndex = 17
        Me.txtEndingLongitude_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(507, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 18)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "sec"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShortPath
        '
        Me.pnlShortPath.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlShortPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlShortPath.Controls.Add(Me.lblDistance_Short)
        Me.pnlShortPath.Controls.Add(Me.lblBearing_Short)
        Me.pnlShortPath.Controls.Add(Me.Label22)
        Me.pnlShortPath.Controls.Add(Me.Label24)
        Me.pnlShortPath.Controls.Add(Me.Label26)
        Me.pnlShortPath.Controls.Add(Me.Label27)
        Me.pnlShortPath.Controls.Add(Me.lblUnits_Short)
        Me.pnlShortPath.Location = New System.Drawing.Point(8, 292)
        Me.pnlShortPath.Name = "pnlShortPath"
        Me.pnlShortPath.Size = New System.Drawing.Size(386, 85)
        Me.pnlShortPath.TabIndex = 7
        '
        'lblDistance_Short
        '
        Me.lblDistance_Short.BackColor = System.Drawing.SystemColors.Window
        Me.lblDistance_Short.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDistance_Short.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDistance_Short.Location = New System.Drawing.Point(92, 39)
        Me.lblDistance_Short.Name = "lblDistance_Short"
        Me.lblDistance_Short.Size = New System.Drawing.Size(81, 29)
        Me.lblDistance_Short.TabIndex = 17
        Me.lblDistance_Short.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBearing_Short
        '
        Me.lblBearing_Short.BackColor = System.Drawing.SystemColors.Window
        Me.lblBearing_Short.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBearing_Short.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBearing_Short.Location = New System.Drawing.Point(288, 40)
        Me.lblBearing_Short.Name = "lblBearing_Short"
        Me.lblBearing_Short.Size = New System.Drawing.Size(40, 29)
        Me.lblBearing_Short.TabIndex = 16
        Me.lblBearing_Short.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(11, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(152, 19)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Short Path Results"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(334, 44)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 18)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "deg"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(220, 44)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(63, 18)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Bearing"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(16, 45)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 18)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Distance"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits_Short
        '
        Me.lblUnits_Short.AutoSize = True
        Me.lblUnits_Short.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits_Short.Location = New System.Drawing.Point(176, 44)
        Me.lblUnits_Short.Name = "lblUnits_Short"
        Me.lblUnits_Short.Size = New System.Drawing.Size(25, 18)
        Me.lblUnits_Short.TabIndex = 5
        Me.lblUnits_Short.Text = "mi"
        Me.lblUnits_Short.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlLongPath
        '
        Me.pnlLongPath.BackColor = System.Drawing.Color.Gainsboro
        Me.pnlLongPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLongPath.Controls.Add(Me.lblDistance_Long)
        Me.pnlLongPath.Controls.Add(Me.lblBearing_Long)
        Me.pnlLongPath.Controls.Add(Me.Label21)
        Me.pnlLongPath.Controls.Add(Me.Label23)
        Me.pnlLongPath.Controls.Add(Me.Label25)
        Me.pnlLongPath.Controls.Add(Me.Label28)
        Me.pnlLongPath.Controls.Add(Me.lblUnits_Long)
        Me.pnlLongPath.Location = New System.Drawing.Point(403, 292)
        Me.pnlLongPath.Name = "pnlLongPath"
        Me.pnlLongPath.Size = New System.Drawing.Size(386, 85)
        Me.pnlLongPath.TabIndex = 8
        '
        'lblDistance_Long
        '
        Me.lblDistance_Long.BackColor = System.Drawing.SystemColors.Window
        Me.lblDistance_Long.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDistance_Long.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDistance_Long.Location = New System.Drawing.Point(92, 39)
        Me.lblDistance_Long.Name = "lblDistance_Long"
        Me.lblDistance_Long.Size = New System.Drawing.Size(81, 29)
        Me.lblDistance_Long.TabIndex = 18
        Me.lblDistance_Long.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBearing_Long
        '
        Me.lblBearing_Long.BackColor = System.Drawing.SystemColors.Window
        Me.lblBearing_Long.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBearing_Long.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblBearing_Long.Location = New System.Drawing.Point(288, 40)
        Me.lblBearing_Long.Name = "lblBearing_Long"
        Me.lblBearing_Long.Size = New System.Drawing.Size(40, 29)
        Me.lblBearing_Long.TabIndex = 15
        Me.lblBearing_Long.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(11, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 19)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Long Path Results"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(333, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 18)
        Me.Label23.TabIndex = 12
        Me.Label23.Text = "deg"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(220, 44)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 18)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Bearing"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 45)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 18)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Distance"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits_Long
        '
        Me.lblUnits_Long.AutoSize = True
        Me.lblUnits_Long.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnits_Long.Location = New System.Drawing.Point(176, 44)
        Me.lblUnits_Long.Name = "lblUnits_Long"
        Me.lblUnits_Long.Size = New System.Drawing.Size(25, 18)
        Me.lblUnits_Long.TabIndex = 5
        Me.lblUnits_Long.Text = "mi"
        Me.lblUnits_Long.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrMain
        '
        '
        'tsMain
        '
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnUseHome, Me.ToolStripSeparator1, Me.tsbtnMiles, Me.tsbtnKilometers, Me.tsbtnExit, Me.tsbtnMinimize, Me.tsbtnAbout, Me.tsbtnHelp})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(798, 25)
        Me.tsMain.TabIndex = 9
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsbtnUseHome
        '
        Me.tsbtnUseHome.BackColor = System.Drawing.Color.Yellow
        Me.tsbtnUseHome.Image = My.Resources.Resources.home_darkblue
        Me.tsbtnUseHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnUseHome.Name = "tsbtnUseHome"
        Me.tsbtnUseHome.Size = New System.Drawing.Size(60, 22)
        Me.tsbtnUseHome.Text = "Home"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnMiles
        '
        Me.tsbtnMiles.BackColor = System.Drawing.Color.LightGreen
        Me.tsbtnMiles.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnMiles.Image = CType(resources.GetObject("tsbtnMiles.Image"), System.Drawing.Image)
        Me.tsbtnMiles.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMiles.Name = "tsbtnMiles"
        Me.tsbtnMiles.Size = New System.Drawing.Size(39, 22)
        Me.tsbtnMiles.Text = "Miles"
        '
        'tsbtnKilometers
        '
        Me.tsbtnKilometers.BackColor = System.Drawing.Color.Silver
        Me.tsbtnKilometers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbtnKilometers.Image = CType(resources.GetObject("tsbtnKilometers.Image"), System.Drawing.Image)
        Me.tsbtnKilometers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnKilometers.Name = "tsbtnKilometers"
        Me.tsbtnKilometers.Size = New System.Drawing.Size(67, 22)
        Me.tsbtnKilometers.Text = "Kilometers"
        '
        'tsbtnExit
        '
        Me.tsbtnExit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnExit.Image = My.Resources.Resources.exit_red
        Me.tsbtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExit.Name = "tsbtnExit"
        Me.tsbtnExit.Size = New System.Drawing.Size(45, 22)
        Me.tsbtnExit.Text = "Exit"
        '
        'tsbtnMinimize
        '
        Me.tsbtnMinimize.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnMinimize.Image = My.Resources.Resources.minimize_gray
        Me.tsbtnMinimize.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMinimize.Name = "tsbtnMinimize"
        Me.tsbtnMinimize.Size = New System.Drawing.Size(76, 22)
        Me.tsbtnMinimize.Text = "Minimize"
        '
        'tsbtnAbout
        '
        Me.tsbtnAbout.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnAbout.Image = My.Resources.Resources.info_blue
        Me.tsbtnAbout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnAbout.Name = "tsbtnAbout"
        Me.tsbtnAbout.Size = New System.Drawing.Size(60, 22)
        Me.tsbtnAbout.Text = "About"
        '
        'tsbtnHelp
        '
        Me.tsbtnHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbtnHelp.Image = My.Resources.Resources.help_olive
        Me.tsbtnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnHelp.Name = "tsbtnHelp"
        Me.tsbtnHelp.Size = New System.Drawing.Size(52, 22)
        Me.tsbtnHelp.Text = "Help"
        '
        'frmDistanceCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(798, 386)
        Me.ControlBox = False
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.pnlLongPath)
        Me.Controls.Add(Me.pnlShortPath)
        Me.Controls.Add(Me.pnlEndingLocation)
        Me.Controls.Add(Me.pnlStartingLocation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDistanceCalculator"
        Me.Text = "DistCalc -- Distance, Bearing, & Maidenhead Locator Calculator"
        Me.pnlStartingLocation.ResumeLayout(False)
        Me.pnlStartingLocation.PerformLayout()
        CType(Me.picStartingHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEndingLocation.ResumeLayout(False)
        Me.pnlEndingLocation.PerformLayout()
        CType(Me.picEndingHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShortPath.ResumeLayout(False)
        Me.pnlShortPath.PerformLayout()
        Me.pnlLongPath.ResumeLayout(False)
        Me.pnlLongPath.PerformLayout()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtStartingLatitude_Deg As TextBox
    Friend WithEvents txtStartingLatitude_Min As TextBox
    Friend WithEvents txtStartingLatitude_Sec As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtStartingLongitude_Sec As TextBox
    Friend WithEvents txtStartingLongitude_Deg As TextBox
    Friend WithEvents txtStartingLongitude_Min As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents pnlStartingLocation As Panel
    Friend WithEvents btnStartingEW As Button
    Friend WithEvents btnStartingNS As Button
    Friend WithEvents txtStartingLocator As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents pnlEndingLocation As Panel
    Friend WithEvents btnEndingEW As Button
    Friend WithEvents btnEndingNS As Button
    Friend WithEvents txtEndingLocator As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents txtEndingLatitude_Deg As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtEndingLatitude_Min As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtEndingLatitude_Sec As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtEndingLongitude_Sec As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtEndingLongitude_Deg As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtEndingLongitude_Min As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents pnlShortPath As Panel
    Friend WithEvents lblDistance_Short As Label
    Friend WithEvents lblBearing_Short As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents lblUnits_Short As Label
    Friend WithEvents pnlLongPath As Panel
    Friend WithEvents lblDistance_Long As Label
    Friend WithEvents lblBearing_Long As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents lblUnits_Long As Label
    Friend WithEvents tmrMain As Timer
    Friend WithEvents tsMain As ToolStrip
    Friend WithEvents txtStartingLongitude As TextBox
    Friend WithEvents txtStartingLatitude As TextBox
    Friend WithEvents txtEndingLongitude As TextBox
    Friend WithEvents txtEndingLatitude As TextBox
    Friend WithEvents tsbtnMiles As ToolStripButton
    Friend WithEvents tsbtnKilometers As ToolStripButton
    Friend WithEvents tsbtnHelp As ToolStripButton
    Friend WithEvents tsbtnExit As ToolStripButton
    Friend WithEvents tsbtnAbout As ToolStripButton
    Friend WithEvents picStartingHome As PictureBox
    Friend WithEvents picEndingHome As PictureBox
    Friend WithEvents tsbtnMinimize As ToolStripButton
    Friend WithEvents tsbtnUseHome As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents lblHomeSaved_Starting As Label
    Friend WithEvents lblHomeSaved_Ending As Label
End Class
