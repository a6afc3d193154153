Imports Microsoft.Win32

''' <summary>
''' Tests of mainForm's jobs, run on the stand-in registry (stubs/windows with a fresh
''' MONO_REGISTRY_PATH and HOME, as the README's test command gives). Each test opens the form as
''' the program does and closes it at the end.
''' </summary>
Partial Public Class MainFormTests
    Implements IDisposable

    Const InterfacesKey As String = "SYSTEM\CurrentControlSet\Services\Tcpip\Parameters\Interfaces"
    Const WindowsUpdateKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\WindowsUpdate\UX\Settings"

    Private form As mainForm

    ''' <summary>The program's own start, My.MyApplication, asked for its main form.</summary>
    Private Class Start
        Inherits Global.OptimizeW10Gaming.My.MyApplication

        Function MainFormCreated() As mainForm
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>Creates the form as the program does and shows it, which runs its Load.</summary>
    Private Function Shown() As mainForm
        form = New Start().MainFormCreated()
        form.Show()
        Return form
    End Function

    ''' <summary>Runs the action, closing each message box it shows, and returns their texts.</summary>
    Private Function Answered(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(open) open IsNot form).ToList()
                    texts.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                    box.Close()
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Stop()
        End Try
        Return texts
    End Function

    ''' <summary>Sets TcpAckFrequency and TCPNoDelay on every interface key; Nothing deletes it.</summary>
    Private Shared Sub SetNagle(ackFrequency As String, noDelay As String)
        For Each key In InterfaceKeys(True)
            For Each value In {New With {.Name = "TcpAckFrequency", .Data = ackFrequency}, New With {.Name = "TCPNoDelay", .Data = noDelay}}
                If value.Data Is Nothing Then key.DeleteValue(value.Name, False) Else key.SetValue(value.Name, value.Data)
            Next
        Next
    End Sub

    ''' <summary>"TcpAckFrequency/TCPNoDelay" of each interface key.</summary>
    Private Shared Function Nagle() As String()
        Return InterfaceKeys().Select(Function(key) $"{key.GetValue("TcpAckFrequency")}/{key.GetValue("TCPNoDelay")}").ToArray()
    End Function

    ''' <summary>The kinds that TcpAckFrequency and TCPNoDelay have on the interface keys.</summary>
    Private Shared Function NagleKinds() As RegistryValueKind()
        Return InterfaceKeys().SelectMany(
            Function(key) {key.GetValueKind("TcpAckFrequency"), key.GetValueKind("TCPNoDelay")}).Distinct().ToArray()
    End Function

    ''' <summary>Each interface key, in subkey order.</summary>
    Private Shared Function InterfaceKeys(Optional writable As Boolean = False) As IEnumerable(Of RegistryKey)
        Dim interfaces = Registry.LocalMachine.OpenSubKey(InterfacesKey)
        Return interfaces.GetSubKeyNames().Select(Function(name) interfaces.OpenSubKey(name, writable))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Dispose()
    End Sub

    <Fact>
    Public Sub StartShowsAndCreatesTheNagleValuesAndReadsSmartActiveHours()
        SetNagle(Nothing, Nothing)
        Registry.SetValue(WindowsUpdateKey, "SmartActiveHoursState", 1)

        Shown()

        Assert.Equal("Optimize Windows 10 for Gaming", form.Text)
        Assert.Equal("Disabled", form.tbInput3.Text)
        Assert.Equal(1, form.tbRange3.Value)
        Assert.Equal({"1/1", "1/1"}, Nagle())
        Assert.Equal({RegistryValueKind.DWord}, NagleKinds())
        Assert.Equal("Enabled", form.tboxSmartActiveHoursState.Text)
    End Sub

    <Fact>
    Public Sub ListIPShowsEveryIPv4AddressInOneMessage()
        Dim addresses = Net.Dns.GetHostEntry(Net.Dns.GetHostName()).AddressList.Where(Function(address) address.AddressFamily = Net.Sockets.AddressFamily.InterNetwork)
        Assert.NotEmpty(addresses)

        Assert.Equal({String.Concat(addresses.Select(Function(address) address.ToString() & ", "))}, Answered(Sub() Shown().GetValueListIP()))
    End Sub

    <Fact>
    Public Sub Hex2BytePadsAnOddLengthAndGivesNothingForAnEmptyString()
        Shown()

        Assert.Equal(New Byte() {&HA, &HBC}, form.Hex2Byte("ABC"))
        Assert.Empty(form.Hex2Byte(""))
    End Sub
End Class
