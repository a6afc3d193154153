Imports Microsoft.Win32

Partial Public Class MainFormTests
    ''' <summary>
    ''' Both paths carry the hive name for the shared Registry methods.
    ''' </summary>
    Const VisualEffectsKey As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects"
    Const DesktopKey As String = "HKEY_CURRENT_USER\Control Panel\Desktop"

    <Fact>
    Public Sub VisualCheckShowsTheLabelOfEachSetting()
        Shown()

        ' Each pass writes the value and then clicks Check, so the label reflects the value
        ' present at that click.
        For Each setting In {New With {.Value = 1, .Label = "Best Appearance"}, New With {.Value = 2, .Label = "Best Performance"}, New With {.Value = 3, .Label = "Custom"}}
            Registry.SetValue(VisualEffectsKey, "VisualFXSetting", setting.Value)
            form.btnCheckVisual.PerformClick()
            Assert.Equal(setting.Label, form.lblCS.Text)
        Next

        ' Only the value is deleted and the key stays. OpenSubKey must be writable for DeleteValue
        ' to work. The label then falls back to "Let Windows Decide".
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\VisualEffects", True).DeleteValue("VisualFXSetting")
        form.btnCheckVisual.PerformClick()
        Assert.Equal("Let Windows Decide", form.lblCS.Text)
    End Sub

    <Fact>
    Public Sub VisualChangeWritesTheSettingAndMaskOfTheCheckedButton()
        Shown()

        ' Each radio button is paired with the setting and the eight-byte mask its change must
        ' write.
        For Each choice In {New With {.Button = form.rbLet, .Setting = 0, .Mask = New Byte() {&H9E, &H1E, &H7, &H80, &H12, 0, 0, 0}},
                            New With {.Button = form.rbBA, .Setting = 1, .Mask = New Byte() {&H9E, &H3E, &H7, &H80, &H12, 0, 0, 0}},
                            New With {.Button = form.rbBP, .Setting = 2, .Mask = New Byte() {&H9E, &H12, &H3, &H80, &H10, 0, 0, 0}},
                            New With {.Button = form.rbBPF, .Setting = 3, .Mask = New Byte() {&H90, &H12, &H3, &H80, &H10, 0, 0, 0}}}
            ' The setting is reset to 9, which no choice writes, so each assert shows this click's
            ' write and not the previous one's.
            Registry.SetValue(VisualEffectsKey, "VisualFXSetting", 9)
            choice.Button.Checked = True
            form.btnChangeVisual.PerformClick()
            Assert.Equal(choice.Setting, Registry.GetValue(VisualEffectsKey, "VisualFXSetting", Nothing))
            ' Assert.Equal compares the mask read back as a byte array with the expected bytes by
            ' content.
            Assert.Equal(choice.Mask, Registry.GetValue(DesktopKey, "UserPreferencesMask", Nothing))
        Next
    End Sub

    <Fact>
    Public Sub VisualChangeWithNoButtonCheckedWritesNothing()
        ' Right after Shown, no radio button is checked, so the click must change neither value.
        Shown()
        Registry.SetValue(VisualEffectsKey, "VisualFXSetting", 2)
        Registry.SetValue(DesktopKey, "UserPreferencesMask", New Byte() {1})

        form.btnChangeVisual.PerformClick()

        Assert.Equal(2, Registry.GetValue(VisualEffectsKey, "VisualFXSetting", Nothing))
        Assert.Equal(New Byte() {1}, Registry.GetValue(DesktopKey, "UserPreferencesMask", Nothing))
    End Sub
End Class
