Imports Microsoft.Win32

Partial Public Class MainFormTests
    <Fact>
    Public Sub SmartActiveHoursCheckShowsEachStateAndAMissingKey()
        Shown()

        ' State 2 shows "Disabled" with slider 1, and state 1 shows "Enabled" with slider 0.
        Registry.SetValue(WindowsUpdateKey, "SmartActiveHoursState", 2)
        form.btnCheckSmartActiveHoursState.PerformClick()
        Assert.Equal("Disabled", form.tboxSmartActiveHoursState.Text)
        Assert.Equal(1, form.tbSmartActiveHoursState.Value)

        Registry.SetValue(WindowsUpdateKey, "SmartActiveHoursState", 1)
        form.btnCheckSmartActiveHoursState.PerformClick()
        Assert.Equal("Enabled", form.tboxSmartActiveHoursState.Text)
        Assert.Equal(0, form.tbSmartActiveHoursState.Value)

        ' Deleting the whole Settings key, not just the value, gives "Not Found!".
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\WindowsUpdate\UX\Settings")
        form.btnCheckSmartActiveHoursState.PerformClick()
        Assert.Equal("Not Found!", form.tboxSmartActiveHoursState.Text)
    End Sub

    <Fact>
    Public Sub SmartActiveHoursChangeWritesTheReverseOfTheSlider()
        Shown()

        ' Writing follows the check's mapping: the state written is the slider plus 1. Slider 1
        ' writes 2, and slider 0 writes 1.
        form.tbSmartActiveHoursState.Value = 1
        form.btnChangeSmartActiveHoursState.PerformClick()
        ' Assert.Equal(Of Object) compares the boxed Integer from GetValue with 2 as objects,
        ' since GetValue returns Object.
        Assert.Equal(Of Object)(2, Registry.GetValue(WindowsUpdateKey, "SmartActiveHoursState", Nothing))

        form.tbSmartActiveHoursState.Value = 0
        form.btnChangeSmartActiveHoursState.PerformClick()
        Assert.Equal(Of Object)(1, Registry.GetValue(WindowsUpdateKey, "SmartActiveHoursState", Nothing))
    End Sub
End Class
