Imports Microsoft.Win32

Partial Public Class MainFormTests
    ''' <summary>Sets the Nagle values as SetNagle does, clicks Check and returns the text and slider.</summary>
    Private Function NetworkChecked(ackFrequency As String, noDelay As String) As String
        ' SetNagle writes strings, so the check runs against string-kind values, not DWords.
        SetNagle(ackFrequency, noDelay)
        form.btnCheckNetwork.PerformClick()
        Return $"{form.tbInput3.Text} {form.tbRange3.Value}"
    End Function

    <Fact>
    Public Sub NetworkCheckCreatesMissingValuesOnEveryInterface()
        ' The slider and text are cleared first, so "Disabled 1" can only come from the check
        ' itself and not from what Load left.
        Shown().tbRange3.Value = 0
        form.tbInput3.Text = ""

        Assert.Equal("Disabled 1", NetworkChecked(Nothing, Nothing))
        Assert.Equal({"1/1", "1/1"}, Nagle())
    End Sub

    <Fact>
    Public Sub NetworkCheckFillsOneMissingValueAndKeepsTheOther()
        Shown()

        ' A missing value becomes 1 while the present one is kept. Even "2", which is neither 0
        ' nor 1, stays, and the display reads "Disabled 1".
        Assert.Equal("Disabled 1", NetworkChecked(Nothing, "0"))
        Assert.Equal({"1/0", "1/0"}, Nagle())
        Assert.Equal("Disabled 1", NetworkChecked("0", Nothing))
        Assert.Equal({"0/1", "0/1"}, Nagle())
        Assert.Equal("Disabled 1", NetworkChecked("2", Nothing))
        Assert.Equal({"2/1", "2/1"}, Nagle())
    End Sub

    <Fact>
    Public Sub NetworkCheckShowsMatchingPairsAndLeavesTheDisplayForAMixedOne()
        Shown()

        ' A 0/0 pair shows "Enabled 0" and 1/1 shows "Disabled 1". The mixed 0/1 then keeps the
        ' "Disabled 1" left by the previous check, and the values stay unchanged.
        Assert.Equal("Enabled 0", NetworkChecked("0", "0"))
        Assert.Equal("Disabled 1", NetworkChecked("1", "1"))
        Assert.Equal("Disabled 1", NetworkChecked("0", "1"))
        Assert.Equal({"0/1", "0/1"}, Nagle())
    End Sub

    <Fact>
    Public Sub NetworkChangeWritesTheSliderToEveryInterface()
        Shown()
        ' The values start as the strings "1", so the click is seen replacing both data and kind:
        ' slider 0 becomes DWord 0 on each interface.
        SetNagle("1", "1")
        form.tbRange3.Value = 0

        form.btnChangeNetwork.PerformClick()

        Assert.Equal({"0/0", "0/0"}, Nagle())
        Assert.Equal({RegistryValueKind.DWord}, NagleKinds())
    End Sub
End Class
