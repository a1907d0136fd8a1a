''' <summary>
''' Watches a radio through the OmniRig COM engine and drives a four-channel USB relay board so that
''' the antenna follows the transmit band. On load the form restores its position, starts the
''' engine, selects the rig saved last time and opens the relay device. Engine events for the
''' selected rig, each Timer1 tick and Button1 all go through ShowRigParams. ShowRigParams stores
''' the transmit frequency in the shared freq field, and CheckBand turns it into a band. Only a
''' change of band calls selectAntenna, which reads that band's antenna number from the registry and
''' sets the relays and button colours. The four antenna buttons and CheckBox1 let the user switch
''' antennas by hand.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Because the field is WithEvents, the Handles clauses for StatusChange and ParamsChange
    ''' attach when an engine is assigned and detach when the field is set to Nothing.
    ''' </summary>
    WithEvents OmniRigEngine As OmniRig.OmniRigX
    Private Rig As OmniRig.RigX
    ''' <summary>
    ''' Set by SelectRig. Events for any other rig number are dropped, and the value is saved as
    ''' "Rig" on close.
    ''' </summary>
    Private OurRigNo As Integer
    Public Delegate Sub ShowRigStatusDelegate()
    Public Delegate Sub ShowRigParamsDelegate()
    ''' <summary>
    ''' Transmit frequency in hertz as an 11-digit zero-padded string. ShowRigParams writes it and
    ''' CheckBand reads it; CheckBand overwrites it with zeros when the band is not enabled.
    ''' </summary>
    Dim freq As String
    ''' <summary>
    ''' Band found by CheckBand: 0 outside every listed range, 999 when "GENE" is set. Comparing it
    ''' with the previous value keeps the relays from being rewritten on every tick.
    ''' </summary>
    Dim band As Integer

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim X As Long, Y As Long
        Err.Clear() ' Clear Err object fields.
        ' On Error Resume Next stays in effect for the rest of this handler. StartOmniRig shows its
        ' own message when the engine cannot be created; a relay board that cannot be opened is
        ' shown below.
        On Error Resume Next ' Defer error handling.
        ' Reads the same value names that FormClosing writes (they are case-sensitive under Mono).
        X = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "XPosition", Nothing)
        Y = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "YPosition", Nothing)

        ' Error 13 is a type mismatch from converting a stored value to Long. In that case the
        ' form falls back to position 100,100.
        If Err.Number = 13 Then
            Me.Left = 100
            Me.Top = 100
        Else
            Me.Left = X
            Me.Top = Y
        End If
        StartOmniRig()
        ' Clearing here means the check below reports only an error raised by initRelay, not one
        ' left over from reading the position.
        Err.Clear()
        initRelay()
        If Err.Number <> 0 Then MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Calls Init and then OpenDevice on the relay manager. Any error raised here returns to
    ''' Form1_Load, which keeps running and shows the description.
    ''' </summary>
    Private Sub initRelay()
        USB.RelayManager.Init()
        USB.RelayManager.OpenDevice()
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The COM references are released first. The three values saved next are read back by
        ' Form1_Load and StartOmniRig on the next start.
        StopOmniRig()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "XPosition", Me.Left)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "YPosition", Me.Top)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "Rig", OurRigNo)
    End Sub

    ''' <summary>
    ''' Connects only once. It accepts an interface version from 257 (&amp;H101) to &amp;H299;
    ''' anything outside that window, or an engine that cannot be created, releases the engine and
    ''' shows the message.
    ''' </summary>
    Private Sub StartOmniRig()
        On Error GoTo Failed
        ' Already started
        If OmniRigEngine IsNot Nothing Then
            Exit Sub
        End If

        ' Try to connect to Omnirig engine
        OmniRigEngine = CreateObject("OmniRig.OmniRigX")

        ' Validate version
        If OmniRigEngine.InterfaceVersion < 257 Then
            ' Too old
        ElseIf OmniRigEngine.InterfaceVersion > &H299 Then
            ' Too new
        Else
            ' OK
            Dim lastRigNo As Integer
            lastRigNo = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "Rig", Nothing)

            ' Comparing an Integer with Nothing compares it with 0. A missing value therefore
            ' gives 0, and the first run selects rig 1.
            If lastRigNo = Nothing Then
                lastRigNo = 1
            End If

            SelectRig(lastRigNo)
            ' Any other saved number still reaches SelectRig, which leaves Rig unchanged. In that
            ' case neither radio button is checked.
            Select Case lastRigNo
                Case 1
                    RadioButton1.Checked = True
                    RadioButton2.Checked = False
                Case 2
                    RadioButton1.Checked = False
                    RadioButton2.Checked = True
            End Select
            ' Return skips the Failed block. The too-old and too-new branches fall through to it
            ' and release the engine.
            Return
        End If

        ' Failed
