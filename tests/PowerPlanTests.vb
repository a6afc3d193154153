Imports Microsoft.Win32

Partial Public Class MainFormTests
    ''' <summary>
    ''' This path is relative and is only opened through Registry.LocalMachine.
    ''' </summary>
    Const PowerPolicyKey As String = "SOFTWARE\Policies\Microsoft\Power\PowerSettings"

    ''' <summary>
    ''' Each row pairs a combo item with the scheme GUID that must end up as the active scheme.
    ''' </summary>
    <Theory>
    <InlineData("Auto(Balanced)", "381b4222-f694-41f0-9685-ff5bb260df2e")>
    <InlineData("High Performance", "8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c")>
    <InlineData("Power Saver", "a1841308-3541-4fab-bc81-f71556f20b4a")>
    <InlineData("Ultimate Performance", "e9a42b02-d5df-448d-aa00-03f14749eb61")>
    Public Sub PowerPlanChangeMakesThePlanActiveThroughPowercfg(plan As String, scheme As String)
        ' Read from the stand-in's file: this process's registry keeps what it loaded before.
        Dim schemes = IO.Path.Combine(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"),
                                      "LocalMachine/system/currentcontrolset/control/power/user/powerschemes/values.xml")
        ' File.Delete does nothing when the file is missing. Removing the file means the match
        ' below can only succeed on what the click writes.
        IO.File.Delete(schemes)
        Shown().comboxPowerPlan.SelectedItem = plan

        form.btnChangePP.PerformClick()

        ' The regex needs the ActivePowerScheme element, its string type and the exact GUID as its
        ' text.
        Assert.Matches($"name=""ActivePowerScheme""\s+type=""string"">{scheme}<", IO.File.ReadAllText(schemes))
    End Sub

    <Fact>
    Public Sub PowerPlanDefaultDeletesThePolicyScheme()
        ' CreateSubKey opens the key or creates it, so the policy value is seeded whether or not
        ' the key exists.
        Registry.LocalMachine.CreateSubKey(PowerPolicyKey).SetValue("ActivePowerScheme", "8c5e7fda-e8bf-4a96-9a85-a6e23a8c635c")
        Shown().comboxPowerPlan.SelectedItem = "Default"

        form.btnChangePP.PerformClick()

        Assert.Null(Registry.LocalMachine.OpenSubKey(PowerPolicyKey).GetValue("ActivePowerScheme"))
    End Sub

    <Fact>
    Public Sub PowerPlanDefaultLeavesAMissingPolicyKeyOrSchemeMissing()
        ' Passing False lets DeleteSubKeyTree skip a key that is already missing instead of
        ' throwing.
        Registry.LocalMachine.DeleteSubKeyTree(PowerPolicyKey, False)
        Shown().comboxPowerPlan.SelectedItem = "Default"

        form.btnChangePP.PerformClick()
        ' "Default" must not create the policy key when it is absent.
        Assert.Null(Registry.LocalMachine.OpenSubKey(PowerPolicyKey))

        ' With an empty key present, a second click leaves the key empty and raises no error.
        Registry.LocalMachine.CreateSubKey(PowerPolicyKey)
        form.btnChangePP.PerformClick()
        Assert.Empty(Registry.LocalMachine.OpenSubKey(PowerPolicyKey).GetValueNames())
    End Sub
End Class
