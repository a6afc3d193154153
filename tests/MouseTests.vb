Imports System.Runtime.Remoting.Metadata.W3cXsd2001
Imports Microsoft.Win32

Partial Public Class MainFormTests
    ''' <summary>
    ''' The path starts with the hive name because it is only used with the shared Registry.SetValue
    ''' and Registry.GetValue, which take the root from the string.
    ''' </summary>
    Const MouseKey As String = "HKEY_CURRENT_USER\Control Panel\Mouse"

    ''' <summary>Sets every mouse value to 1, chooses the text and clicks Change; returns its messages.</summary>
    Private Function MouseChanged(text As String) As List(Of String)
        ' Every value starts at 1, with the curves as one-byte binaries. So any value the click
        ' writes differs from its start, and any value it leaves still reads as 1 or {1}.
        Registry.SetValue(MouseKey, "MouseSensitivity", 1)
        Registry.SetValue(MouseKey, "SmoothMouseXCurve", New Byte() {1})
        Registry.SetValue(MouseKey, "SmoothMouseYCurve", New Byte() {1})
        For Each name In {"MouseSpeed", "MouseThreshold1", "MouseThreshold2"}
            Registry.SetValue(MouseKey, name, 1)
        Next
        ' The text is set rather than an item. The "100" test shows that a text matching no item
        ' is reported as nothing selected.
        Shown().cboxMouse.Text = text
        ' The click runs inside Answered, so the timer closes the modal message box and its text
        ' is returned. Without this, the box would block the test.
        Return Answered(AddressOf form.btnMouseChange.PerformClick)
    End Function

    ''' <summary>MouseSensitivity, both curves, MouseSpeed and the two thresholds.</summary>
    Private Shared Function Mouse() As Object()
        ' Registry.GetValue with a default of Nothing gives Nothing for a missing value instead of
        ' throwing, so a deleted value would fail the comparison rather than the test run.
        Return {Registry.GetValue(MouseKey, "MouseSensitivity", Nothing), Registry.GetValue(MouseKey, "SmoothMouseXCurve", Nothing), Registry.GetValue(MouseKey, "SmoothMouseYCurve", Nothing),
                Registry.GetValue(MouseKey, "MouseSpeed", Nothing), Registry.GetValue(MouseKey, "MouseThreshold1", Nothing), Registry.GetValue(MouseKey, "MouseThreshold2", Nothing)}
    End Function

    <Fact>
    Public Sub MouseChangeWritesOneToOneCurvesSensitivityAndNoPointerPrecision()
        ' "100%" sets sensitivity 10, writes both curves and sets MouseSpeed and both thresholds
        ' to 0.
        Assert.Equal({"ADDED TWEAK: 1 to 1 (100% Display Scaling)."}, MouseChanged("100%"))

        ' SoapHexBinary.Parse turns the hex text into the expected byte arrays, and Assert.Equal
        ' compares the nested arrays by content.
        Assert.Equal({10, SoapHexBinary.Parse("0000000000000000C0CC0C0000000000809919000000000040662600000000000033330000000000").Value,
                      SoapHexBinary.Parse("0000000000000000000038000000000000007000000000000000A800000000000000E00000000000").Value, 0, 0, 0}, Mouse())
    End Sub

    <Fact>
    Public Sub MouseDefaultWritesOnlyTheTwoCurves()
        ' "Default" writes only the curves, so sensitivity, speed and both thresholds keep the 1
        ' that MouseChanged set.
        Assert.Equal({"ADDED TWEAK: Default with Mouse Acceleration."}, MouseChanged("Default"))

        Assert.Equal({1, SoapHexBinary.Parse("0000000000000000156e000000000000004001000000000029dc0300000000000000280000000000").Value,
                      SoapHexBinary.Parse("0000000000000000fd11010000000000002404000000000000fc12000000000000c0bb0100000000").Value, 1, 1, 1}, Mouse())
    End Sub

    <Fact>
    Public Sub MouseTextMatchingNoItemWritesNothing()
        ' "100" matches no item, so only the message appears and every value keeps its starting 1.
        Assert.Equal({"Nothing selected!"}, MouseChanged("100"))

        Assert.Equal({1, New Byte() {1}, New Byte() {1}, 1, 1, 1}, Mouse())
    End Sub
End Class
