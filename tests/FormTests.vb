Imports AntennaSwitch
Imports Microsoft.Win32

''' <summary>
''' The jobs of ../shared/JOBS.md through Form1 as the program creates it, with the stand-ins of
''' stubs/. Each test starts with no settings (the key is deleted) and its own rigs file.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The same key Dialog1 uses, so Store writes and the asserts read the settings the program
    ''' itself loads and saves.
    ''' </summary>
    Const SettingsKey As String = "HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher"
    ReadOnly RigsFile As String = IO.Path.GetTempFileName()
    Dim form As Form1

    Public Sub New()
        ' Passing False makes a missing key no error, so the first test on a clean machine also
        ' starts without settings.
        Registry.CurrentUser.DeleteSubKeyTree("Software\DALSAVO\AntennaSwitcher", False)
        ' This must be set before Open, because OmniRigX reads the variable only once, in its
        ' field initializer, when the form creates it.
        Environment.SetEnvironmentVariable("OMNIRIG_RIGS", RigsFile)
        SetRigs("1 IC-7300 14074000", "2 FT-991 7074000")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing here also runs the form's close-time saving; form stays Nothing in a test that
        ' never calls Open.
        If form IsNot Nothing Then form.Close()
        IO.File.Delete(RigsFile)
    End Sub

    ' Swaps the whole file at once, so that the stand-in never reads it half written.
    Sub SetRigs(ParamArray lines As String())
        IO.File.WriteAllLines(RigsFile & ".new", lines)
        IO.File.Replace(RigsFile & ".new", RigsFile, Nothing)
    End Sub

    Shared Sub Store(name As String, value As Object)
        Registry.SetValue(SettingsKey, name, value)
    End Sub

    Sub Open()
        form = New Form1
        form.Show()
    End Sub

    ''' <summary>Pumps the form's messages until the condition holds, for at most five seconds.</summary>
    Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = Now.AddSeconds(5)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' The condition is checked once more, so a timeout fails the test instead of passing
        ' silently.
        Assert.True(condition())
    End Sub

    ''' <summary>The relay board's channels 1 to 4, "1" for open.</summary>
    Shared Function Relays() As String
        ' For example, channels 1 and 3 open gives "1010". The tests expect antenna 1 as "0000"
        ' and antennas 2 to 4 as channel 1 plus that antenna's channel.
        Return String.Concat(Enumerable.Range(1, 4).Select(Function(n) If(USB.RelayManager.ChannelOpened(n), "1", "0")))
    End Function

    Function Colours() As Color()
        ' Buttons 2 to 5 stand for antennas 1 to 4, in the same order as Relays.
        Return {form.Button2.BackColor, form.Button3.BackColor, form.Button4.BackColor, form.Button5.BackColor}
    End Function

    <Fact>
    Sub StartOpensAtStoredPositionAndCloseSavesIt()
        Store("XPosition", 123)
        Store("YPosition", 77)
        Open()
        Assert.Equal(New Point(123, 77), form.Location)
        form.Left = 150
        form.Close()
        Assert.Equal(150, Registry.GetValue(SettingsKey, "XPosition", Nothing))
        Assert.Equal(77, Registry.GetValue(SettingsKey, "YPosition", Nothing))
        ' The test never picks a rig, so this checks that rig 1 is the saved default.
        Assert.Equal(1, Registry.GetValue(SettingsKey, "Rig", Nothing))

        ' A position that is not a number falls back to 100,100.
        Store("XPosition", "left")
        Open()
        Assert.Equal(New Point(100, 100), form.Location)
    End Sub

    <Fact>
    Sub StoredRigIsSelectedAndRadioButtonsSwitchRigs()
        SetRigs("1 IC-7300 14074000")
        Store("Rig", 2)
        Open()
        Assert.True(form.RadioButton2.Checked)
        Assert.Equal("Not configured", form.Label4.Text)
        form.RadioButton1.PerformClick()
        Assert.Equal("On-line", form.Label4.Text)
    End Sub

    <Fact>
    Sub RigDisplayFollowsTheEngine()
        Open()
        WaitFor(Function() form.Label2.Text = "14,074,000" AndAlso form.Label6.Text = "IC-7300")
        SetRigs("1 FT-710 7074000", "2 FT-991 7074000")
        WaitFor(Function() form.Label2.Text = "7,074,000" AndAlso form.Label6.Text = "FT-710")
    End Sub

    <Fact>
    Sub BandSwitchesToStoredAntenna()
        Store("A20", 3)
        Store("A999", 4)
        Open()
        ' The default rig 1 at 14,074,000 Hz is in the A20 band, and A20 = 3 gives "1010".
        WaitFor(Function() Relays() = "1010")
        Assert.Equal({Color.Red, Color.Red, Color.Green, Color.Red}, Colours())

        ' The value changes while the form is open, so the expected switch shows the setting read
        ' again after start.
        Store("GENE", True)
        WaitFor(Function() Relays() = "1001")
        Store("GENE", False)
        WaitFor(Function() Relays() = "1010")
        ' 3,000,000 Hz lies in none of the bands the tests store, so antenna A999 = 4 applies.
        SetRigs("1 IC-7300 3000000")
        WaitFor(Function() Relays() = "1001")
        Assert.Equal({Color.Red, Color.Red, Color.Red, Color.Green}, Colours())
    End Sub

    <Fact>
    Sub ManualAntennaButtons()
        Store("A20", 2)
        Open()
        WaitFor(Function() Relays() = "1100")
        ' With AutoSelect on, the active antenna's button does nothing.
        form.Button3.PerformClick()
        Assert.Equal(Color.Green, form.Button3.BackColor)
        form.Button5.PerformClick()
        Assert.Equal("1001", Relays())
        Assert.Equal({Color.Red, Color.Red, Color.Red, Color.Orange}, Colours())
    End Sub

    <Fact>
    Sub AutoSelectOffKeepsRelaysAndOnReappliesBand()
        Store("A20", 3)
        Open()
        WaitFor(Function() Relays() = "1010")
        form.CheckBox1.Checked = False
        Assert.Equal("1010", Relays())
        Assert.Equal(Color.Orange, form.Button4.BackColor)
        form.Button2.PerformClick()
        Assert.Equal("0000", Relays())
        form.CheckBox1.Checked = True
        Assert.Equal("1010", Relays())
        Assert.Equal(Color.Green, form.Button4.BackColor)
    End Sub

    <Fact>
    Sub BandEdgesAreInclusiveAndOnlyABandChangeSwitches()
        Store("A20", 2)
        Store("A999", 4)
        SetRigs("1 IC-7300 14350000")
        Open()
        WaitFor(Function() Relays() = "1100")
        SetRigs("1 IC-7300 14350001")
        ' The band's upper edge 14,350,000 Hz still counts as in it; one Hz above falls to A999.
        WaitFor(Function() Relays() = "1001")
        SetRigs("1 IC-7300 14000000")
        WaitFor(Function() Relays() = "1100")

        ' A manual choice holds while the band stays; a new band switches again.
        form.Button4.PerformClick()
        SetRigs("1 IC-7300 14200000")
        ' The relays should not move here, so waiting on the label proves the new frequency was
        ' handled before asserting.
        WaitFor(Function() form.Label2.Text = "14,200,000")
        Assert.Equal("1010", Relays())
        SetRigs("1 IC-7300 3999999")
        ' No antenna is stored for this band, and the expected "0000" is antenna 1.
        WaitFor(Function() Relays() = "0000")
    End Sub

    <Fact>
    Sub SettingsDialogSavesOnOkOnly()
        Store("A20", 2)
        Open()
        form.Button1.PerformClick()
        Dim dialog = AntennaSwitch.My.MyProject.Forms.Dialog1
        Assert.True(dialog.Visible)
        ' NumericUpDown.Value is a Decimal, hence 2D.
        Assert.Equal(2D, dialog.NumericUpDown20.Value)
        Assert.False(dialog.CheckBox40.Checked)
        dialog.CheckBox40.Checked = True
        dialog.NumericUpDown40.Value = 3
        dialog.OK_Button.PerformClick()
        Assert.False(dialog.Visible)
        Assert.True(CBool(Registry.GetValue(SettingsKey, "40", Nothing)))
        Assert.Equal(3, Registry.GetValue(SettingsKey, "A40", Nothing))
        SetRigs("1 IC-7300 7100000")
        WaitFor(Function() Relays() = "1010")

        form.Button1.PerformClick()
        ' The default instance is fetched again after Close; Dialog1_Load reads the registry anew,
        ' so it shows the saved 3.
        dialog = AntennaSwitch.My.MyProject.Forms.Dialog1
        Assert.Equal(3D, dialog.NumericUpDown40.Value)
        dialog.NumericUpDown40.Value = 4
        dialog.Cancel_Button.PerformClick()
        Assert.Equal(3, Registry.GetValue(SettingsKey, "A40", Nothing))
    End Sub

    <Fact>
    Sub SetupButtonShowsEngineDialog()
        Open()
        Dim output As New IO.StringWriter
        Dim original = Console.Out
        Console.SetOut(output)
        Try
            form.Button6.PerformClick()
        Finally
            Console.SetOut(original)
        End Try
        Assert.Contains("OmniRig stand-in: rigs are set in " & RigsFile, output.ToString())
    End Sub
End Class
