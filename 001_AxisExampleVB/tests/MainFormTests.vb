''' <summary>
''' Drives MainForm as a user would, on the Axis stand-in. Each test gets its own form and closes
''' it, which disconnects and destroys its axes, so the stand-in starts empty for the next one.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    Private Declare Sub MPI_GetComSuccess Lib "Axis.dll" (ByRef pnComState As Integer)
    Private Declare Function MPI_ConnectMegaulink Lib "Axis.dll" (ByVal blNetWorkSetting As Boolean) As Integer

    ''' <summary>
    ''' xUnit builds a new instance of this class for each Fact, so every test gets a fresh form,
    ''' and Dispose runs after that test finishes.
    ''' </summary>
    Private ReadOnly Form As New MainForm()

    ''' <summary>
    ''' Showing the form and pumping lets its startup work and first timer ticks run before a test
    ''' reads any control, such as the version box checked in Start_ShowsLibraryVersion.
    ''' </summary>
    Public Sub New()
        Form.Show()
        Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing_DisconnectsAndDestroysAxes closes the form itself, and closing a shown modeless
        ' form disposes it, so the check avoids closing twice. AXIS_INPUTS_X is process-wide, so
        ' clearing it keeps the inputs set by IoLabels_FollowInputsOfSelectedAxis out of later
        ' tests.
        If Not Form.IsDisposed Then Form.Close()
        Environment.SetEnvironmentVariable("AXIS_INPUTS_X", Nothing)
    End Sub

    ''' <summary>
    ''' Searches the whole control tree and takes the first match; a missing name throws
    ''' IndexOutOfRangeException and a control of another type throws InvalidCastException.
    ''' </summary>
    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The tests read status and I/O lamps through each label's Enabled state, not its colour.
    ''' </summary>
    Private Function Lit(ByVal name As String) As Boolean
        Return Find(Of Label)(name).Enabled
    End Function

    Private Function Log() As String
        Return Find(Of TextBox)("TextBox_Log").Text
    End Function

    ''' <summary>
    ''' CDbl parses with the current culture, so feedback text that is not a number makes the test
    ''' throw rather than fail an assert.
    ''' </summary>
    Private Function Pos() As Double
        Return CDbl(Find(Of TextBox)("TextBox_FeedbackPos").Text)
    End Function

    ''' <summary>
    ''' The pump after the click gives the handler's follow-up timer work about 250 ms to reach the
    ''' controls before the caller asserts.
    ''' </summary>
    Private Sub Click(ByVal name As String)
        Find(Of Button)(name).PerformClick()
        Pump()
    End Sub

    ''' <summary>Pumps messages, so the form's timers tick, for about the given time.</summary>
    Private Sub Pump(Optional ByVal ms As Integer = 250)
        ' Do...Loop While tests at the end, so even a zero time runs DoEvents once; the 5 ms sleep
        ' keeps the loop from spinning a core.
        Dim until As DateTime = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While DateTime.Now < until
    End Sub

    Private Sub WaitFor(ByVal condition As Func(Of Boolean))
        ' Polls about every 20 ms and fails with "timed out" after 15 seconds; the last Pump lets
        ' lamps that update on later ticks catch up after the condition first holds.
        Dim deadline As DateTime = DateTime.Now.AddSeconds(15)
        While Not condition()
            Assert.True(DateTime.Now < deadline, "timed out")
            Pump(20)
        End While
        Pump()
    End Sub

    ''' <summary>Enables X (D1, Rotary) and optionally Y (D1, Linear), then connects.</summary>
    Private Sub Connect(Optional ByVal withY As Boolean = True)
        ' The X name box is left as it is, so this relies on its default text being non-empty;
        ' Connect itself waits only for the click's pump.
        Find(Of CheckBox)("CBEnableX").Checked = True
        Find(Of ComboBox)("CoBTypeX").SelectedIndex = 0
        Find(Of ComboBox)("CoBRLX").SelectedIndex = 0
        If withY Then
            Find(Of CheckBox)("CBEnableY").Checked = True
            Find(Of ComboBox)("CoBTypeY").SelectedIndex = 0
            Find(Of ComboBox)("CoBRLY").SelectedIndex = 1
        End If
        Click("Button_Connect")
    End Sub

    Private Sub EnableServo()
        ' Enable acts on the axis whose radio button is checked, which is X right after Connect;
        ' the Ready lamp lights on a later tick, hence the wait.
        Click("Button_Enable")
        WaitFor(Function() Lit("Label_Ready"))
    End Sub

    Private Sub Move(ByVal entry As String)
        ' The entry goes to whichever axis is selected, and the helper returns only once that axis
        ' shows Stopped.
        Find(Of TextBox)("TextBox_Move").Text = entry
        Click("Button_Move")
        WaitFor(Function() Lit("Label_Stopped"))
    End Sub

    <Fact>
    Public Sub Start_ShowsLibraryVersion()
        Assert.Equal("1.0-stub", Find(Of RichTextBox)("RichTextBox_Ver").Text)
    End Sub

    <Fact>
    Public Sub EnableCheckBoxes_UnlockAndLockTheirAxisBoxes()
        ' Checking CBEnableX unlocks only the X boxes; the Y boxes stay locked until CBEnableY is
        ' checked, and unchecking X locks its three boxes again.
        Dim boxes() As String = {"TBNameX", "CoBTypeX", "CoBRLX"}
        Find(Of CheckBox)("CBEnableX").Checked = True
        Assert.All(boxes, Sub(name) Assert.True(Find(Of Control)(name).Enabled))
        Assert.False(Find(Of Control)("TBNameY").Enabled)
        Find(Of CheckBox)("CBEnableY").Checked = True
        Assert.True(Find(Of Control)("CoBRLY").Enabled)
        Find(Of CheckBox)("CBEnableX").Checked = False
        Assert.All(boxes, Sub(name) Assert.False(Find(Of Control)(name).Enabled))
    End Sub

    <Fact>
    Public Sub Connect_CreatesAxesAndConnects()
        Connect()
        Assert.Contains("Success Communication...", Log())
        Assert.True(Find(Of RadioButton)("RadioButton_X").Checked)
        Assert.True(Find(Of RadioButton)("RadioButton_Y").Enabled)
    End Sub

    <Fact>
    Public Sub Connect_EmptyNameOrNoAxis_Fails()
        ' Blanking the name makes Connect log both the name error and the failure line, and leaves
        ' the axis radio buttons disabled.
        Find(Of CheckBox)("CBEnableX").Checked = True
        Find(Of TextBox)("TBNameX").Text = ""
        Click("Button_Connect")
        Assert.Contains("Axis X name is empty.", Log())
        Assert.Contains("Fail Communication!!!", Log())
        Assert.False(Find(Of RadioButton)("RadioButton_X").Enabled)
        Assert.DoesNotContain("Success", Log())
    End Sub

    <Fact>
    Public Sub ControlRadioButtons_SelectTheAxis()
        Connect()
        ' Setting Checked in code raises CheckedChanged as a user click would, and the pump lets
        ' the log, unit labels and velocity box refresh: 400 mm/sec for Y, 200 deg for X.
        Find(Of RadioButton)("RadioButton_Y").Checked = True
        Pump()
        Assert.Contains("Y:: Axis is Selected.", Log())
        Assert.Equal("mm/sec", Find(Of Label)("Label_SetVel_Unit").Text)
        Assert.Equal("400", Find(Of TextBox)("TextBox_SetVel").Text)
        Find(Of RadioButton)("RadioButton_X").Checked = True
        Pump()
        Assert.Contains("X:: Axis is Selected.", Log())
        Assert.Equal("deg", Find(Of Label)("Label_Move_Unit").Text)
        Assert.Equal("200", Find(Of TextBox)("TextBox_SetVel").Text)
        Assert.True(Find(Of Button)("Button_Enable").Enabled)
        Assert.False(Find(Of Button)("Button_Disable").Enabled)
    End Sub

    <Fact>
    Public Sub TestSlave_LogsAmountIdsAndMdpVersion()
        Connect()
        ' Connect enabled both axes, so two slaves are reported, with IDs in order X = 1 and Y =
        ' 2.
        Click("Button_TestSlave")
        Assert.Contains("Amount of slave is 2", Log())
        Assert.Contains("X:: Slave ID is 1", Log())
        Assert.Contains("Y:: Slave ID is 2", Log())
        Assert.Contains("Y:: Drive MDP is 1.000", Log())
    End Sub

    <Fact>
    Public Sub EnableAndDisable_SwitchServo()
        Connect()
        EnableServo()
        Assert.Contains("X:: Servo Ready", Log())
        Assert.False(Find(Of Button)("Button_Enable").Enabled)
        Assert.True(Find(Of Button)("Button_Disable").Enabled)
        Click("Button_Disable")
        WaitFor(Function() Not Lit("Label_Ready"))
        Assert.True(Find(Of Button)("Button_Enable").Enabled)
        Assert.False(Find(Of Button)("Button_Disable").Enabled)
    End Sub

    <Fact>
    Public Sub SwLimit_StopsJogAtTheLimits()
        Connect()
        EnableServo()
        ' With limits on, a positive jog halts with the right-limit lamp lit at 1000, and a
        ' negative jog at -1000; turning limits off clears the limit lamps.
        Click("Button_SwLimitEn")
        WaitFor(Function() Lit("Label_SW_Limit_En"))
        Assert.False(Find(Of Button)("Button_SwLimitEn").Enabled)
        Click("Button_JogPos")
        WaitFor(Function() Lit("Label_SwRL") AndAlso Lit("Label_Stopped"))
        Assert.Equal(1000, Pos())
        Click("Button_JogNeg")
        WaitFor(Function() Lit("Label_SwLL") AndAlso Lit("Label_Stopped"))
        Assert.Equal(-1000, Pos())
        Click("Button_SwLimitDis")
        WaitFor(Function() Not Lit("Label_SW_Limit_En"))
        Assert.False(Lit("Label_SwLL"))
    End Sub

    <Fact>
    Public Sub Reset_TakesDriveOutOfReady()
        Connect()
        EnableServo()
        Click("Button_Reset")
        WaitFor(Function() Not Lit("Label_Ready"))
        Assert.Contains("X:: Reset drive...", Log())
    End Sub

    <Fact>
    Public Sub Home_RunsToZero()
        Connect()
        EnableServo()
        ' Moving 10 first gives homing a distance to cover; both home log lines are already
        ' present after the click's pump, while the Homed lamp needs a wait.
        Move("10")
        Click("Button_Home")
        Assert.Contains("X:: Home process is started.", Log())
        Assert.Contains("X:: Home process is completed.", Log())
        WaitFor(Function() Lit("Label_Homed"))
        Assert.Equal(0, Pos())
    End Sub

    <Fact>
    Public Sub Zero_MakesPresentPositionZero()
        Connect()
        EnableServo()
        Move("10")
        WaitFor(Function() Pos() = 10)
        ' Zero redefines the present position, 10, as 0 without any motion.
        Click("Button_Zero")
        WaitFor(Function() Pos() = 0)
    End Sub

    <Fact>
    Public Sub Move_IsRelativeUntilHomedThenAbsolute()
        Connect()
        EnableServo()
        ' Before homing, moves add up: 5 + 5 = 10. After Home they are absolute, so 3 then 3 ends
        ' at 3. Y has never been homed, so its move stays relative and is logged in mm.
        Move("5")
        Move("5")
        Assert.Equal(10, Pos())
        Assert.Contains("X:: Relative moving to 5.000deg...", Log())
        Click("Button_Home")
        Move("3")
        Move("3")
        Assert.Equal(3, Pos())
        Assert.Contains("X:: Absolute moving to 3.000deg...", Log())
        Find(Of RadioButton)("RadioButton_Y").Checked = True
        EnableServo()
        Move("2")
        Assert.Contains("Y:: Relative moving to 2.000mm...", Log())
    End Sub

    <Fact>
    Public Sub Jog_MovesInItsDirection()
        Connect()
        EnableServo()
        Click("Button_JogPos")
        ' Waiting for a position past 50 ensures the jog is under way; reversing while moving
        ' flips the feedback velocity from 1000 to -1000.
        WaitFor(Function() Lit("Label_Moving") AndAlso Pos() > 50)
        Assert.Equal("1000", Find(Of TextBox)("TextBox_FeedbackVel").Text)
        Click("Button_JogNeg")
        WaitFor(Function() Pos() < 0)
        Assert.Equal("-1000", Find(Of TextBox)("TextBox_FeedbackVel").Text)
        Click("Button_StopMotion")
    End Sub

    <Fact>
    Public Sub StopMotion_StopsBothAxesWithNoAxisSelected()
        Connect()
        EnableServo()
        Click("Button_JogPos")
        Find(Of RadioButton)("RadioButton_Y").Checked = True
        EnableServo()
        Click("Button_JogNeg")
        ' X was unchecked when Y was selected, so unchecking Y leaves no axis chosen, which is the
        ' case where StopMotion stops every axis; each axis is then checked to stay still.
        Find(Of RadioButton)("RadioButton_Y").Checked = False
        Click("Button_StopMotion")
        Assert.Contains("All axis motion is stopped!", Log())
        Find(Of RadioButton)("RadioButton_Y").Checked = True
        WaitFor(Function() Lit("Label_Stopped"))
        Dim stoppedAt As Double = Pos()
        Pump()
        Assert.Equal(stoppedAt, Pos())
        Find(Of RadioButton)("RadioButton_X").Checked = True
        WaitFor(Function() Lit("Label_Stopped"))
    End Sub

    <Fact>
    Public Sub UpdateParameter_ReadsTheInitialValues()
        Connect()
        ' The 1 typed here is never sent; UpdateParameter overwrites all six boxes with the values
        ' read from X.
        Find(Of TextBox)("TextBox_SetAcc").Text = "1"
        Click("Button_UpdateParameter")
        Dim expected() As String = {"200", "2000", "2000", "20000", "100", "1"}
        Dim names() As String = {"SetVel", "SetAcc", "SetDec", "SetDecKill", "SetSmoothTime", "SetInPosWidth"}
        For i As Integer = 0 To 5
            Assert.Equal(expected(i), Find(Of TextBox)("TextBox_" & names(i)).Text)
        Next
    End Sub

    <Fact>
    Public Sub SetButtons_ReachTheAxisAndLogWithUnit()
        Dim names() As String = {"SetVel", "SetAcc", "SetDec", "SetDecKill", "SetSmoothTime", "SetInPosWidth"}
        For Each name As String In names
            Click("Button_" & name)
        Next
        ' Before Connect, each of the six Set buttons logs "Please Choose Axis..." once; splitting
        ' on it gives occurrences + 1 parts. After Connect, 7 to 12 are written to X, read back
        ' and logged with units.
        Assert.Equal(6, Split(Log(), "Please Choose Axis...").Length - 1)
        Connect()
        For i As Integer = 0 To 5
            Find(Of TextBox)("TextBox_" & names(i)).Text = CStr(i + 7)
            Click("Button_" & names(i))
        Next
        Click("Button_UpdateParameter")
        For i As Integer = 0 To 5
            Assert.Equal(CStr(i + 7), Find(Of TextBox)("TextBox_" & names(i)).Text)
        Next
        Assert.Contains("X:: Velocity is set as 7deg/sec", Log())
        Assert.Contains("X:: Acceleration is set as 8deg/sec2", Log())
        Assert.Contains("X:: Deceleration is set as 9deg/sec2", Log())
        Assert.Contains("X:: Emergency deceleration is set as 10deg/sec2", Log())
        Assert.Contains("X:: Smooth time is set as 11msec", Log())
        Assert.Contains("X:: In-position width is set as 12deg", Log())
    End Sub

    <Fact>
    Public Sub StatusLabels_FollowSelectedAxisAndLink()
        Connect()
        EnableServo()
        Find(Of RadioButton)("RadioButton_Y").Checked = True
        ' Y was never enabled, so selecting it shows Stopped but not Ready. A failed reconnect
        ' with a blank X name turns both lamps off.
        WaitFor(Function() Not Lit("Label_Ready"))
        Assert.True(Lit("Label_Stopped"))
        Find(Of RadioButton)("RadioButton_X").Checked = True
        WaitFor(Function() Lit("Label_Ready"))
        Find(Of TextBox)("TBNameX").Text = ""
        Find(Of CheckBox)("CBEnableY").Checked = False
        Click("Button_Connect")
        Assert.Contains("Fail Communication!!!", Log())
        WaitFor(Function() Not Lit("Label_Ready") AndAlso Not Lit("Label_Stopped"))
    End Sub

    <Fact>
    Public Sub IoLabels_FollowInputsOfSelectedAxis()
        ' Inputs 1, 3 and 12 of X are set before Connect so the axis reports them; Y has none, so
        ' selecting it clears In01.
        Environment.SetEnvironmentVariable("AXIS_INPUTS_X", "1,3,12")
        Connect()
        WaitFor(Function() Lit("Label_In01") AndAlso Lit("Label_In03") AndAlso Lit("Label_In12"))
        Assert.False(Lit("Label_In02"))
        Assert.False(Lit("Label_Out01"))
        Find(Of RadioButton)("RadioButton_Y").Checked = True
        WaitFor(Function() Not Lit("Label_In01"))
    End Sub

    <Fact>
    Public Sub Feedback_FollowsMotion()
        Connect()
        EnableServo()
        ' At X's initial velocity of 200, the position lies strictly between 0 and 200 mid-move
        ' with feedback velocity 200, then reads 200 with velocity 0.
        Find(Of TextBox)("TextBox_Move").Text = "200"
        Click("Button_Move")
        WaitFor(Function() Pos() > 0 AndAlso Pos() < 200 AndAlso Find(Of TextBox)("TextBox_FeedbackVel").Text = "200")
        WaitFor(Function() Pos() = 200)
        Assert.Equal("0", Find(Of TextBox)("TextBox_FeedbackVel").Text)
    End Sub

    <Fact>
    Public Sub NumberBoxes_AcceptOnlyNumberKeys()
        ' OnKeyPress is protected, so reflection raises KeyPress without a keyboard. Digits, '.',
        ' '-' and backspace (ChrW(8)) pass; 'a' and space come back Handled.
        Dim onKeyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each name As String In {"Move", "SetVel", "SetAcc", "SetDec", "SetDecKill", "SetSmoothTime", "SetInPosWidth"}
            For Each key As Char In "7.-" & ChrW(8) & "a "
                Dim e As New KeyPressEventArgs(key)
                onKeyPress.Invoke(Find(Of TextBox)("TextBox_" & name), New Object() {e})
                Assert.Equal(key = "a"c OrElse key = " "c, e.Handled)
            Next
        Next
    End Sub

    <Fact>
    Public Sub Closing_DisconnectsAndDestroysAxes()
        Connect()
        ' After Close, the state read straight from the library is 0, and a fresh connect returns
        ' 11, named ERR_NO_SLAVE here; Dispose then skips Close because the form is already
        ' disposed.
        Form.Close()
        Dim state As Integer = -1
        MPI_GetComSuccess(state)
        Assert.Equal(0, state)
        Const ERR_NO_SLAVE As Integer = 11
        Assert.Equal(ERR_NO_SLAVE, MPI_ConnectMegaulink(True))
    End Sub
End Class
