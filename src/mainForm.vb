' A Windows Forms window that reads and changes Windows settings through the registry and the
' powercfg tool. It covers TCP acknowledgment and no-delay values for each network interface, the
' visual effects preset, the power plan, the Windows Update SmartActiveHoursState value, mouse
' speed curves, game mode, notifications and the delivery optimization download mode. "Check"
' handlers read registry values into sliders, labels and text boxes, and "change" handlers write
' the current control state back. The network and smart active hours sliders carry state between
' the two steps, because a change writes whatever the slider holds, whether a check set it or the
' user dragged it. Form load runs the network check, the visual check and the smart active hours
' check, in that order.
Imports System.Net
Imports System.Net.Sockets
Public Class mainForm
    ''' <summary>
    ''' Holds the first IPv4 address that GetValueIP finds for this host, or an empty string if it
    ''' finds none.
    ''' </summary>
    Dim lanIP As String = ""
    ''' <summary>
    ''' Full registry path, including the HKEY_LOCAL_MACHINE prefix, of the interface subkey being
    ''' handled. Each loop iteration overwrites it, so after a loop it names the last subkey that
    ''' opened.
    ''' </summary>
    Dim globalKey As String = ""
    ''' <summary>
    ''' Holds the last TcpAckFrequency read as a string. It holds "Nothing" when the value was
    ''' absent, because that string is passed as the default to GetValue.
    ''' </summary>
    Dim valueTcpAckFrequency As String = ""
    ''' <summary>
    ''' Holds the last TCPNoDelay read, using the same "Nothing" convention as valueTcpAckFrequency.
    ''' </summary>
    Dim valueTCPNoDelay As String = ""
    ''' <summary>
    ''' Holds the last SmartActiveHoursState read by CheckSmartActiveHours, kept as a string even
    ''' though it is compared with numbers.
    ''' </summary>
    Dim valueSmartActiveHoursState As String = ""

    ''' <summary>
    ''' This check also writes. Any interface key lacking TcpAckFrequency or TCPNoDelay gets the
    ''' missing value set to the DWORD 1. It runs on form load too, so opening the form can change
    ''' the registry. The slider and text box show the last interface in subkey order, not a summary
    ''' of all of them.
    ''' </summary>
    Function GetStatusNetworkCreate()

        Dim strKey1 As String = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces"
        Dim strKey As String = strKey1
        ' The Interfaces key is opened read-only just to list its subkey names and is closed at
        ' once. Each subkey is reopened below, one at a time, by its full path.
        Dim objKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strKey)
        Dim subKeys As String() = objKey.GetSubKeyNames()
        objKey.Close()
        Dim strKeyPath As New Collection

        ' Builds relative paths under HKEY_LOCAL_MACHINE, one per interface. For example, a subkey
        ' named A gives "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces\A".
        For i = 0 To subKeys.Length - 1
            strKey = (strKey1) & "\" & (subKeys(i))
            strKeyPath.Add(strKey)
        Next
        For Each path In strKeyPath
            ' Opening with write access only serves as the test that the subkey can be handled,
            ' and a Nothing result skips it. The reads and writes themselves go through
            ' My.Computer.Registry with the full path, not through objKey1.
            Dim objKey1 As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(path, True)
            If Not objKey1 Is Nothing Then

                ' My.Computer.Registry.GetValue and SetValue take a full key name that starts with
                ' the root hive, so the root is prefixed to the relative path here.
                globalKey = "HKEY_LOCAL_MACHINE\" & path
                ' A stored DWORD is turned into a string by the assignment, so a stored 1 becomes
                ' "1". A missing value yields the "Nothing" default string.
                valueTcpAckFrequency = My.Computer.Registry.GetValue(globalKey, "TcpAckFrequency", "Nothing")
                valueTCPNoDelay = My.Computer.Registry.GetValue(globalKey, "TCPNoDelay", "Nothing")

                ' Each condition parses as (field = "Nothing") = True. The four branches cover
                ' both values missing, only TcpAckFrequency missing, only TCPNoDelay missing, and
                ' both present.
                If valueTcpAckFrequency = "Nothing" = True And valueTCPNoDelay = "Nothing" = True Then
                    ' Passing an Integer makes SetValue store a DWORD.
                    My.Computer.Registry.SetValue(globalKey, "TcpAckFrequency", 1)
                    My.Computer.Registry.SetValue(globalKey, "TCPNoDelay", 1)
                    ' The values are read back so the fields hold what the registry now stores,
                    ' which is "1" after the writes above.
                    valueTcpAckFrequency = My.Computer.Registry.GetValue(globalKey, "TcpAckFrequency", "Nothing")
                    valueTCPNoDelay = My.Computer.Registry.GetValue(globalKey, "TCPNoDelay", "Nothing")
                    tbInput3.Text = "Disabled"
                    ' CInt("1") gives 1, the slider position that the Scroll handler also labels
                    ' "Disabled".
                    tbRange3.Value = CInt(valueTcpAckFrequency)
                ElseIf valueTcpAckFrequency = "Nothing" = True And valueTCPNoDelay = "Nothing" = False Then
                    My.Computer.Registry.SetValue(globalKey, "TcpAckFrequency", 1)
                    valueTcpAckFrequency = My.Computer.Registry.GetValue(globalKey, "TcpAckFrequency", "Nothing")
                    valueTCPNoDelay = My.Computer.Registry.GetValue(globalKey, "TCPNoDelay", "Nothing")
                    tbInput3.Text = "Disabled"
                    tbRange3.Value = CInt(valueTcpAckFrequency)
                ElseIf valueTcpAckFrequency = "Nothing" = False And valueTCPNoDelay = "Nothing" = True Then
                    My.Computer.Registry.SetValue(globalKey, "TCPNoDelay", 1)
                    valueTcpAckFrequency = My.Computer.Registry.GetValue(globalKey, "TcpAckFrequency", "Nothing")
                    valueTCPNoDelay = My.Computer.Registry.GetValue(globalKey, "TCPNoDelay", "Nothing")
                    tbInput3.Text = "Disabled"
                    ' TcpAckFrequency was already present and is kept; the slider takes the
                    ' TCPNoDelay just written, matching "Disabled".
                    tbRange3.Value = CInt(valueTCPNoDelay)

                Else
                    ' Both values are reread and compared with the numbers 1 and 0, so VB converts
                    ' the strings to numbers. Mixed pairs such as 1 and 0, or any other number,
                    ' match neither branch and leave the text box and slider as they were.
                    Dim currentTcpAckFrequency As String = My.Computer.Registry.GetValue(globalKey, "TcpAckFrequency", "Nothing")
                    Dim currentTcpNoDelay As String = My.Computer.Registry.GetValue(globalKey, "TCPNoDelay", "Nothing")
                    If currentTcpAckFrequency = 1 And currentTcpNoDelay = 1 Then
                        tbInput3.Text = "Disabled"
                        tbRange3.Value = CInt(currentTcpAckFrequency)
                    ElseIf currentTcpAckFrequency = 0 And currentTcpNoDelay = 0 Then
                        tbInput3.Text = "Enabled"
                        tbRange3.Value = CInt(currentTcpAckFrequency)
                    End If

                End If

                ' Only a subkey that opened reaches this Close, which matches the Nothing test
                ' above.
                objKey1.Close()
            End If
        Next

    End Function

    ''' <summary>
    ''' Writes the slider's number as a DWORD to both values on every interface subkey that opens
    ''' for writing. 1 is shown as Disabled and 0 as Enabled.
    ''' </summary>
    Function ChangeNetwork()
        Dim strKey1 As String = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces"
        Dim strKey As String = strKey1
        ' Lists the interface subkeys the same way as GetStatusNetworkCreate, so both methods
        ' visit the same set of keys.
        Dim objKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strKey)
        Dim subKeys As String() = objKey.GetSubKeyNames()
        objKey.Close()
        Dim strKeyPath As New Collection

        For i = 0 To subKeys.Length - 1
            strKey = (strKey1) & "\" & (subKeys(i))
            strKeyPath.Add(strKey)
        Next
        For Each path In strKeyPath
            Dim objKey1 As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(path, True)
            If Not objKey1 Is Nothing Then

                globalKey = "HKEY_LOCAL_MACHINE\" & path
                ' The slider's Integer value is written unchanged to both values. For example,
                ' slider position 0 stores DWORD 0 in TcpAckFrequency and in TCPNoDelay on every
                ' interface visited.
                My.Computer.Registry.SetValue(globalKey, "TcpAckFrequency", Me.tbRange3.Value)
                My.Computer.Registry.SetValue(globalKey, "TCPNoDelay", Me.tbRange3.Value)
                objKey1.Close()
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads VisualFXSetting for the current user and only sets lblCS; it returns no value. A
    ''' missing value (Nothing), 0 or any number other than 1, 2 or 3 falls to the final branch.
    ''' </summary>
    Function GetStatusVisual() As String
        Dim currentSett As Object = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", "VisualFXSetting", Nothing)

        ' currentSett is an Object, so the comparison with "3" is late-bound and also matches a
        ' stored DWORD 3.
        If currentSett = "3" Then

            lblCS.Text = "Custom"

        ElseIf currentSett = "2" Then

            lblCS.Text = ("Best Performance")

        ElseIf currentSett = "1" Then

            lblCS.Text = ("Best Appearance")

        Else

            lblCS.Text = ("Let Windows Decide")

        End If

    End Function


    ''' <summary>
    ''' Maps the checked radio button to a VisualFXSetting number (rbLet 0, rbBA 1, rbBP 2, rbBPF 3)
    ''' and a preset mask, then writes both for the current user. The first checked button in this
    ''' order wins.
    ''' </summary>
    Function ChangeVisual() As String

        ' Each preset is 16 hex digits, which becomes 8 bytes for UserPreferencesMask.
        Dim appearanceTransca As String = "9E1E078012000000"
        Dim appearance As String = "9E3E078012000000"
        Dim performSmooth As String = "9E12038010000000"
        Dim perform As String = "9012038010000000"
        Dim maskHex As String = ""
        Dim visualFXSetting As Integer = 0
        ' With no radio button checked, maskHex stays empty and nothing is written.
        If rbLet.Checked = True Then
            maskHex = appearanceTransca
            visualFXSetting = 0
        ElseIf rbBA.Checked = True Then
            maskHex = appearance
            visualFXSetting = 1
        ElseIf rbBP.Checked = True Then
            maskHex = performSmooth
            visualFXSetting = 2
        ElseIf rbBPF.Checked = True Then
            maskHex = perform
            visualFXSetting = 3
        End If
        If maskHex = "" Then Exit Function

        ' ---- Convert Hex String To Byte Array

        Dim len As Integer = maskHex.Length
        ' Same conversion as Hex2Byte. For 16 digits, max is 16 \ 2 = 8, the even length lowers it
        ' to 7, and indices 0 to 7 give 8 bytes. An odd length is padded with a leading "0"
        ' instead.
        Dim max As Integer = len \ 2
        If len Mod 2 = 0 Then
            max -= 1
        Else
            maskHex = "0" & maskHex
        End If

        Dim maskBytes(max) As Byte
        For i As Integer = 0 To max
            ' Byte i comes from characters 2i and 2i+1 read in base 16. For example, i = 7 reads
            ' characters 14 and 15.
            maskBytes(i) = Convert.ToByte(maskHex.Substring(i * 2, 2), 16)
        Next
        ' visualFXSetting is an Integer, so it is stored as a DWORD. The byte array on the next
        ' line is stored as binary.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", "VisualFXSetting", visualFXSetting)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "UserPreferencesMask", maskBytes)

    End Function


    ''' <summary>
    ''' Acts only when the combo text exactly matches one of the five options, so any other text
    ''' does nothing. "Default" removes a policy value, and the other four run powercfg /S with a
    ''' fixed scheme GUID.
    ''' </summary>
    Function ChangePowerPlan()

        If comboxPowerPlan.Text = "Default" Then
            Dim strKey As String = "SOFTWARE\Policies\Microsoft\Power\PowerSettings"
            ' Without this policy key or its ActivePowerScheme there is no policy to remove.
            Dim objKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strKey, True)
            ' Passing False to DeleteValue makes a missing ActivePowerScheme value a no-op rather
            ' than an error.
            If Not objKey Is Nothing Then objKey.DeleteValue("ActivePowerScheme", False)

        ElseIf comboxPowerPlan.Text = "Auto(Balanced)" Then
            ' cmd.exe /c runs powercfg and then exits. UseShellExecute False together with
            ' CreateNoWindow hides the console, and UseShellExecute must be False for input
            ' redirection to be allowed. WaitForExit blocks the UI thread until the command
            ' finishes.
            Dim specPp As System.Diagnostics.Process = New System.Diagnostics.Process()
            specPp.StartInfo = New System.Diagnostics.ProcessStartInfo("C:\Windows\System32\cmd.exe")
            specPp.StartInfo.Arguments = "/c powercfg /S 381b4222-f694-41f0-9685-ff5bb260df2e"
            specPp.StartInfo.RedirectStandardInput = True
            specPp.StartInfo.RedirectStandardOutput = False
            specPp.StartInfo.UseShellExecute = False
            specPp.StartInfo.CreateNoWindow = True
            specPp.Start()
            specPp.WaitForExit()


        ElseIf comboxPowerPlan.Text = "High Performance" Then
            ' Same process setup as the branch above, differing only in the scheme GUID passed to
            ' powercfg /S.
            Dim specPp As System.Diagnostics.Process = New System.Diagnostics.Process()
            specPp.StartInfo = New System.Diagnostics.ProcessStartInfo("C:\Windows\System32\cmd.exe")
            specPp.StartInfo.Arguments = "/c powercfg /S 8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c"
            specPp.StartInfo.RedirectStandardInput = True
            specPp.StartInfo.RedirectStandardOutput = False
            specPp.StartInfo.UseShellExecute = False
            specPp.StartInfo.CreateNoWindow = True
            specPp.Start()
            specPp.WaitForExit()
        ElseIf comboxPowerPlan.Text = "Power Saver" Then

            Dim specPp As System.Diagnostics.Process = New System.Diagnostics.Process()
            specPp.StartInfo = New System.Diagnostics.ProcessStartInfo("C:\Windows\System32\cmd.exe")
            specPp.StartInfo.Arguments = "/c powercfg /S a1841308-3541-4fab-bc81-f71556f20b4a"
            specPp.StartInfo.RedirectStandardInput = True
            specPp.StartInfo.RedirectStandardOutput = False
            specPp.StartInfo.UseShellExecute = False
            specPp.StartInfo.CreateNoWindow = True
            specPp.Start()
            specPp.WaitForExit()
        ElseIf comboxPowerPlan.Text = "Ultimate Performance" Then

            Dim specPp As System.Diagnostics.Process = New System.Diagnostics.Process()
            specPp.StartInfo = New System.Diagnostics.ProcessStartInfo("C:\Windows\System32\cmd.exe")
            specPp.StartInfo.Arguments = "/c powercfg /S e9a42b02-d5df-448d-aa00-03f14749eb61"
            specPp.StartInfo.RedirectStandardInput = True
            specPp.StartInfo.RedirectStandardOutput = False
            specPp.StartInfo.UseShellExecute = False
            specPp.StartInfo.CreateNoWindow = True
            specPp.Start()
            specPp.WaitForExit()


        End If

    End Function

    ''' <summary>
    ''' Changes only the label. Nothing reaches the registry until btnChangeNetwork is clicked, and
    ''' positions other than 0 or 1 leave the text unchanged.
    ''' </summary>
    Private Sub tbRange3_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbRange3.Scroll

        If tbRange3.Value = 1 Then
            tbInput3.Text = "Disabled"

        ElseIf tbRange3.Value = 0 Then
            tbInput3.Text = "Enabled"

        End If
    End Sub

    Private Sub btnCheckNetwork_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckNetwork.Click
        ' Resolves the host's IPv4 address into lanIP before the registry check runs. The two
        ' calls share no data.
        GetValueIP()
        GetStatusNetworkCreate()
    End Sub

    Private Sub btnChangeNetwork_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangeNetwork.Click

        ' Writes the slider's current position to every interface, whether it came from a check or
        ' from the user.
        ChangeNetwork()
    End Sub

    Private Sub btnCheckVisual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckVisual.Click
        GetStatusVisual()
    End Sub

    Private Sub btnChangeVisual_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangeVisual.Click

        ChangeVisual()

    End Sub

    Private Sub btnChangePP_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangePP.Click
        ChangePowerPlan()

    End Sub

    ''' <summary>
    ''' Opening the window reads all three states once, so the controls start out showing the
    ''' registry contents.
    ''' </summary>
    Private Sub mainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        GetStatusNetworkCreate()
        GetStatusVisual()
        CheckSmartActiveHours()
    End Sub
    Private Sub llFTT_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llFTT.LinkClicked
        System.Diagnostics.Process.Start("https://www.youtube.com/channel/CHANNEL_ID")
    End Sub

    ''' <summary>
    ''' Resolves the host's own name through DNS and keeps the first IPv4 (InterNetwork) entry of
    ''' its address list, skipping IPv6 entries. For example, a list of one IPv6 address followed by
    ''' two IPv4 addresses yields the first IPv4 one.
    ''' </summary>
    Function GetValueIP()
        Dim ipString As String = ""
        Dim strHostName As String

        strHostName = System.Net.Dns.GetHostName()

        ' The loop variable is also named lanIP and hides the field inside the loop, which is why
        ' the result is assigned through Me.lanIP.
        For Each lanIP As System.Net.IPAddress In System.Net.Dns.GetHostEntry(strHostName).AddressList
            If lanIP.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                ' Once ipString is no longer empty it is never replaced, so the earliest IPv4
                ' address in list order wins.
                If ipString = "" = True Then
                    ipString = lanIP.ToString
                End If
            End If
        Next lanIP

        Me.lanIP = ipString

    End Function

    ''' <summary>
    ''' Collects every IPv4 address of the host and shows them in one message box. Each address is
    ''' followed by ", ", including the last one, so two addresses show as "A, B, " and no addresses
    ''' show an empty box.
    ''' </summary>
    Function GetValueListIP()

        Dim listAddress As New List(Of String)

        Dim strHostName As String
        strHostName = System.Net.Dns.GetHostName()

        For Each lanIP As System.Net.IPAddress In System.Net.Dns.GetHostEntry(strHostName).AddressList
            If lanIP.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                listAddress.Add(lanIP.ToString)
            End If
        Next lanIP

        Dim strAddress As String = ""
        For Each address As String In listAddress
            strAddress &= address & ", "
        Next address
        MsgBox(strAddress)

    End Function

    Private Sub btnCheckSmartActiveHoursState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckSmartActiveHoursState.Click
        CheckSmartActiveHours()
    End Sub
    ''' <summary>
    ''' "Not Found!" shows when the Windows Update key the value is read from is absent. When
    ''' SmartActiveHoursState is absent, the default "0" matches neither branch and the display is
    ''' left unchanged.
    ''' </summary>
    Private Sub CheckSmartActiveHours()

        Dim keyPath As String = "HKEY_LOCAL_MACHINE\"
        Dim strKey As String = "SOFTWARE\Microsoft\WindowsUpdate\UX\Settings"
        Dim pathKey As String = keyPath + strKey
        ' Opened read-only, only to test whether the key exists. The value itself is read through
        ' the full path on the next lines.
        Dim targetKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey(strKey)

        If Not targetKey Is Nothing Then
            valueSmartActiveHoursState = My.Computer.Registry.GetValue(pathKey, "SmartActiveHoursState", "0")
            ' The string is converted to a number for the comparison. The stored value and the
            ' slider are inverted: 1 maps to slider 0 ("Enabled") and 2 maps to slider 1
            ' ("Disabled").
            If valueSmartActiveHoursState = 1 Then
                Me.tboxSmartActiveHoursState.Text = "Enabled"
                Me.tbSmartActiveHoursState.Value = 0
            ElseIf valueSmartActiveHoursState = 2 Then
                Me.tboxSmartActiveHoursState.Text = "Disabled"
                Me.tbSmartActiveHoursState.Value = 1
            End If
        ElseIf targetKey Is Nothing Then
            Me.tboxSmartActiveHoursState.Text = "Not Found!"
        End If

    End Sub

    ''' <summary>
    ''' Writes 1 or 2 as a DWORD. The key is under HKEY_LOCAL_MACHINE, so this needs
    ''' administrator rights.
    ''' </summary>
    Private Sub btnChangeSmartActiveHoursState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChangeSmartActiveHoursState.Click
        Dim keyPath As String = "HKEY_LOCAL_MACHINE\"
        Dim strKey As String = "SOFTWARE\Microsoft\WindowsUpdate\UX\Settings"
        Dim pathKey As String = keyPath + strKey

        ' Reverses the mapping used by CheckSmartActiveHours (slider 1 writes 2, slider 0 writes
        ' 1), so a check right after a change shows the same state.
        If Me.tbSmartActiveHoursState.Value = 1 Then
            My.Computer.Registry.SetValue(pathKey, "SmartActiveHoursState", 2)
        ElseIf Me.tbSmartActiveHoursState.Value = 0 Then
            My.Computer.Registry.SetValue(pathKey, "SmartActiveHoursState", 1)
        End If
    End Sub

    Private Sub tbSmartActiveHoursState_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles tbSmartActiveHoursState.Scroll
        ' Updates only the text. The registry changes when btnChangeSmartActiveHoursState is
        ' clicked.
        If tbSmartActiveHoursState.Value = 0 Then
            tboxSmartActiveHoursState.Text = "Enabled"

        ElseIf tbSmartActiveHoursState.Value = 1 Then
            tboxSmartActiveHoursState.Text = "Disabled"

        End If
    End Sub

    ''' <summary>
    ''' Restores the two curve values only. Unlike the 1-to-1 variants, it leaves MouseSensitivity
    ''' and the speed and thresholds as they are.
    ''' </summary>
    Function ChangeDefaultMouseAccel()
        Dim mouseSpeedXCurveLoc As String = "0000000000000000156e000000000000004001000000000029dc0300000000000000280000000000"
        Dim mouseSpeedYCurveLoc As String = "0000000000000000fd11010000000000002404000000000000fc12000000000000c0bb0100000000"

        ' Hex2Byte turns each pair of hex digits into one byte, and the resulting arrays are
        ' stored as binary values.
        Dim strXCurve = Hex2Byte(mouseSpeedXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseSpeedYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
    End Function

    ''' <summary>
    ''' The nine "OneToOne" variants differ only in the X curve string. Each writes the same Y
    ''' curve, MouseSensitivity 10, and 0 for MouseSpeed, MouseThreshold1 and MouseThreshold2.
    ''' </summary>
    Function ChangeOneToOne100()

        Dim mouseXCurveLoc As String = "0000000000000000C0CC0C0000000000809919000000000040662600000000000033330000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        ' All six values go to HKEY_CURRENT_USER. The Integer values are stored as DWORDs and the
        ' byte arrays as binary.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)
    End Function

    ''' <summary>
    ''' Same six writes as ChangeOneToOne100, with its own X curve.
    ''' </summary>
    Function ChangeOneToOne125()

        Dim mouseXCurveLoc As String = "00000000000000000000100000000000000020000000000000003000000000000000400000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)

    End Function

    ''' <summary>
    ''' Same six writes as ChangeOneToOne100, with its own X curve.
    ''' </summary>
    Function ChangeOneToOne150()
        Dim mouseXCurveLoc As String = "0000000000000000303313000000000060662600000000009099390000000000C0CC4C0000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)

    End Function

    Function ChangeOneToOne175()

        Dim mouseXCurveLoc As String = "00000000000000006066160000000000C0CC2C000000000020334300000000008099590000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)
    End Function

    ''' <summary>
    ''' Same six writes as ChangeOneToOne100, with its own X curve.
    ''' </summary>
    Function ChangeOneToOne200()
        Dim mouseXCurveLoc As String = "000000000000000090991900000000002033330000000000B0CC4C00000000004066660000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)
    End Function

    Function ChangeOneToOne225()
        Dim mouseXCurveLoc As String = "0000000000000000C0CC1C0000000000809939000000000040665600000000000033730000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)


    End Function

    Function ChangeOneToOne250()
        Dim mouseXCurveLoc As String = "00000000000000000000200000000000000040000000000000006000000000000000800000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)
    End Function


    ''' <summary>
    ''' Same six writes as ChangeOneToOne100, with its own X curve. The MouseSpeed and threshold
    ''' writes here match the other variants.
    ''' </summary>
    Function ChangeOneToOne300()
        Dim mouseXCurveLoc As String = "00000000000000006066260000000000C0CC4C000000000020337300000000008099990000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)
    End Function

    Function ChangeOneToOne350()
        Dim mouseXCurveLoc As String = "0000000000000000C0CC2C0000000000809959000000000040668600000000000033B30000000000"
        Dim mouseYCurveLoc As String = "0000000000000000000038000000000000007000000000000000A800000000000000E00000000000"

        Dim strXCurve = Hex2Byte(mouseXCurveLoc)
        Dim strYCurve = Hex2Byte(mouseYCurveLoc)

        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSensitivity", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseXCurve", strXCurve)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "SmoothMouseYCurve", strYCurve)
        'Disable pointer precision "Enhance pointer precision" | Turn off
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseSpeed", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold1", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Control Panel\Mouse", "MouseThreshold2", 0)
    End Function


    ''' <summary>
    ''' Converts a hex string, upper or lower case, into bytes, two digits per byte, padding an odd
    ''' length with a leading "0". For example, "0A1B" gives max 4 \ 2 - 1 = 1 and the bytes
    ''' &amp;H0A and &amp;H1B, while "ABC" becomes "0ABC" and gives &amp;H0A and &amp;HBC. An empty
    ''' string gives max -1 and so an empty array. A non-hex pair makes Convert.ToByte throw a
    ''' FormatException.
    ''' </summary>
    Function Hex2Byte(ByVal hexString As String) As Byte()

        Dim len As Integer = hexString.Length
        Dim max As Integer = len \ 2

        ' An even length needs one fewer upper bound, because VB array bounds are inclusive. An
        ' odd length keeps len \ 2 as the bound after one digit is added.
        If len Mod 2 = 0 Then
            max -= 1
        Else
            hexString = "0" & hexString
        End If

        Dim bytearray(max) As Byte
        For i As Integer = 0 To max
            bytearray(i) = Convert.ToByte(hexString.Substring(i * 2, 2), 16)
        Next
        Return bytearray
    End Function

    Private Sub btnGMON_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGMON.Click
        ' The DWord kind is passed explicitly, so both values are stored as DWORD 1 under the
        ' current user. The confirmation appears only after both writes return.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\GameBar", "AllowAutoGameMode", 1, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\GameBar", "AutoGameModeEnabled", 1, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: Game Mode ON.")
    End Sub

    Private Sub btnGMOFF_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGMOFF.Click
        ' Mirrors btnGMON_Click, storing 0 in the same two values.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\GameBar", "AllowAutoGameMode", 0, Microsoft.Win32.RegistryValueKind.DWord)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\GameBar", "AutoGameModeEnabled", 0, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: Game Mode OFF.")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox2.Click
        System.Diagnostics.Process.Start("https://vallalia.example/buy-a-coffee/")
    End Sub

    Private Sub btnMouseChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMouseChange.Click
        ' The text must match an option exactly. Any other text writes nothing and shows "Nothing
        ' selected!".
        If cboxMouse.Text = "Default" Then
            ChangeDefaultMouseAccel()
            MessageBox.Show("ADDED TWEAK: Default with Mouse Acceleration.")
        ElseIf cboxMouse.Text = "100%" Then
            ChangeOneToOne100()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (100% Display Scaling).")
        ElseIf cboxMouse.Text = "125%" Then
            ChangeOneToOne125()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (125% Display Scaling).")
        ElseIf cboxMouse.Text = "150%" Then
            ChangeOneToOne150()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (150% Display Scaling).")
        ElseIf cboxMouse.Text = "175%" Then
            ChangeOneToOne175()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (175% Display Scaling).")
        ElseIf cboxMouse.Text = "200%" Then
            ChangeOneToOne200()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (200% Display Scaling).")
        ElseIf cboxMouse.Text = "225%" Then
            ChangeOneToOne225()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (225% Display Scaling).")
        ElseIf cboxMouse.Text = "250%" Then
            ChangeOneToOne250()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (250% Display Scaling).")
        ElseIf cboxMouse.Text = "300%" Then
            ChangeOneToOne300()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (300% Display Scaling).")
        ElseIf cboxMouse.Text = "350%" Then
            ChangeOneToOne350()
            MessageBox.Show("ADDED TWEAK: 1 to 1 (350% Display Scaling).")
        Else
            MessageBox.Show("Nothing selected!")
        End If
    End Sub

    Private Sub btnDisableNotif_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisableNotif.Click
        ' The value goes under the current user's Policies key. Registry.SetValue creates the key
        ' if it is missing.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Policies\Microsoft\Windows\Explorer", "DisableNotificationCenter", 1, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: Disabled Notifications.")
    End Sub

    Private Sub btnEnableNotif_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnableNotif.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\Policies\Microsoft\Windows\Explorer", "DisableNotificationCenter", 0, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: Enabled Notifications.")
    End Sub


    Private Sub btnP2POff_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnP2POff.Click
        ' DODownloadMode is under HKEY_LOCAL_MACHINE, so the write needs administrator rights. The
        ' three P2P buttons store 0, 1 and 3 respectively, and each message shows only after its
        ' write returns.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\DeliveryOptimization\Config", "DODownloadMode", 0, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: P2P Off.")
    End Sub

    Private Sub btnP2PLocal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnP2PLocal.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\DeliveryOptimization\Config", "DODownloadMode", 1, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: P2P Local.")
    End Sub

    Private Sub btnP2PInternet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnP2PInternet.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\DeliveryOptimization\Config", "DODownloadMode", 3, Microsoft.Win32.RegistryValueKind.DWord)
        MessageBox.Show("ADDED TWEAK: P2P Local and Internet.")
    End Sub
End Class
