<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbInput3 = New System.Windows.Forms.TextBox()
        Me.tbRange3 = New System.Windows.Forms.TrackBar()
        Me.lblNED = New System.Windows.Forms.Label()
        Me.btnChangeNetwork = New System.Windows.Forms.Button()
        Me.btnCheckNetwork = New System.Windows.Forms.Button()
        Me.gbVisualEffects = New System.Windows.Forms.GroupBox()
        Me.btnCheckVisual = New System.Windows.Forms.Button()
        Me.lblCS = New System.Windows.Forms.Label()
        Me.lblStatusCS = New System.Windows.Forms.Label()
        Me.btnChangeVisual = New System.Windows.Forms.Button()
        Me.rbBPF = New System.Windows.Forms.RadioButton()
        Me.rbLet = New System.Windows.Forms.RadioButton()
        Me.rbBP = New System.Windows.Forms.RadioButton()
        Me.rbBA = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblChoosePP = New System.Windows.Forms.Label()
        Me.btnChangePP = New System.Windows.Forms.Button()
        Me.comboxPowerPlan = New System.Windows.Forms.ComboBox()
        Me.llFTT = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCheckSmartActiveHoursState = New System.Windows.Forms.Button()
        Me.btnChangeSmartActiveHoursState = New System.Windows.Forms.Button()
        Me.tbSmartActiveHoursState = New System.Windows.Forms.TrackBar()
        Me.tboxSmartActiveHoursState = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblMouse = New System.Windows.Forms.Label()
        Me.btnMouseChange = New System.Windows.Forms.Button()
        Me.cboxMouse = New System.Windows.Forms.ComboBox()
        Me.btnGMOFF = New System.Windows.Forms.Button()
        Me.btnGMON = New System.Windows.Forms.Button()
        Me.gbGameMode = New System.Windows.Forms.GroupBox()
        Me.gbNotifications = New System.Windows.Forms.GroupBox()
        Me.btnEnableNotif = New System.Windows.Forms.Button()
        Me.btnDisableNotif = New System.Windows.Forms.Button()
        Me.gbP2P = New System.Windows.Forms.GroupBox()
        Me.btnP2PInternet = New System.Windows.Forms.Button()
        Me.btnP2POff = New System.Windows.Forms.Button()
        Me.btnP2PLocal = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.tbRange3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVisualEffects.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.tbSmartActiveHoursState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gbGameMode.SuspendLayout()
        Me.gbNotifications.SuspendLayout()
        Me.gbP2P.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbInput3)
        Me.GroupBox1.Controls.Add(Me.tbRange3)
        Me.GroupBox1.Controls.Add(Me.lblNED)
        Me.GroupBox1.Controls.Add(Me.btnChangeNetwork)
        Me.GroupBox1.Controls.Add(Me.btnCheckNetwork)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(337, 89)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Network (Nagle's Algorithm)"
        Me.ToolTip1.SetToolTip(Me.GroupBox1, "To optimize Windows 10 network for gaming, you can choose to disable Nagle’s algo" &
        "rithm by moving the slider to ""Disable""")
        '
        'tbInput3
        '
        Me.tbInput3.Location = New System.Drawing.Point(167, 36)
        Me.tbInput3.Name = "tbInput3"
        Me.tbInput3.ReadOnly = True
        Me.tbInput3.Size = New System.Drawing.Size(70, 20)
        Me.tbInput3.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.tbInput3, "Shows ""Enable"" or ""Disable""")
        '
        'tbRange3
        '
        Me.tbRange3.Location = New System.Drawing.Point(114, 36)
        Me.tbRange3.Maximum = 1
        Me.tbRange3.Name = "tbRange3"
        Me.tbRange3.Size = New System.Drawing.Size(47, 45)
        Me.tbRange3.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.tbRange3, "Change from ""Enable"" or ""Disabled""")
        '
        'lblNED
        '
        Me.lblNED.AutoSize = True
        Me.lblNED.Location = New System.Drawing.Point(15, 39)
        Me.lblNED.Name = "lblNED"
        Me.lblNED.Size = New System.Drawing.Size(93, 13)
        Me.lblNED.TabIndex = 19
        Me.lblNED.Text = "Enable or Disable:"
        Me.ToolTip1.SetToolTip(Me.lblNED, "To optimize Windows 10 network for gaming, choose disable by moving the slider to" &
        " ""Disable"" to the right ")
        '
        'btnChangeNetwork
        '
        Me.btnChangeNetwork.Location = New System.Drawing.Point(245, 49)
        Me.btnChangeNetwork.Name = "btnChangeNetwork"
        Me.btnChangeNetwork.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeNetwork.TabIndex = 3
        Me.btnChangeNetwork.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.btnChangeNetwork, "Change the network setting based on slider")
        Me.btnChangeNetwork.UseVisualStyleBackColor = True
        '
        'btnCheckNetwork
        '
        Me.btnCheckNetwork.Location = New System.Drawing.Point(245, 20)
        Me.btnCheckNetwork.Name = "btnCheckNetwork"
        Me.btnCheckNetwork.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckNetwork.TabIndex = 2
        Me.btnCheckNetwork.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.btnCheckNetwork, "Check to see current setting for network")
        Me.btnCheckNetwork.UseVisualStyleBackColor = True
        '
        'gbVisualEffects
        '
        Me.gbVisualEffects.Controls.Add(Me.btnCheckVisual)
        Me.gbVisualEffects.Controls.Add(Me.lblCS)
        Me.gbVisualEffects.Controls.Add(Me.lblStatusCS)
        Me.gbVisualEffects.Controls.Add(Me.btnChangeVisual)
        Me.gbVisualEffects.Controls.Add(Me.rbBPF)
        Me.gbVisualEffects.Controls.Add(Me.rbLet)
        Me.gbVisualEffects.Controls.Add(Me.rbBP)
        Me.gbVisualEffects.Controls.Add(Me.rbBA)
        Me.gbVisualEffects.Location = New System.Drawing.Point(13, 160)
        Me.gbVisualEffects.Name = "gbVisualEffects"
        Me.gbVisualEffects.Size = New System.Drawing.Size(337, 156)
        Me.gbVisualEffects.TabIndex = 11
        Me.gbVisualEffects.TabStop = False
        Me.gbVisualEffects.Text = "Visual Effects"
        Me.ToolTip1.SetToolTip(Me.gbVisualEffects, "To optimize Windows 10 for gaming, you can choose ""Best Performance""")
        '
        'btnCheckVisual
        '
        Me.btnCheckVisual.Location = New System.Drawing.Point(245, 20)
        Me.btnCheckVisual.Name = "btnCheckVisual"
        Me.btnCheckVisual.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckVisual.TabIndex = 4
        Me.btnCheckVisual.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.btnCheckVisual, "Check to see current setting for Visual Effects")
        Me.btnCheckVisual.UseVisualStyleBackColor = True
        '
        'lblCS
        '
        Me.lblCS.AutoSize = True
        Me.lblCS.Location = New System.Drawing.Point(102, 25)
        Me.lblCS.Name = "lblCS"
        Me.lblCS.Size = New System.Drawing.Size(25, 13)
        Me.lblCS.TabIndex = 16
        Me.lblCS.Text = "???"
        Me.ToolTip1.SetToolTip(Me.lblCS, "Shows current Visual Effects setting")
        '
        'lblStatusCS
        '
        Me.lblStatusCS.AutoSize = True
        Me.lblStatusCS.Location = New System.Drawing.Point(15, 25)
        Me.lblStatusCS.Name = "lblStatusCS"
        Me.lblStatusCS.Size = New System.Drawing.Size(80, 13)
        Me.lblStatusCS.TabIndex = 15
        Me.lblStatusCS.Text = "Current Setting:"
        Me.ToolTip1.SetToolTip(Me.lblStatusCS, "Shows current Visual Effects setting")
        '
        'btnChangeVisual
        '
        Me.btnChangeVisual.Location = New System.Drawing.Point(245, 75)
        Me.btnChangeVisual.Name = "btnChangeVisual"
        Me.btnChangeVisual.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeVisual.TabIndex = 5
        Me.btnChangeVisual.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.btnChangeVisual, "Change the Visual Effects setting based on your radiobutton selection")
        Me.btnChangeVisual.UseVisualStyleBackColor = True
        '
        'rbBPF
        '
        Me.rbBPF.AutoSize = True
        Me.rbBPF.Location = New System.Drawing.Point(18, 121)
        Me.rbBPF.Name = "rbBPF"
        Me.rbBPF.Size = New System.Drawing.Size(194, 17)
        Me.rbBPF.TabIndex = 3
        Me.rbBPF.TabStop = True
        Me.rbBPF.Text = "Best Performance with Smooth Font"
        Me.ToolTip1.SetToolTip(Me.rbBPF, "Best performance. Choose this if you need the best performance but with with nice" &
        " looking text fonts")
        Me.rbBPF.UseVisualStyleBackColor = True
        '
        'rbLet
        '
        Me.rbLet.AutoSize = True
        Me.rbLet.Location = New System.Drawing.Point(18, 52)
        Me.rbLet.Name = "rbLet"
        Me.rbLet.Size = New System.Drawing.Size(124, 17)
        Me.rbLet.TabIndex = 0
        Me.rbLet.TabStop = True
        Me.rbLet.Text = "Let Windows Decide"
        Me.ToolTip1.SetToolTip(Me.rbLet, "Let the computer decide your Visual Effects based on your computer specifications" &
        ". This will make your computer slow")
        Me.rbLet.UseVisualStyleBackColor = True
        '
        'rbBP
        '
        Me.rbBP.AutoSize = True
        Me.rbBP.Location = New System.Drawing.Point(18, 98)
        Me.rbBP.Name = "rbBP"
        Me.rbBP.Size = New System.Drawing.Size(109, 17)
        Me.rbBP.TabIndex = 2
        Me.rbBP.TabStop = True
        Me.rbBP.Text = "Best Performance"
        Me.ToolTip1.SetToolTip(Me.rbBP, "Best performance. Choose this if you need the best performance but with ugly look" &
        "ing text fonts")
        Me.rbBP.UseVisualStyleBackColor = True
        '
        'rbBA
        '
        Me.rbBA.AutoSize = True
        Me.rbBA.Location = New System.Drawing.Point(18, 75)
        Me.rbBA.Name = "rbBA"
        Me.rbBA.Size = New System.Drawing.Size(107, 17)
        Me.rbBA.TabIndex = 1
        Me.rbBA.TabStop = True
        Me.rbBA.Text = "Best Appearance"
        Me.ToolTip1.SetToolTip(Me.rbBA, "Best looking Windows user interface. This will make your computer very slow")
        Me.rbBA.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblChoosePP)
        Me.GroupBox2.Controls.Add(Me.btnChangePP)
        Me.GroupBox2.Controls.Add(Me.comboxPowerPlan)
        Me.GroupBox2.Location = New System.Drawing.Point(356, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(337, 70)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Power Plan"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "To optimize Windows 10 for gaming, you can choose ""High Performance""")
        '
        'lblChoosePP
        '
        Me.lblChoosePP.AutoSize = True
        Me.lblChoosePP.Location = New System.Drawing.Point(12, 31)
        Me.lblChoosePP.Name = "lblChoosePP"
        Me.lblChoosePP.Size = New System.Drawing.Size(97, 13)
        Me.lblChoosePP.TabIndex = 19
        Me.lblChoosePP.Text = "Select Power Plan:"
        Me.ToolTip1.SetToolTip(Me.lblChoosePP, "Choose your Power Plan. Select the down arrow to see the options. Choose High Per" &
        "formance for great gaming ")
        '
        'btnChangePP
        '
        Me.btnChangePP.Location = New System.Drawing.Point(245, 26)
        Me.btnChangePP.Name = "btnChangePP"
        Me.btnChangePP.Size = New System.Drawing.Size(75, 23)
        Me.btnChangePP.TabIndex = 1
        Me.btnChangePP.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.btnChangePP, "Change the Power Plan setting based on your Power Plan selection from drop-down m" &
        "enu")
        Me.btnChangePP.UseVisualStyleBackColor = True
        '
        'comboxPowerPlan
        '
        Me.comboxPowerPlan.FormattingEnabled = True
        Me.comboxPowerPlan.Items.AddRange(New Object() {"Default", "Auto(Balanced)", "High Performance", "Power Saver", "Ultimate Performance"})
        Me.comboxPowerPlan.Location = New System.Drawing.Point(110, 28)
        Me.comboxPowerPlan.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.comboxPowerPlan.Name = "comboxPowerPlan"
        Me.comboxPowerPlan.Size = New System.Drawing.Size(124, 21)
        Me.comboxPowerPlan.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.comboxPowerPlan, "Choose your Power Plan. Select the down arrow to see the options. Choose High Per" &
        "formance for great gaming ")
        '
        'llFTT
        '
        Me.llFTT.AutoSize = True
        Me.llFTT.Location = New System.Drawing.Point(548, 382)
        Me.llFTT.Name = "llFTT"
        Me.llFTT.Size = New System.Drawing.Size(130, 13)
        Me.llFTT.TabIndex = 44
        Me.llFTT.TabStop = True
        Me.llFTT.Text = "VallaLia.example"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(476, 382)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Powered by:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Enable or Disable:"
        Me.ToolTip1.SetToolTip(Me.Label1, "To optimize Windows 10 Smart Active Hours for gaming, choose enable by moving the" &
        " slider to ""Enable"" to the left ")
        '
        'btnCheckSmartActiveHoursState
        '
        Me.btnCheckSmartActiveHoursState.Location = New System.Drawing.Point(246, 19)
        Me.btnCheckSmartActiveHoursState.Name = "btnCheckSmartActiveHoursState"
        Me.btnCheckSmartActiveHoursState.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckSmartActiveHoursState.TabIndex = 21
        Me.btnCheckSmartActiveHoursState.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.btnCheckSmartActiveHoursState, "Check to see current setting for Smart Active Hours setting")
        Me.btnCheckSmartActiveHoursState.UseVisualStyleBackColor = True
        '
        'btnChangeSmartActiveHoursState
        '
        Me.btnChangeSmartActiveHoursState.Location = New System.Drawing.Point(246, 48)
        Me.btnChangeSmartActiveHoursState.Name = "btnChangeSmartActiveHoursState"
        Me.btnChangeSmartActiveHoursState.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeSmartActiveHoursState.TabIndex = 20
        Me.btnChangeSmartActiveHoursState.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.btnChangeSmartActiveHoursState, "Change the Smart Active Hours setting based on slider")
        Me.btnChangeSmartActiveHoursState.UseVisualStyleBackColor = True
        '
        'tbSmartActiveHoursState
        '
        Me.tbSmartActiveHoursState.Location = New System.Drawing.Point(115, 32)
        Me.tbSmartActiveHoursState.Maximum = 1
        Me.tbSmartActiveHoursState.Name = "tbSmartActiveHoursState"
        Me.tbSmartActiveHoursState.Size = New System.Drawing.Size(47, 45)
        Me.tbSmartActiveHoursState.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.tbSmartActiveHoursState, "Change from ""Enable"" or ""Disabled""")
        '
        'tboxSmartActiveHoursState
        '
        Me.tboxSmartActiveHoursState.Location = New System.Drawing.Point(168, 32)
        Me.tboxSmartActiveHoursState.Name = "tboxSmartActiveHoursState"
        Me.tboxSmartActiveHoursState.ReadOnly = True
        Me.tboxSmartActiveHoursState.Size = New System.Drawing.Size(66, 20)
        Me.tboxSmartActiveHoursState.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.tboxSmartActiveHoursState, "Shows ""Enable"" or ""Disable""")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.tboxSmartActiveHoursState)
        Me.GroupBox3.Controls.Add(Me.tbSmartActiveHoursState)
        Me.GroupBox3.Controls.Add(Me.btnChangeSmartActiveHoursState)
        Me.GroupBox3.Controls.Add(Me.btnCheckSmartActiveHoursState)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(356, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(337, 85)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Smart Active Hours State"
        Me.ToolTip1.SetToolTip(Me.GroupBox3, "To optimize Windows 10 for gaming, set Smart Active Hours to enable")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblMouse)
        Me.GroupBox4.Controls.Add(Me.btnMouseChange)
        Me.GroupBox4.Controls.Add(Me.cboxMouse)
        Me.GroupBox4.Location = New System.Drawing.Point(356, 180)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(337, 74)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Mouse Acceleration"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "To optimize Windows 10 for gaming, set 1 to 1 based on your scaling")
        '
        'lblMouse
        '
        Me.lblMouse.AutoSize = True
        Me.lblMouse.Location = New System.Drawing.Point(12, 33)
        Me.lblMouse.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMouse.Name = "lblMouse"
        Me.lblMouse.Size = New System.Drawing.Size(118, 13)
        Me.lblMouse.TabIndex = 23
        Me.lblMouse.Text = "1-to-1 (Display Scaling):"
        Me.ToolTip1.SetToolTip(Me.lblMouse, "To optimize Windows 10 mouse acceleration for gaming, choose 1-to-1 based on you" &
        "r Display Scaling")
        '
        'btnMouseChange
        '
        Me.btnMouseChange.Location = New System.Drawing.Point(246, 28)
        Me.btnMouseChange.Name = "btnMouseChange"
        Me.btnMouseChange.Size = New System.Drawing.Size(75, 23)
        Me.btnMouseChange.TabIndex = 20
        Me.btnMouseChange.Text = "Change"
        Me.ToolTip1.SetToolTip(Me.btnMouseChange, "Change the Mouse 1-to-1 setting based on your Power Plan selection from drop-down" &
        " menu")
        Me.btnMouseChange.UseVisualStyleBackColor = True
        '
        'cboxMouse
        '
        Me.cboxMouse.FormattingEnabled = True
        Me.cboxMouse.Items.AddRange(New Object() {"Default", "100%", "125%", "150%", "175%", "200%", "225%", "250%", "300%", "350%"})
        Me.cboxMouse.Location = New System.Drawing.Point(145, 31)
        Me.cboxMouse.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboxMouse.Name = "cboxMouse"
        Me.cboxMouse.Size = New System.Drawing.Size(90, 21)
        Me.cboxMouse.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.cboxMouse, "Choose your mouse 1-to-1 setting based on Display Scaling. Select the down arrow " &
        "to see the options.")
        '
        'btnGMOFF
        '
        Me.btnGMOFF.Location = New System.Drawing.Point(224, 19)
        Me.btnGMOFF.Name = "btnGMOFF"
        Me.btnGMOFF.Size = New System.Drawing.Size(95, 23)
        Me.btnGMOFF.TabIndex = 1
        Me.btnGMOFF.Text = "Game Mode Off"
        Me.ToolTip1.SetToolTip(Me.btnGMOFF, "Turn Game Mode Off to get more FPS")
        Me.btnGMOFF.UseVisualStyleBackColor = True
        '
        'btnGMON
        '
        Me.btnGMON.Location = New System.Drawing.Point(22, 19)
        Me.btnGMON.Name = "btnGMON"
        Me.btnGMON.Size = New System.Drawing.Size(95, 23)
        Me.btnGMON.TabIndex = 0
        Me.btnGMON.Text = "Game Mode On"
        Me.ToolTip1.SetToolTip(Me.btnGMON, "Turn Game Mode On")
        Me.btnGMON.UseVisualStyleBackColor = True
        '
        'gbGameMode
        '
        Me.gbGameMode.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.gbGameMode.Controls.Add(Me.btnGMOFF)
        Me.gbGameMode.Controls.Add(Me.btnGMON)
        Me.gbGameMode.Location = New System.Drawing.Point(356, 260)
        Me.gbGameMode.Name = "gbGameMode"
        Me.gbGameMode.Size = New System.Drawing.Size(337, 56)
        Me.gbGameMode.TabIndex = 49
        Me.gbGameMode.TabStop = False
        Me.gbGameMode.Text = "Game Mode"
        Me.ToolTip1.SetToolTip(Me.gbGameMode, "To optimize Windows 10 for gaming, you can choose ""Disable"" for Notifications and " &
        "Action Center, choose ""Game Mode Off"" to get more FPS")
        '
        'gbNotifications
        '
        Me.gbNotifications.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.gbNotifications.Controls.Add(Me.btnEnableNotif)
        Me.gbNotifications.Controls.Add(Me.btnDisableNotif)
        Me.gbNotifications.Location = New System.Drawing.Point(355, 322)
        Me.gbNotifications.Name = "gbNotifications"
        Me.gbNotifications.Size = New System.Drawing.Size(337, 56)
        Me.gbNotifications.TabIndex = 50
        Me.gbNotifications.TabStop = False
        Me.gbNotifications.Text = "Notifications and Action Center"
        Me.ToolTip1.SetToolTip(Me.gbNotifications, "To optimize Windows 10 for gaming, you can choose ""Disable"" for Notifications and " &
        "Action Center, choose ""Disable""")
        '
        'btnEnableNotif
        '
        Me.btnEnableNotif.Location = New System.Drawing.Point(224, 19)
        Me.btnEnableNotif.Name = "btnEnableNotif"
        Me.btnEnableNotif.Size = New System.Drawing.Size(95, 23)
        Me.btnEnableNotif.TabIndex = 1
        Me.btnEnableNotif.Text = "Enable"
        Me.ToolTip1.SetToolTip(Me.btnEnableNotif, "Enable Notifications and Action Center")
        Me.btnEnableNotif.UseVisualStyleBackColor = True
        '
        'btnDisableNotif
        '
        Me.btnDisableNotif.Location = New System.Drawing.Point(22, 19)
        Me.btnDisableNotif.Name = "btnDisableNotif"
        Me.btnDisableNotif.Size = New System.Drawing.Size(95, 23)
        Me.btnDisableNotif.TabIndex = 0
        Me.btnDisableNotif.Text = "Disable"
        Me.ToolTip1.SetToolTip(Me.btnDisableNotif, "Disable Notifications and Action Center")
        Me.btnDisableNotif.UseVisualStyleBackColor = True
        '
        'gbP2P
        '
        Me.gbP2P.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.gbP2P.Controls.Add(Me.btnP2PLocal)
        Me.gbP2P.Controls.Add(Me.btnP2PInternet)
        Me.gbP2P.Controls.Add(Me.btnP2POff)
        Me.gbP2P.Location = New System.Drawing.Point(13, 322)
        Me.gbP2P.Name = "gbP2P"
        Me.gbP2P.Size = New System.Drawing.Size(337, 56)
        Me.gbP2P.TabIndex = 51
        Me.gbP2P.TabStop = False
        Me.gbP2P.Text = "P2P Downloads for Windows Updates"
        Me.ToolTip1.SetToolTip(Me.gbP2P, "To optimize Windows 10 for gaming, you can choose ""Off"" for P2P downloads or ""Lo" &
        "cal""")
        '
        'btnP2PInternet
        '
        Me.btnP2PInternet.Location = New System.Drawing.Point(219, 19)
        Me.btnP2PInternet.Name = "btnP2PInternet"
        Me.btnP2PInternet.Size = New System.Drawing.Size(95, 23)
        Me.btnP2PInternet.TabIndex = 1
        Me.btnP2PInternet.Text = "Internet"
        Me.ToolTip1.SetToolTip(Me.btnP2PInternet, "P2P On, PCs on my local network, and PCs on the Internet")
        Me.btnP2PInternet.UseVisualStyleBackColor = True
        '
        'btnP2POff
        '
        Me.btnP2POff.Location = New System.Drawing.Point(23, 19)
        Me.btnP2POff.Name = "btnP2POff"
        Me.btnP2POff.Size = New System.Drawing.Size(95, 23)
        Me.btnP2POff.TabIndex = 0
        Me.btnP2POff.Text = "Off"
        Me.ToolTip1.SetToolTip(Me.btnP2POff, "P2P Off")
        Me.btnP2POff.UseVisualStyleBackColor = True
        '
        'btnP2PLocal
        '
        Me.btnP2PLocal.Location = New System.Drawing.Point(121, 19)
        Me.btnP2PLocal.Name = "btnP2PLocal"
        Me.btnP2PLocal.Size = New System.Drawing.Size(95, 23)
        Me.btnP2PLocal.TabIndex = 2
        Me.btnP2PLocal.Text = "Local"
        Me.ToolTip1.SetToolTip(Me.btnP2PLocal, "P2P On, PCs on my local network")
        Me.btnP2PLocal.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.OptimizeW10Gaming.My.Resources.Resources.donateforgu150i
        Me.PictureBox2.Location = New System.Drawing.Point(31, 382)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 50
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.OptimizeW10Gaming.My.Resources.Resources.go12
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(337, 47)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 48
        Me.PictureBox1.TabStop = False
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 399)
        Me.Controls.Add(Me.gbP2P)
        Me.Controls.Add(Me.gbNotifications)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.gbGameMode)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.llFTT)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbVisualEffects)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(720, 438)
        Me.MinimumSize = New System.Drawing.Size(720, 438)
        Me.Name = "mainForm"
        Me.Text = "Optimize Windows 10 for Gaming"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.tbRange3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVisualEffects.ResumeLayout(False)
        Me.gbVisualEffects.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.tbSmartActiveHoursState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gbGameMode.ResumeLayout(False)
        Me.gbNotifications.ResumeLayout(False)
        Me.gbP2P.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents gbVisualEffects As GroupBox
    Friend WithEvents btnChangeVisual As Button
    Friend WithEvents rbBPF As RadioButton
    Friend WithEvents rbLet As RadioButton
    Friend WithEvents rbBP As RadioButton
    Friend WithEvents rbBA As RadioButton
    Friend WithEvents btnCheckVisual As Button
    Friend WithEvents lblCS As Label
    Friend WithEvents lblStatusCS As Label
    Friend WithEvents btnChangeNetwork As Button
    Friend WithEvents btnCheckNetwork As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents comboxPowerPlan As ComboBox
    Friend WithEvents btnChangePP As Button
    Friend WithEvents lblChoosePP As Label
    Friend WithEvents llFTT As LinkLabel
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents tbInput3 As TextBox
    Friend WithEvents tbRange3 As TrackBar
    Friend WithEvents lblNED As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents tboxSmartActiveHoursState As TextBox
    Friend WithEvents tbSmartActiveHoursState As TrackBar
    Friend WithEvents btnChangeSmartActiveHoursState As Button
    Friend WithEvents btnCheckSmartActiveHoursState As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents btnOneToOne As Button
    Friend WithEvents btnOneToOne150 As Button
    Friend WithEvents gbGameMode As GroupBox
    Friend WithEvents btnGMOFF As Button
    Friend WithEvents btnGMON As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents btnMouseChange As Button
    Friend WithEvents cboxMouse As ComboBox
    Friend WithEvents lblMouse As Label
    Friend WithEvents gbNotifications As GroupBox
    Friend WithEvents btnEnableNotif As Button
    Friend WithEvents btnDisableNotif As Button
    Friend WithEvents gbP2P As GroupBox
    Friend WithEvents btnP2PLocal As Button
    Friend WithEvents btnP2PInternet As Button
    Friend WithEvents btnP2POff As Button
End Class