Failed:
        OmniRigEngine = Nothing
        MsgBox("OmniRig Is Not installed Or has a wrong version number")

    End Sub

    Private Sub StopOmniRig()
        ' Release interfaces
        Rig = Nothing
        ' Because the field is WithEvents, clearing it also stops the event handlers from firing.
        OmniRigEngine = Nothing

    End Sub

    ''' <summary>
    ''' Sets OurRigNo before picking Rig so that incoming events are filtered for the new rig.
    ''' Numbers other than 1 or 2 keep the previous Rig object. The status is shown at once instead
    ''' of waiting for a StatusChange event.
    ''' </summary>
    Private Sub SelectRig(ByVal NewRigNo As Integer)
        If OmniRigEngine Is Nothing Then
            Exit Sub
        End If

        '' Select operating rig
        OurRigNo = NewRigNo
        Select Case NewRigNo
            Case 1
                Rig = OmniRigEngine.Rig1
            Case 2
                Rig = OmniRigEngine.Rig2
            Case Else
        End Select
        ' Show current status if possible
        ShowRigStatus()

    End Sub

    Private Sub ShowRigStatus()
        If Rig Is Nothing Then
            Exit Sub
        End If
        Label4.Text = Rig.StatusStr
    End Sub

    Private Sub OmniRigEngine_StatusChange(ByVal RigNumber As Long) Handles OmniRigEngine.StatusChange
        If RigNumber <> OurRigNo Then
            Exit Sub
        End If
        ' Invoke runs ShowRigStatus synchronously on the form's UI thread, where label updates
        ' must happen.
        Me.Invoke(New ShowRigStatusDelegate(AddressOf ShowRigStatus))
    End Sub

    Private Sub OmniRigEngine_ParamsChange(ByVal RigNumber As Long, ByVal Params As Long) Handles OmniRigEngine.ParamsChange
        If RigNumber <> OurRigNo Then
            Exit Sub
        End If
        ' Params is not examined. Any parameter change refreshes the rig type, the frequency and
        ' the band check.
        Me.Invoke(New ShowRigParamsDelegate(AddressOf ShowRigParams))
    End Sub

    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        SelectRig(1)
    End Sub

    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click
        SelectRig(2)
    End Sub

    Private Sub ShowRigParams()
        If Rig Is Nothing Then
            Exit Sub
        End If
        Label6.Text = Rig.RigType
        Label2.Text = Format(Rig.GetTxFrequency, "###,###,###")
        ' Example: 14074000 Hz gives Str " 14074000", then Trim "14074000", then after padding and
        ' taking the right 11 characters "00014074000". Val reads that back as 14074000.
        freq = Strings.Right("00000000000" & Trim(Str(Rig.GetTxFrequency)), 11)
        CheckBand()

    End Sub

    Private Sub CheckBand()

        Dim lastBand As Integer

        lastBand = band

        ' When "GENE" is set, band is 999 whatever the frequency. Otherwise each inclusive range
        ' sets the band, and if that band's own registry flag is False, freq is zeroed.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "GENE", Nothing) = False Then
            ' Example: 7074000 falls in 7000000 To 7300000, giving band 40. A frequency such as
            ' 144000000 matches no case and gives band 0.
            Select Case Val(freq)
                Case 1800000 To 2000000
                    band = 160
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "160", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 3500000 To 4000000
                    band = 80
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "80", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 5350000 To 5367000
                    band = 60
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "60", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 7000000 To 7300000
                    band = 40
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "40", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 10100000 To 10150000
                    band = 30
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "30", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 14000000 To 14350000
                    band = 20
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "20", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 18068000 To 18168000
                    band = 17
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "17", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 21000000 To 21450000
                    band = 15
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "15", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 24890000 To 24990000
                    band = 12
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "12", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 28000000 To 29700000
                    band = 10
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "10", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case 50000000 To 52000000
                    band = 6
                    If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", "6", Nothing) = False Then
                        freq = "00000000000"
                    End If
                Case Else
                    freq = "00000000000"
                    band = 0
            End Select
        Else
            band = 999
        End If

        ' Relays change only when the band changes. A choice made with the antenna buttons
        ' therefore stays until the rig moves to another band.
        If lastBand <> band Then
            selectAntenna()
        End If

    End Sub

    ''' <summary>
    ''' Does nothing while CheckBox1 is unchecked. The registry key is "A" plus the band, so band 20
    ''' reads "A20". Band 0 reads "A999", the same key as "GENE" mode.
    ''' </summary>
    Private Sub selectAntenna()
        Dim antennaConfig As String
        If Me.CheckBox1.Checked = False Then Exit Sub

        antennaConfig = "A" + Trim(Str(band))
        If band = 0 Then antennaConfig = "A999"

        ' A value of 2 to 4 opens channel 1 plus the channel with the same number. Antenna 1, any
        ' other value, and a missing value (CInt gives 0) all close every channel. Green marks the
        ' antenna chosen automatically and red marks the others.
        Select Case CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\DALSAVO\AntennaSwitcher", antennaConfig, Nothing))
            Case 1
                USB.RelayManager.CloseChannel(1)
                USB.RelayManager.CloseChannel(2)
                USB.RelayManager.CloseChannel(3)
                USB.RelayManager.CloseChannel(4)
                Button2.BackColor = Color.Green
                Button3.BackColor = Color.Red
                Button4.BackColor = Color.Red
                Button5.BackColor = Color.Red
            Case 2
                USB.RelayManager.OpenChannel(1)
                USB.RelayManager.OpenChannel(2)
                USB.RelayManager.CloseChannel(3)
                USB.RelayManager.CloseChannel(4)
                Button2.BackColor = Color.Red
                Button3.BackColor = Color.Green
                Button4.BackColor = Color.Red
                Button5.BackColor = Color.Red
            Case 3
                USB.RelayManager.OpenChannel(1)
                USB.RelayManager.CloseChannel(2)
                USB.RelayManager.OpenChannel(3)
                USB.RelayManager.CloseChannel(4)
                Button2.BackColor = Color.Red
                Button3.BackColor = Color.Red
                Button4.BackColor = Color.Green
                Button5.BackColor = Color.Red
            Case 4
                USB.RelayManager.OpenChannel(1)
                USB.RelayManager.CloseChannel(2)
                USB.RelayManager.CloseChannel(3)
                USB.RelayManager.OpenChannel(4)
                Button2.BackColor = Color.Red
                Button3.BackColor = Color.Red
                Button4.BackColor = Color.Red
                Button5.BackColor = Color.Green
            Case Else
                USB.RelayManager.CloseChannel(1)
                USB.RelayManager.CloseChannel(2)
                USB.RelayManager.CloseChannel(3)
                USB.RelayManager.CloseChannel(4)
                Button2.BackColor = Color.Green
                Button3.BackColor = Color.Red
                Button4.BackColor = Color.Red
                Button5.BackColor = Color.Red
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ShowRigParams()
    End Sub

    ''' <summary>
    ''' Manual choice of antenna 1, using the same all-closed pattern as selectAntenna. Orange marks
    ''' a choice made by hand. With CheckBox1 checked, the click does nothing while channel 1
    ''' reports not open.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If USB.RelayManager.ChannelOpened(1) = False And Me.CheckBox1.Checked = True Then Exit Sub
        USB.RelayManager.CloseChannel(1)
        USB.RelayManager.CloseChannel(2)
        USB.RelayManager.CloseChannel(3)
        USB.RelayManager.CloseChannel(4)
        Button2.BackColor = Color.Orange
        Button3.BackColor = Color.Red
        Button4.BackColor = Color.Red
        Button5.BackColor = Color.Red
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' With CheckBox1 checked, the click does nothing while channel 2 is already open.
        ' Otherwise it applies the antenna 2 pattern and marks it orange.
        If USB.RelayManager.ChannelOpened(2) = True And Me.CheckBox1.Checked = True Then Exit Sub
        USB.RelayManager.OpenChannel(1)
        USB.RelayManager.OpenChannel(2)
        USB.RelayManager.CloseChannel(3)
        USB.RelayManager.CloseChannel(4)
        Button2.BackColor = Color.Red
        Button3.BackColor = Color.Orange
        Button4.BackColor = Color.Red
        Button5.BackColor = Color.Red
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' With CheckBox1 checked, the click is ignored while channel 3 is open. Otherwise it
        ' applies the antenna 3 pattern: channels 1 and 3 open.
        If USB.RelayManager.ChannelOpened(3) = True And Me.CheckBox1.Checked = True Then Exit Sub
        USB.RelayManager.OpenChannel(1)
        USB.RelayManager.CloseChannel(2)
        USB.RelayManager.OpenChannel(3)
        USB.RelayManager.CloseChannel(4)
        Button2.BackColor = Color.Red
        Button3.BackColor = Color.Red
        Button4.BackColor = Color.Orange
        Button5.BackColor = Color.Red
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' With CheckBox1 checked, the click is ignored while channel 4 is open. Otherwise it
        ' applies the antenna 4 pattern: channels 1 and 4 open.
        If USB.RelayManager.ChannelOpened(4) = True And Me.CheckBox1.Checked = True Then Exit Sub
        USB.RelayManager.OpenChannel(1)
        USB.RelayManager.CloseChannel(2)
        USB.RelayManager.CloseChannel(3)
        USB.RelayManager.OpenChannel(4)
        Button2.BackColor = Color.Red
        Button3.BackColor = Color.Red
        Button4.BackColor = Color.Red
        Button5.BackColor = Color.Orange
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Dialog1 is shown without blocking the form. The parameters are then refreshed at once.
        Dialog1.Visible = True
        ShowRigParams()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If OmniRigEngine Is Nothing Then
            Exit Sub
        End If
        ' Opens OmniRig's own settings dialog. It does nothing when the engine was never created.
        OmniRigEngine.DialogVisible = True

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked = True Then
            ' Turning automatic mode back on reapplies the stored antenna for the current band at
            ' once.
            selectAntenna()
        Else
            ' Turning it off turns the button whose channel state matches its pattern orange.
            ' Antenna 1 is tested by channel 1 being closed, the others by their own channel being
            ' open.
            If USB.RelayManager.ChannelOpened(1) = False Then Me.Button2.BackColor = Color.Orange
            If USB.RelayManager.ChannelOpened(2) = True Then Me.Button3.BackColor = Color.Orange
            If USB.RelayManager.ChannelOpened(3) = True Then Me.Button4.BackColor = Color.Orange
            If USB.RelayManager.ChannelOpened(4) = True Then Me.Button5.BackColor = Color.Orange
        End If

    End Sub
End Class
