' A Windows Forms panel drives up to two motion axes through the MPI_ functions.
' Button_Connect_Click builds an axis handle from the X and Y settings, opens the link and then
' loads each axis with fixed startup values. The handle fields and unit fields are the state that
' all handlers share. Each action handler acts on whichever of RadioButton_X or RadioButton_Y is
' checked, which picks g_pRobotJ1 or g_pRobotJ2, and reports through MessageWin. Three timers,
' started at load, check the link state on every tick and refresh the status, I/O and feedback
' displays for the selected axis. Closing the form disconnects first and then frees the handles.
Imports System.Windows.Forms

Public Class MainForm

    ''' <summary>
    ''' Handle for the X axis, set from MPI_CreateAxis in Button_Connect_Click and reset there
    ''' before each rebuild. Nothing means no X axis exists, and MainForm_FormClosed tests for that
    ''' before freeing it.
    ''' </summary>
    Dim g_pRobotJ1 As System.UIntPtr = Nothing
    ''' <summary>
    ''' Handle for the Y axis, kept by the same rules as g_pRobotJ1.
    ''' </summary>
    Dim g_pRobotJ2 As System.UIntPtr = Nothing
    ''' <summary>
    ''' Unit type picked at Connect. The Move and Set handlers choose their log unit strings from
    ''' it, and the axis radio buttons their unit labels.
    ''' </summary>
    Dim g_RLX As ENUM_UNIT_TYPE = ENUM_UNIT_TYPE.eUT_ROTARY
    ''' <summary>
    ''' Y-axis counterpart of g_RLX, copied from CoBRLY at Connect and read by every Y branch and by
    ''' RadioButton_Y_CheckedChanged.
    ''' </summary>
    Dim g_RLY As ENUM_UNIT_TYPE = ENUM_UNIT_TYPE.eUT_ROTARY
    Dim g_TypeX As ENUM_DRIVE_TYPE
    Dim g_TypeY As ENUM_DRIVE_TYPE

    ''' <summary>
    ''' Unit suffixes are joined straight onto numbers with no space, so a move of 12.5 on a linear
    ''' axis is logged as "Absolute moving to 12.500mm...".
    ''' </summary>
    Const UNIT_POS_MM As String = "mm"
    Const UNIT_VEL_MM As String = "mm/sec"
    Const UNIT_ACC_MM As String = "mm/sec2"

    Const UNIT_POS_DEG As String = "deg"
    Const UNIT_VEL_DEG As String = "deg/sec"
    Const UNIT_ACC_DEG As String = "deg/sec2"

    ''' <summary>
    ''' Logged by each action handler when neither axis radio button is checked, in place of any
    ''' drive call.
    ''' </summary>
    Const SELECT_NO_AXIS As String = "Please Choose Axis..."

    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Ver As String = Nothing

        ' A checked CheckBox_First makes the default Connect call MPI_ConnectMegaulink(True).
        CheckBox_First.Checked = True

        ' The timers start before any link exists. Each tick asks MPI_GetComSuccess first, so
        ' until Connect succeeds they only write default values: greyed labels and zero feedback.
        Timer1.Enabled = True
        Timer2.Enabled = True
        Timer3.Enabled = True

        ' MPI_GetVersion_VB fills Ver through its argument, and the text is shown as it comes
        ' back.
        MPI_GetVersion_VB(Ver)
        RichTextBox_Ver.Text = Ver
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The link is closed before the handles are destroyed. Only handles that were created,
        ' which are non-Nothing, are passed to MPI_DestroyAxis.
        MPI_Disconnect()
        If g_pRobotJ1 <> Nothing Then
            MPI_DestroyAxis(g_pRobotJ1)
        End If
        If g_pRobotJ2 <> Nothing Then
            MPI_DestroyAxis(g_pRobotJ2)
        End If

    End Sub

    ''' <summary>
    ''' Appends one line to TextBox_Log. When pAxis is given, the name read back from that axis is
    ''' put in front, as in "&lt;name&gt;:: Servo Ready". Leaving pAxis at its default Nothing gives
    ''' a bare line with no prefix.
    ''' </summary>
    Private Sub MessageWin(ByVal str As String, Optional ByVal pAxis As System.UIntPtr = Nothing)
        Dim TempStr As String = Nothing
        Dim AxisName As String = Nothing

        If pAxis <> Nothing Then
            MPI_GetAxisName_VB(pAxis, AxisName)
            TempStr = AxisName & ":: "
            TextBox_Log.AppendText(TempStr)
        End If

        TempStr = str & vbNewLine
        TextBox_Log.AppendText(TempStr)
    End Sub

    ''' <summary>
    ''' Makes exactly one button of each pair usable, Enable/Disable and SwLimitEn/SwLimitDis, from
    ''' the ready and software-limit flags of the selected axis. With no axis selected it exits
    ''' before touching any button, so the buttons keep whatever state they last had.
    ''' </summary>
    Private Sub UpdateButton()
        Dim blReady As Boolean = False
        Dim blSwEn As Boolean = False

        If RadioButton_X.Checked = True Then
            MPI_IsReady(g_pRobotJ1, blReady)
            MPI_IsSwLimitEn(g_pRobotJ1, blSwEn)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_IsReady(g_pRobotJ2, blReady)
            MPI_IsSwLimitEn(g_pRobotJ2, blSwEn)
        Else
            Exit Sub
        End If

        ' A ready axis offers only Disable; an axis that is not ready offers only Enable.
        If blReady = True Then
            Button_Enable.Enabled = False
            Button_Disable.Enabled = True
        Else
            Button_Enable.Enabled = True
            Button_Disable.Enabled = False
        End If

        ' The same logic applies to software limits: when they are on, only SwLimitDis can be
        ' pressed.
        If blSwEn = True Then
            Button_SwLimitEn.Enabled = False
            Button_SwLimitDis.Enabled = True
        Else
            Button_SwLimitEn.Enabled = True
            Button_SwLimitDis.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' A flag is shown by enabling the label when it is true or greying it out when it is false.
    ''' The label text itself is never changed.
    ''' </summary>
    Private Sub UpdateLabel(ByRef Label As System.Windows.Forms.Label, ByVal blState As Boolean)
        If blState = True Then
            Label.Enabled = True
        Else
            Label.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets every unit label to degrees for a rotary axis, or to millimetres otherwise.
    ''' </summary>
    Private Sub UpdateUnitLabels(ByVal blRotary As Boolean)
        Label_FeedbackPos_Unit.Text = If(blRotary, UNIT_POS_DEG, UNIT_POS_MM)
        Label_FeedbackVel_Unit.Text = If(blRotary, UNIT_VEL_DEG, UNIT_VEL_MM)
        Label_Move_Unit.Text = If(blRotary, UNIT_POS_DEG, UNIT_POS_MM)
        Label_SetVel_Unit.Text = If(blRotary, UNIT_VEL_DEG, UNIT_VEL_MM)
        Label_SetAcc_Unit.Text = If(blRotary, UNIT_ACC_DEG, UNIT_ACC_MM)
        Label_SetDec_Unit.Text = If(blRotary, UNIT_ACC_DEG, UNIT_ACC_MM)
        Label_SetDecKill_Unit.Text = If(blRotary, UNIT_ACC_DEG, UNIT_ACC_MM)
        Label_SetInPosWidth_Unit.Text = If(blRotary, UNIT_POS_DEG, UNIT_POS_MM)
    End Sub

    ''' <summary>
    ''' KeyPress filter shared by all the numeric boxes. Digits, control keys such as Backspace, "."
    ''' and "-" pass through, and every other key is swallowed by setting Handled. It judges single
    ''' keys only, so "1-2" can still be typed, and Val later reads that as 1.
    ''' </summary>
    Private Sub TextBox_NumberOnly(ByVal textbox As System.Windows.Forms.TextBox, ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        ElseIf e.KeyChar = "." Then
            e.Handled = False
        ElseIf e.KeyChar = "-" Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox_Move_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Move.KeyPress
        TextBox_NumberOnly(TextBox_Move, sender, e)
    End Sub

    Private Sub TextBox_SetVel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SetVel.KeyPress
        TextBox_NumberOnly(TextBox_SetVel, sender, e)
    End Sub

    Private Sub TextBox_SetAcc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SetAcc.KeyPress
        TextBox_NumberOnly(TextBox_SetAcc, sender, e)
    End Sub

    Private Sub TextBox_SetDec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SetDec.KeyPress
        TextBox_NumberOnly(TextBox_SetDec, sender, e)
    End Sub

    Private Sub TextBox_SetDecKill_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SetDecKill.KeyPress
        TextBox_NumberOnly(TextBox_SetDecKill, sender, e)
    End Sub

    Private Sub TextBox_SetSmoothTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SetSmoothTime.KeyPress
        TextBox_NumberOnly(TextBox_SetSmoothTime, sender, e)
    End Sub

    Private Sub TextBox_SetInPosWidth_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_SetInPosWidth.KeyPress
        TextBox_NumberOnly(TextBox_SetInPosWidth, sender, e)
    End Sub

    ''' <summary>
    ''' Status poller for the selected axis. Every flag starts False and is overwritten only while
    ''' the link is up and an axis is selected, so otherwise all ten status labels are greyed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ComState As Integer = Nothing
        Dim blReady As Boolean = False
        Dim blHomed As Boolean = False
        Dim blStopped As Boolean = False
        Dim blMoving As Boolean = False
        Dim blError As Boolean = False
        Dim blSwEn As Boolean = False
        ' Assigning Nothing to a Boolean gives False, the same start value as the flags above.
        Dim blSwLimLeft As Boolean = Nothing
        Dim blSwLimRight As Boolean = Nothing
        Dim blHwLimLeft As Boolean = Nothing
        Dim blHwLimRight As Boolean = Nothing

        MPI_GetComSuccess(ComState)

        If ComState = ENUM_CONNECT_STATE.eCS_CONNECT And RadioButton_X.Checked = True Then
            MPI_IsReady(g_pRobotJ1, blReady)
            MPI_IsHomed(g_pRobotJ1, blHomed)
            MPI_IsStopped(g_pRobotJ1, blStopped)
            MPI_IsMoving(g_pRobotJ1, blMoving)
            MPI_IsError(g_pRobotJ1, blError)
            MPI_IsSwLimitEn(g_pRobotJ1, blSwEn)
            ' A single MPI_IsSwLimit call returns both the left and right flags through its two
            ' arguments, and MPI_IsHwLimit does the same for hardware limits.
            MPI_IsSwLimit(g_pRobotJ1, blSwLimLeft, blSwLimRight)
            MPI_IsHwLimit(g_pRobotJ1, blHwLimLeft, blHwLimRight)
        ElseIf ComState = ENUM_CONNECT_STATE.eCS_CONNECT And RadioButton_Y.Checked = True Then
            MPI_IsReady(g_pRobotJ2, blReady)
            MPI_IsHomed(g_pRobotJ2, blHomed)
            MPI_IsStopped(g_pRobotJ2, blStopped)
            MPI_IsMoving(g_pRobotJ2, blMoving)
            MPI_IsError(g_pRobotJ2, blError)
            MPI_IsSwLimitEn(g_pRobotJ2, blSwEn)
            MPI_IsSwLimit(g_pRobotJ2, blSwLimLeft, blSwLimRight)
            MPI_IsHwLimit(g_pRobotJ2, blHwLimLeft, blHwLimRight)
        End If

        UpdateLabel(Label_Ready, blReady)
        UpdateLabel(Label_Homed, blHomed)
        UpdateLabel(Label_Stopped, blStopped)
        UpdateLabel(Label_Moving, blMoving)
        UpdateLabel(Label_Error, blError)
        UpdateLabel(Label_SW_Limit_En, blSwEn)
        UpdateLabel(Label_SwLL, blSwLimLeft)
        UpdateLabel(Label_SwRL, blSwLimRight)
        UpdateLabel(Label_HwLL, blHwLimLeft)
        UpdateLabel(Label_HwRL, blHwLimRight)

        ' UpdateButton reads the ready and limit states again itself, so on every tick the button
        ' pairs follow changes made on the drive.
        UpdateButton()

    End Sub

    ''' <summary>
    ''' I/O poller: reads inputs 1 to 12 and outputs 1 to 5 of the selected axis and mirrors each
    ''' one on its own label. All of them show as off while the link is down or no axis is selected.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim ComState As Integer = Nothing
        ' An array declared as (12) has indexes 0 to 12. Index 0 is left unused so that each index
        ' equals the I/O number passed to MPI_GetInputStatus or MPI_GetOutputStatus.
        Dim blInputStatus(12) As Boolean
        Dim blOutputStatus(5) As Boolean

        MPI_GetComSuccess(ComState)

        If ComState = ENUM_CONNECT_STATE.eCS_CONNECT And RadioButton_X.Checked = True Then
            MPI_GetInputStatus(g_pRobotJ1, 1, blInputStatus(1))
            MPI_GetInputStatus(g_pRobotJ1, 2, blInputStatus(2))
            MPI_GetInputStatus(g_pRobotJ1, 3, blInputStatus(3))
            MPI_GetInputStatus(g_pRobotJ1, 4, blInputStatus(4))
            MPI_GetInputStatus(g_pRobotJ1, 5, blInputStatus(5))
            MPI_GetInputStatus(g_pRobotJ1, 6, blInputStatus(6))
            MPI_GetInputStatus(g_pRobotJ1, 7, blInputStatus(7))
            MPI_GetInputStatus(g_pRobotJ1, 8, blInputStatus(8))
            MPI_GetInputStatus(g_pRobotJ1, 9, blInputStatus(9))
            MPI_GetInputStatus(g_pRobotJ1, 10, blInputStatus(10))
            MPI_GetInputStatus(g_pRobotJ1, 11, blInputStatus(11))
            MPI_GetInputStatus(g_pRobotJ1, 12, blInputStatus(12))
            MPI_GetOutputStatus(g_pRobotJ1, 1, blOutputStatus(1))
            MPI_GetOutputStatus(g_pRobotJ1, 2, blOutputStatus(2))
            MPI_GetOutputStatus(g_pRobotJ1, 3, blOutputStatus(3))
            MPI_GetOutputStatus(g_pRobotJ1, 4, blOutputStatus(4))
            MPI_GetOutputStatus(g_pRobotJ1, 5, blOutputStatus(5))
        ElseIf ComState = ENUM_CONNECT_STATE.eCS_CONNECT And RadioButton_Y.Checked = True Then
            MPI_GetInputStatus(g_pRobotJ2, 1, blInputStatus(1))
            MPI_GetInputStatus(g_pRobotJ2, 2, blInputStatus(2))
            MPI_GetInputStatus(g_pRobotJ2, 3, blInputStatus(3))
            MPI_GetInputStatus(g_pRobotJ2, 4, blInputStatus(4))
            MPI_GetInputStatus(g_pRobotJ2, 5, blInputStatus(5))
            MPI_GetInputStatus(g_pRobotJ2, 6, blInputStatus(6))
            MPI_GetInputStatus(g_pRobotJ2, 7, blInputStatus(7))
            MPI_GetInputStatus(g_pRobotJ2, 8, blInputStatus(8))
            MPI_GetInputStatus(g_pRobotJ2, 9, blInputStatus(9))
            MPI_GetInputStatus(g_pRobotJ2, 10, blInputStatus(10))
            MPI_GetInputStatus(g_pRobotJ2, 11, blInputStatus(11))
            MPI_GetInputStatus(g_pRobotJ2, 12, blInputStatus(12))
            MPI_GetOutputStatus(g_pRobotJ2, 1, blOutputStatus(1))
            MPI_GetOutputStatus(g_pRobotJ2, 2, blOutputStatus(2))
            MPI_GetOutputStatus(g_pRobotJ2, 3, blOutputStatus(3))
            MPI_GetOutputStatus(g_pRobotJ2, 4, blOutputStatus(4))
            MPI_GetOutputStatus(g_pRobotJ2, 5, blOutputStatus(5))
        End If

        UpdateLabel(Label_In01, blInputStatus(1))
        UpdateLabel(Label_In02, blInputStatus(2))
        UpdateLabel(Label_In03, blInputStatus(3))
        UpdateLabel(Label_In04, blInputStatus(4))
        UpdateLabel(Label_In05, blInputStatus(5))
        UpdateLabel(Label_In06, blInputStatus(6))
        UpdateLabel(Label_In07, blInputStatus(7))
        UpdateLabel(Label_In08, blInputStatus(8))
        UpdateLabel(Label_In09, blInputStatus(9))
        UpdateLabel(Label_In10, blInputStatus(10))
        UpdateLabel(Label_In11, blInputStatus(11))
        UpdateLabel(Label_In12, blInputStatus(12))
        UpdateLabel(Label_Out01, blOutputStatus(1))
        UpdateLabel(Label_Out02, blOutputStatus(2))
        UpdateLabel(Label_Out03, blOutputStatus(3))
        UpdateLabel(Label_Out04, blOutputStatus(4))
        UpdateLabel(Label_Out05, blOutputStatus(5))

    End Sub

    ''' <summary>
    ''' Feedback poller: shows the position and velocity of the selected axis, and 0 for both while
    ''' the link is down or no axis is selected.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim ComState As Integer = Nothing
        Dim posFb As Double = 0.0
        Dim velFb As Double = 0.0

        MPI_GetComSuccess(ComState)

        If ComState = ENUM_CONNECT_STATE.eCS_CONNECT And RadioButton_X.Checked = True Then
            MPI_GetFeedbackPos(g_pRobotJ1, posFb)
            MPI_GetFeedbackVel(g_pRobotJ1, velFb)
        ElseIf ComState = ENUM_CONNECT_STATE.eCS_CONNECT And RadioButton_Y.Checked = True Then
            MPI_GetFeedbackPos(g_pRobotJ2, posFb)
            MPI_GetFeedbackVel(g_pRobotJ2, velFb)
        End If

        ' These boxes are only displayed, never parsed back, so they use the current culture's
        ' number format, unlike the parameter boxes that Val reads.
        TextBox_FeedbackPos.Text = posFb.ToString
        TextBox_FeedbackVel.Text = velFb.ToString
    End Sub

    ''' <summary>
    ''' Runs when X becomes selected, either by a user click or when Connect checks it. It relabels
    ''' the units, sets the button pairs, reloads the parameter boxes from g_pRobotJ1 and logs the
    ''' selection. Deselection events do nothing.
    ''' </summary>
    Private Sub RadioButton_X_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_X.CheckedChanged
        If RadioButton_X.Checked = True Then
            ' The labels take their units from g_RLX, as the log messages do. A unit other than
            ' linear shows degrees.
            UpdateUnitLabels(g_RLX <> ENUM_UNIT_TYPE.eUT_LINEAR)

            UpdateButton()
            Button_UpdateParameter_Click(sender, e)

            MessageWin("Axis is Selected.", g_pRobotJ1)
        End If
    End Sub

    Private Sub RadioButton_Y_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_Y.CheckedChanged
        ' Here degrees are shown only when g_RLY equals eUT_ROTARY; any other unit shows
        ' millimetres. The handler then refreshes and logs as the X handler does.
        If RadioButton_Y.Checked = True Then
            UpdateUnitLabels(g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY)

            UpdateButton()
            Button_UpdateParameter_Click(sender, e)

            MessageWin("Axis is Selected.", g_pRobotJ2)
        End If
    End Sub

    ''' <summary>
    ''' Each click rebuilds everything from scratch: old axes and link are dropped, then up to two
    ''' axes are created from the X and Y panels, the link is opened, and on success each axis is
    ''' initialised and the parameter boxes are reloaded.
    ''' </summary>
    Private Sub Button_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Connect.Click
        Dim ConnectMegaulink As Integer = Nothing
        Dim AxisX As String = Nothing
        Dim Drive_X As ENUM_DRIVE_TYPE = Nothing
        Dim AxisX_Root As ENUM_ROOT_FOLDER = Nothing
        Dim unitX As ENUM_UNIT_TYPE = Nothing

        Dim AxisY As String = Nothing
        Dim Drive_Y As ENUM_DRIVE_TYPE = Nothing
        Dim AxisY_Root As ENUM_ROOT_FOLDER = Nothing
        Dim unitY As ENUM_UNIT_TYPE = Nothing

        ' Any previous axes and link are torn down before anything new is built. Setting the
        ' handles to Nothing afterwards lets the later Nothing checks see that no axis exists yet.
        MPI_DestroyAxis(g_pRobotJ1)
        MPI_DestroyAxis(g_pRobotJ2)
        MPI_Disconnect()
        g_pRobotJ1 = Nothing
        g_pRobotJ2 = Nothing
        ' Unchecking the radio buttons fires their CheckedChanged handlers, but those act only
        ' when Checked is True, so nothing is read or logged here.
        RadioButton_X.Enabled = False
        RadioButton_X.Checked = False
        RadioButton_Y.Enabled = False
        RadioButton_Y.Checked = False

        If CBEnableX.Checked = True Then
            AxisX = TBNameX.Text
            ' An empty name skips creating the X axis: g_pRobotJ1 stays Nothing and RadioButton_X
            ' stays disabled.
            If AxisX.Length = 0 Then
                MessageWin("Axis X name is empty.")
            Else
                ' The cast maps the combo item's position straight to the enum value, so the items
                ' in CoBTypeX and CoBRLX must be listed in the enums' numeric order.
                Drive_X = CType(CoBTypeX.SelectedIndex, ENUM_DRIVE_TYPE)
                unitX = CType(CoBRLX.SelectedIndex, ENUM_UNIT_TYPE)
                ' A single root-folder choice, RadioButton1, is applied to both axes.
                If RadioButton1.Checked = True Then
                    AxisX_Root = ENUM_ROOT_FOLDER.eC_SOLVEVIK
                Else
                    AxisX_Root = ENUM_ROOT_FOLDER.eC_THUNDER
                End If
                g_pRobotJ1 = MPI_CreateAxis(AxisX, unitX, Drive_X, AxisX_Root)
                ' g_RLX is stored before RadioButton_X is checked, because the handler fired by
                ' that check reads it for the unit labels.
                g_RLX = unitX
                RadioButton_X.Enabled = True
                ' Checking this fires RadioButton_X_CheckedChanged at once. That handler reads
                ' parameters from the drive before MPI_ConnectMegaulink runs below, so they are
                ' read again once the link is up.
                RadioButton_X.Checked = True
            End If
        End If

        If CBEnableY.Checked = True Then
            AxisY = TBNameY.Text
            If AxisY.Length = 0 Then
                MessageWin("Axis Y name is empty.")
            Else
                Drive_Y = CType(CoBTypeY.SelectedIndex, ENUM_DRIVE_TYPE)
                unitY = CType(CoBRLY.SelectedIndex, ENUM_UNIT_TYPE)
                If RadioButton1.Checked = True Then
                    AxisY_Root = ENUM_ROOT_FOLDER.eC_SOLVEVIK
                Else
                    AxisY_Root = ENUM_ROOT_FOLDER.eC_THUNDER
                End If
                g_pRobotJ2 = MPI_CreateAxis(AxisY, unitY, Drive_Y, AxisY_Root)
                g_RLY = unitY
                RadioButton_Y.Enabled = True
                ' Y is selected only if X was not, so when both axes are enabled X ends up as the
                ' selected axis.
                If RadioButton_X.Checked = False Then
                    RadioButton_Y.Checked = True
                End If
            End If
        End If

        If CheckBox_First.Checked = True Then
            ' The state of CheckBox_First is passed directly as the Boolean argument of
            ' MPI_ConnectMegaulink, and the returned code decides the branch below.
            ConnectMegaulink = MPI_ConnectMegaulink(True)
        Else
            ConnectMegaulink = MPI_ConnectMegaulink(False)
        End If


        ' Only a return of ERR_NO_ERR leads to initialisation. On any other code the handles
        ' created above and their enabled radio buttons stay as they are, and only a failure line
        ' is logged.
        If ConnectMegaulink = ERR_NO_ERR Then
            MessageWin("Success Communication...")

            If CBEnableX.Checked = True Then
                ' Each enabled axis gets its own fixed set of eight values, and they are sent
                ' again on every successful connect.
                MPI_InitialAxis(g_pRobotJ1, 200, 2000, 2000, 20000, 100, 1, 1000, -1000)
            End If

            If CBEnableY.Checked = True Then
                MPI_InitialAxis(g_pRobotJ2, 400, 4000, 4000, 40000, 150, 2, 2000, -2000)
            End If

            ' The parameter boxes are read again after initialisation, so they show what the drive
            ' now holds rather than the values read by the radio handler before the link was up.
            If RadioButton_X.Checked = True Or RadioButton_Y.Checked = True Then
                Button_UpdateParameter_Click(sender, e)
            End If
        Else
            MessageWin("Fail Communication!!!")
        End If


    End Sub

    ''' <summary>
    ''' Writes a diagnostic dump to the log: the slave count, each axis's slave ID, and the
    ''' "ver_mdp" variable of each axis with three decimals, so 1.2 is shown as "1.200". Both
    ''' handles are queried whichever axis is selected.
    ''' </summary>
    Private Sub Button_TestSlave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TestSlave.Click
        Dim MdpVersion As Double
        Dim VarName As String
        Dim strInfo As String = Nothing
        Dim iSlaveAmount As Integer = 0
        Dim iSlaveID As Integer = 0

        MdpVersion = 0.0

        MPI_GetSlaveAmount(iSlaveAmount)
        strInfo = "Amount of slave is " & String.Format("{0}", iSlaveAmount)
        MessageWin(strInfo)

        MPI_GetSlaveID(g_pRobotJ1, iSlaveID)
        strInfo = "Slave ID is " & String.Format("{0}", iSlaveID)
        MessageWin(strInfo, g_pRobotJ1)

        MPI_GetSlaveID(g_pRobotJ2, iSlaveID)
        strInfo = "Slave ID is " & String.Format("{0}", iSlaveID)
        MessageWin(strInfo, g_pRobotJ2)

        VarName = "ver_mdp"

        MPI_GetVar(g_pRobotJ1, VarName, MdpVersion)
        strInfo = "Drive MDP is " & String.Format("{0:0.000}", MdpVersion)
        MessageWin(strInfo, g_pRobotJ1)
        MPI_GetVar(g_pRobotJ2, VarName, MdpVersion)
        strInfo = "Drive MDP is " & String.Format("{0:0.000}", MdpVersion)
        MessageWin(strInfo, g_pRobotJ2)
    End Sub

    ''' <summary>
    ''' Turns the servo on for the selected axis, then calls MPI_WaitServoReady with 1000. The
    ''' result is logged from whether that call returned ERR_NO_ERR, and the handler does not return
    ''' until it has.
    ''' </summary>
    Private Sub Button_Enable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Enable.Click
        If RadioButton_X.Checked = True Then
            MPI_ServoOn(g_pRobotJ1)
            If MPI_WaitServoReady(g_pRobotJ1, 1000) = ERR_NO_ERR Then
                MessageWin("Servo Ready", g_pRobotJ1)
            Else
                MessageWin("Servo Not Ready!!!", g_pRobotJ1)
            End If
        ElseIf RadioButton_Y.Checked = True Then
            MPI_ServoOn(g_pRobotJ2)
            If MPI_WaitServoReady(g_pRobotJ2, 1000) = ERR_NO_ERR Then
                MessageWin("Servo Ready", g_pRobotJ2)
            Else
                MessageWin("Servo Not Ready!!!", g_pRobotJ2)
            End If
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_Disable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Disable.Click
        If RadioButton_X.Checked = True Then
            MPI_ServoOff(g_pRobotJ1)
            ' Thread.Sleep(100) holds the UI thread for 100 ms before logging. No state is read
            ' back after the off command.
            Threading.Thread.Sleep(100)
            MessageWin("Servo Off", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_ServoOff(g_pRobotJ2)
            Threading.Thread.Sleep(100)
            MessageWin("Servo Off", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_SwLimitEn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SwLimitEn.Click
        If RadioButton_X.Checked = True Then
            ' The button states catch up on the next Timer1 tick, when UpdateButton reads the new
            ' limit flag.
            MPI_EnableSwLimit(g_pRobotJ1)
            MessageWin("Software limit protection is enabled.", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_EnableSwLimit(g_pRobotJ2)
            MessageWin("Software limit protection is enabled.", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_SwLimitDis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SwLimitDis.Click
        If RadioButton_X.Checked = True Then
            MPI_DisableSwLimit(g_pRobotJ1)
            MessageWin("Software limit protection is disabled.", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_DisableSwLimit(g_pRobotJ2)
            MessageWin("Software limit protection is disabled.", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Reset.Click
        If RadioButton_X.Checked = True Then
            ' The log line only confirms that the call was made; the reset's outcome is not
            ' checked.
            MPI_ResetDrive(g_pRobotJ1)
            MessageWin("Reset drive...", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_ResetDrive(g_pRobotJ2)
            MessageWin("Reset drive...", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' Starts homing on the selected axis, logs the start, and then waits in MPI_WaitHomeOver with
    ''' 25000. Completion or failure is logged from whether that call returned ERR_NO_ERR.
    ''' </summary>
    Private Sub Button_Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Home.Click
        If RadioButton_X.Checked = True Then
            MPI_StartHome(g_pRobotJ1)
            MessageWin("Home process is started.", g_pRobotJ1)
            If MPI_WaitHomeOver(g_pRobotJ1, 25000) = ERR_NO_ERR Then
                MessageWin("Home process is completed.", g_pRobotJ1)
            Else
                MessageWin("Home process is failed!!!", g_pRobotJ1)
            End If
        ElseIf RadioButton_Y.Checked = True Then
            MPI_StartHome(g_pRobotJ2)
            MessageWin("Home process is started.", g_pRobotJ2)
            If MPI_WaitHomeOver(g_pRobotJ2, 25000) = ERR_NO_ERR Then
                MessageWin("Home process is completed.", g_pRobotJ2)
            Else
                MessageWin("Home process is failed!!!", g_pRobotJ2)
            End If
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_Zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Zero.Click
        If RadioButton_X.Checked = True Then
            ' The message only confirms that MPI_SetZero was called; the next Timer3 tick shows
            ' the new feedback position.
            MPI_SetZero(g_pRobotJ1)
            MessageWin("Current point is set as zero.", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_SetZero(g_pRobotJ2)
            MessageWin("Current point is set as zero.", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected axis using TextBox_Move, where Val gives 0 for an empty box. A homed axis
    ''' gets an absolute move and an unhomed one a relative move, so an input of 10 means "go to 10"
    ''' after homing but "go 10 further" before it.
    ''' </summary>
    Private Sub Button_Move_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Move.Click
        Dim Posdis As Double = 0.0
        Dim blHomed As Boolean = False
        Dim strInfo As String = Nothing
        Dim Unitstr As String = ""

        Posdis = Val(TextBox_Move.Text)

        If RadioButton_X.Checked = True Then
            ' Unitstr stays empty for a unit that is neither rotary nor linear, and the message
            ' then carries no unit.
            If g_RLX = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_POS_DEG
            ElseIf g_RLX = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_POS_MM
            End If

            MPI_IsHomed(g_pRobotJ1, blHomed)
            If blHomed = True Then
                MPI_MoveAbsolute(g_pRobotJ1, Posdis, 0.0, 0.0, 0.0)
                ' For example, Posdis 12.5 on a rotary axis gives "Absolute moving to
                ' 12.500deg...".
                strInfo = "Absolute moving to " & String.Format("{0:0.000}", Posdis) & Unitstr & "..."
            Else
                MPI_MoveRelative(g_pRobotJ1, Posdis, 0.0, 0.0, 0.0)
                strInfo = "Relative moving to " & String.Format("{0:0.000}", Posdis) & Unitstr & "..."
            End If
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            If g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_POS_DEG
            ElseIf g_RLY = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_POS_MM
            End If

            MPI_IsHomed(g_pRobotJ2, blHomed)
            If blHomed = True Then
                MPI_MoveAbsolute(g_pRobotJ2, Posdis, 0.0, 0.0, 0.0)
                strInfo = "Absolute moving to " & String.Format("{0:0.000}", Posdis) & Unitstr & "..."
            Else
                MPI_MoveRelative(g_pRobotJ2, Posdis, 0.0, 0.0, 0.0)
                strInfo = "Relative moving to " & String.Format("{0:0.000}", Posdis) & Unitstr & "..."
            End If
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_JogPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_JogPos.Click
        If RadioButton_X.Checked = True Then
            ' The jog argument is fixed at 1000; no text box feeds it.
            MPI_JogPositive(g_pRobotJ1, 1000)
            MessageWin("Jog moving in the positive direction...", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_JogPositive(g_pRobotJ2, 1000)
            MessageWin("Jog moving in the positive direction...", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_JogNeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_JogNeg.Click
        If RadioButton_X.Checked = True Then
            MPI_JogNegative(g_pRobotJ1, 1000)
            MessageWin("Jog moving in the negative direction...", g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_JogNegative(g_pRobotJ2, 1000)
            MessageWin("Jog moving in the negative direction...", g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_StopMotion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_StopMotion.Click
        ' Both axes are stopped regardless of which one is selected, and a single unprefixed line
        ' is logged.
        MPI_StopMotion(g_pRobotJ1)
        MPI_StopMotion(g_pRobotJ2)
        MessageWin("All axis motion is stopped!")
    End Sub

    ''' <summary>
    ''' Reads six parameters of the selected axis into the Set boxes. It also runs from both radio
    ''' handlers and from Connect, which pass their own sender through. With no axis selected it
    ''' logs SELECT_NO_AXIS and still writes zeros into every box.
    ''' </summary>
    Private Sub Button_UpdateParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UpdateParameter.Click
        Dim Vel As Double = 0.0
        Dim Acc As Double = 0.0
        Dim Dec As Double = 0.0
        Dim DecKill As Double = 0.0
        Dim SmoothTime As Integer = 0
        Dim InPosWidth As Double = 0.0

        If RadioButton_X.Checked = True Then
            MPI_GetVel(g_pRobotJ1, Vel)
            MPI_GetAcc(g_pRobotJ1, Acc)
            MPI_GetDec(g_pRobotJ1, Dec)
            MPI_GetDecKill(g_pRobotJ1, DecKill)
            MPI_GetSmoothTime(g_pRobotJ1, SmoothTime)
            MPI_GetInPosWidth(g_pRobotJ1, InPosWidth)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_GetVel(g_pRobotJ2, Vel)
            MPI_GetAcc(g_pRobotJ2, Acc)
            MPI_GetDec(g_pRobotJ2, Dec)
            MPI_GetDecKill(g_pRobotJ2, DecKill)
            MPI_GetSmoothTime(g_pRobotJ2, SmoothTime)
            MPI_GetInPosWidth(g_pRobotJ2, InPosWidth)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If

        ' The invariant culture writes a period decimal, the only one that Val reads back.
        TextBox_SetVel.Text = Vel.ToString(Globalization.CultureInfo.InvariantCulture)
        TextBox_SetAcc.Text = Acc.ToString(Globalization.CultureInfo.InvariantCulture)
        TextBox_SetDec.Text = Dec.ToString(Globalization.CultureInfo.InvariantCulture)
        TextBox_SetDecKill.Text = DecKill.ToString(Globalization.CultureInfo.InvariantCulture)
        TextBox_SetSmoothTime.Text = SmoothTime.ToString
        TextBox_SetInPosWidth.Text = InPosWidth.ToString(Globalization.CultureInfo.InvariantCulture)
    End Sub

    ''' <summary>
    ''' Parses TextBox_SetVel with Val and sends the result to the selected axis. The log repeats
    ''' the box text as typed, not the parsed number, so "1.5.2" is sent as 1.5 but logged as
    ''' "1.5.2".
    ''' </summary>
    Private Sub Button_SetVel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetVel.Click
        Dim Vel As Double = 0.0
        Dim strInfo As String = Nothing
        Dim Unitstr As String = ""

        Vel = Val(TextBox_SetVel.Text)

        If RadioButton_X.Checked = True Then
            If g_RLX = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_VEL_DEG
            ElseIf g_RLX = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_VEL_MM
            End If

            MPI_SetVel(g_pRobotJ1, Vel)
            strInfo = "Velocity is set as " & TextBox_SetVel.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            If g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_VEL_DEG
            ElseIf g_RLY = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_VEL_MM
            End If

            MPI_SetVel(g_pRobotJ2, Vel)
            strInfo = "Velocity is set as " & TextBox_SetVel.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as Button_SetVel_Click: Val parses the box, the text as typed is
    ''' logged, and the unit comes from the acceleration constants.
    ''' </summary>
    Private Sub Button_SetAcc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetAcc.Click
        Dim Acc As Double = 0.0
        Dim strInfo As String = Nothing
        Dim Unitstr As String = ""

        Acc = Val(TextBox_SetAcc.Text)

        If RadioButton_X.Checked = True Then
            If g_RLX = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_ACC_DEG
            ElseIf g_RLX = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_ACC_MM
            End If

            MPI_SetAcc(g_pRobotJ1, Acc)
            strInfo = "Acceleration is set as " & TextBox_SetAcc.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            If g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_ACC_DEG
            ElseIf g_RLY = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_ACC_MM
            End If

            MPI_SetAcc(g_pRobotJ2, Acc)
            strInfo = "Acceleration is set as " & TextBox_SetAcc.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' Follows the SetVel pattern for deceleration, which also uses the acceleration units.
    ''' </summary>
    Private Sub Button_SetDec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetDec.Click
        Dim Dec As Double = 0.0
        Dim strInfo As String = Nothing
        Dim Unitstr As String = ""

        Dec = Val(TextBox_SetDec.Text)

        If RadioButton_X.Checked = True Then
            If g_RLX = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_ACC_DEG
            ElseIf g_RLX = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_ACC_MM
            End If

            MPI_SetDec(g_pRobotJ1, Dec)
            strInfo = "Deceleration is set as " & TextBox_SetDec.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            If g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_ACC_DEG
            ElseIf g_RLY = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_ACC_MM
            End If

            MPI_SetDec(g_pRobotJ2, Dec)
            strInfo = "Deceleration is set as " & TextBox_SetDec.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' Follows the SetVel pattern for MPI_SetDecKill, also with acceleration units.
    ''' </summary>
    Private Sub Button_SetDecKill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetDecKill.Click
        Dim DecKill As Double = 0.0
        Dim strInfo As String = Nothing
        Dim Unitstr As String = ""

        DecKill = Val(TextBox_SetDecKill.Text)

        If RadioButton_X.Checked = True Then
            If g_RLX = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_ACC_DEG
            ElseIf g_RLX = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_ACC_MM
            End If

            MPI_SetDecKill(g_pRobotJ1, DecKill)
            strInfo = "Emergency deceleration is set as " & TextBox_SetDecKill.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            If g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_ACC_DEG
            ElseIf g_RLY = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_ACC_MM
            End If

            MPI_SetDecKill(g_pRobotJ2, DecKill)
            strInfo = "Emergency deceleration is set as " & TextBox_SetDecKill.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    Private Sub Button_SetSmoothTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetSmoothTime.Click
        Dim SmoothTime As Integer = 0
        Dim strInfo As String = Nothing

        ' Val returns a Double, and assigning it to an Integer rounds to the nearest whole number,
        ' with halves going to the even one: "12.7" becomes 13 and "2.5" becomes 2.
        SmoothTime = Val(TextBox_SetSmoothTime.Text)

        If RadioButton_X.Checked = True Then
            MPI_SetSmoothTime(g_pRobotJ1, SmoothTime)
            ' The suffix is always "msec", whatever unit the axis uses.
            strInfo = "Smooth time is set as " & TextBox_SetSmoothTime.Text & "msec"
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            MPI_SetSmoothTime(g_pRobotJ2, SmoothTime)
            strInfo = "Smooth time is set as " & TextBox_SetSmoothTime.Text & "msec"
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' The in-position width is parsed with Val and logged with the position units of the selected
    ''' axis.
    ''' </summary>
    Private Sub Button_SetInPosWidth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_SetInPosWidth.Click
        Dim InPosWidth As Double = 0.0
        Dim strInfo As String = Nothing
        Dim Unitstr As String = ""

        InPosWidth = Val(TextBox_SetInPosWidth.Text)

        If RadioButton_X.Checked = True Then
            If g_RLX = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_POS_DEG
            ElseIf g_RLX = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_POS_MM
            End If

            MPI_SetInPosWidth(g_pRobotJ1, InPosWidth)
            strInfo = "In-position width is set as " & TextBox_SetInPosWidth.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ1)
        ElseIf RadioButton_Y.Checked = True Then
            If g_RLY = ENUM_UNIT_TYPE.eUT_ROTARY Then
                Unitstr = UNIT_POS_DEG
            ElseIf g_RLY = ENUM_UNIT_TYPE.eUT_LINEAR Then
                Unitstr = UNIT_POS_MM
            End If

            MPI_SetInPosWidth(g_pRobotJ2, InPosWidth)
            strInfo = "In-position width is set as " & TextBox_SetInPosWidth.Text & Unitstr
            MessageWin(strInfo, g_pRobotJ2)
        Else
            MessageWin(SELECT_NO_AXIS)
        End If
    End Sub

    ''' <summary>
    ''' The X name, drive-type and unit inputs can be edited only while CBEnableX is checked.
    ''' Connect reads them only in that same state.
    ''' </summary>
    Private Sub CBEnableX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBEnableX.CheckedChanged
        If CBEnableX.Checked = True Then
            CoBTypeX.Enabled = True
            TBNameX.Enabled = True
            CoBRLX.Enabled = True
        End If
        If CBEnableX.Checked = False Then
            CoBTypeX.Enabled = False
            TBNameX.Enabled = False
            CoBRLX.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Y counterpart of CBEnableX_CheckedChanged, gating TBNameY, CoBTypeY and CoBRLY.
    ''' </summary>
    Private Sub CBEnableY_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBEnableY.CheckedChanged
        If CBEnableY.Checked = True Then
            CoBTypeY.Enabled = True
            TBNameY.Enabled = True
            CoBRLY.Enabled = True
        End If
        If CBEnableY.Checked = False Then
            CoBTypeY.Enabled = False
            TBNameY.Enabled = False
            CoBRLY.Enabled = False
        End If
    End Sub
End Class
