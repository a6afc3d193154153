Imports Microsoft.Win32

Partial Public Class MainFormTests
    ''' <summary>
    ''' These paths carry the hive name because Switched reads them with Registry.GetValue.
    ''' </summary>
    Const GameBarKey As String = "HKEY_CURRENT_USER\Software\Microsoft\GameBar"
    Const ExplorerPolicyKey As String = "HKEY_CURRENT_USER\SOFTWARE\Policies\Microsoft\Windows\Explorer"
    Const DeliveryOptimizationKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\DeliveryOptimization\Config"

    ''' <summary>Clicks the button, answering its one message, and returns the values it left.</summary>
    Private Function Switched(button As Button, message As String, key As String, ParamArray names As String()) As Object()
        ' The click must show exactly one message with this text before any value is read.
        Assert.Equal({message}, Answered(AddressOf button.PerformClick))
        ' Each name is read on its own, and a missing value comes back as Nothing.
        Return names.Select(Function(name) Registry.GetValue(key, name, Nothing)).ToArray()
    End Function

    <Fact>
    Public Sub GameModeOnAndOffWriteBothDwords()
        Shown()

        ' ON runs first, so OFF is seen overwriting both 1s with 0s.
        Assert.Equal({1, 1}, Switched(form.btnGMON, "ADDED TWEAK: Game Mode ON.", GameBarKey, "AllowAutoGameMode", "AutoGameModeEnabled"))
        Assert.Equal({0, 0}, Switched(form.btnGMOFF, "ADDED TWEAK: Game Mode OFF.", GameBarKey, "AllowAutoGameMode", "AutoGameModeEnabled"))
    End Sub

    <Fact>
    Public Sub NotificationsDisableAndEnableWriteTheDword()
        Shown()

        ' Disable writes 1 and then Enable overwrites it with 0 under the policy key.
        Assert.Equal({1}, Switched(form.btnDisableNotif, "ADDED TWEAK: Disabled Notifications.", ExplorerPolicyKey, "DisableNotificationCenter"))
        Assert.Equal({0}, Switched(form.btnEnableNotif, "ADDED TWEAK: Enabled Notifications.", ExplorerPolicyKey, "DisableNotificationCenter"))
    End Sub

    <Fact>
    Public Sub P2POffLocalAndInternetWriteTheDownloadMode()
        Shown()

        ' The three clicks write 0, 1 and 3 in turn, each overwriting the last. The three messages
        ' are told apart only by their text.
        Assert.Equal({0}, Switched(form.btnP2POff, "ADDED TWEAK: P2P Off.", DeliveryOptimizationKey, "DODownloadMode"))
        Assert.Equal({1}, Switched(form.btnP2PLocal, "ADDED TWEAK: P2P Local.", DeliveryOptimizationKey, "DODownloadMode"))
        Assert.Equal({3}, Switched(form.btnP2PInternet, "ADDED TWEAK: P2P Local and Internet.", DeliveryOptimizationKey, "DODownloadMode"))
    End Sub
End Class
