' Declares the native Axis.dll entry points that create, connect, configure, move and query motion
' axes, together with the return codes and enumerations those calls use. A caller first connects
' with MPI_ConnectMegaulink, then gets an axis handle from MPI_CreateAxis. It passes that UIntPtr
' as the first argument to every per-axis call and finally hands it to MPI_DestroyAxis. Most calls
' return an Integer status that is compared with the ERR_ constants, while results come back
' through ByRef arguments. The two string-returning native calls are kept private and reached
' through the _VB wrappers, which supply a StringBuilder buffer and convert it to a String.
Imports System
Imports System.Text
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Module MAxis
    ''' <summary>
    ''' Zero means success. Each status-returning call here is read this way, and MPI_GetAxisName_VB
    ''' passes any other value through unchanged.
    ''' </summary>
    Public Const ERR_NO_ERR As Integer = 0
    Public Const ERR_NO_OBJECT As Integer = 1
    Public Const ERR_WRONG_MOTOR_TYPE As Integer = 2
    Public Const ERR_WRONG_UNIT_TYPE As Integer = 3
    Public Const ERR_WRONG_DRIVE_TYPE As Integer = 4
    ''' <summary>
    ''' Connection and slave codes start at 10. MPI_GetAxisName_VB returns this one itself when the
    ''' communication state is not eCS_CONNECT.
    ''' </summary>
    Public Const ERR_DISCONNECT As Integer = 10
    Public Const ERR_NO_SLAVE As Integer = 11
    Public Const ERR_DUPLICATE_AXIS_NAME As Integer = 12
    Public Const ERR_MISMATCH_AXIS_NAME As Integer = 13
    Public Const ERR_NOT_INSTALLED As Integer = 14
    ''' <summary>
    ''' Codes for variable, state, PDL and task access occupy 20 to 28, and 29 is skipped.
    ''' </summary>
    Public Const ERR_GET_VAR_ERROR As Integer = 20
    Public Const ERR_SET_VAR_ERROR As Integer = 21
    Public Const ERR_GET_STATE_ERROR As Integer = 22
    Public Const ERR_SET_STATE_ERROR As Integer = 23
    Public Const ERR_RUN_PDL_ERROR As Integer = 24
    Public Const ERR_SET_WRONG_INPUT_FUNC As Integer = 25
    Public Const ERR_KILL_TASK_ERROR As Integer = 26
    Public Const ERR_TASK_NUM_OVER_LIMIT As Integer = 27
    Public Const ERR_TASK_NOT_RUN As Integer = 28
    ''' <summary>
    ''' Codes for waiting, homing and support checks start at 30.
    ''' </summary>
    Public Const ERR_WAIT_TIMEOUT As Integer = 30
    Public Const ERR_NOT_HOMED_YET As Integer = 31
    Public Const ERR_MDP_VERSION_NOT_SUPPORT As Integer = 32
    Public Const ERR_NOT_SUPPORT As Integer = 33
    Public Const ERR_RESOLUTION_VALUE_ERROR As Integer = 34
    Public Const ERR_DISPLAY_UNIT_NOT_SET As Integer = 35
    Public Const MAX_AXIS_NUM As Integer = 32
    ''' <summary>
    ''' Used as the initial StringBuilder capacity, in characters, for both string-returning
    ''' wrappers below.
    ''' </summary>
    Public Const MAX_SPACE_NUM As Integer = 16

    ''' <summary>
    ''' MPI_GetComSuccess reports one of these values, and MPI_GetAxisName_VB compares its result
    ''' with eCS_CONNECT only.
    ''' </summary>
    Public Enum ENUM_CONNECT_STATE
        eCS_DISCONNECT = 0
        eCS_CONNECT = 1
        eCS_NEED_RECONNECT = 2
    End Enum

    ''' <summary>
    ''' Passed by value to MPI_CreateAxis to choose the drive kind of the new axis.
    ''' </summary>
    Public Enum ENUM_DRIVE_TYPE
        eDT_D1 = 0
        eDT_D2 = 1
        eDT_D1N = 2
        eDT_HIOM = 3
        eDT_E1 = 4
    End Enum

    ''' <summary>
    ''' Holds 77 members, and each value is one less than the number in its name, so eET_ERR01 is 0
    ''' and eET_ERR77 is 76.
    ''' </summary>
    Public Enum ENUM_ERROR_TYPE
        eET_ERR01 = 0
        eET_ERR02 = 1
        eET_ERR03 = 2
        eET_ERR04 = 3
        eET_ERR05 = 4
        eET_ERR06 = 5
        eET_ERR07 = 6
        eET_ERR08 = 7
        eET_ERR09 = 8
        eET_ERR10 = 9
        eET_ERR11 = 10
        eET_ERR12 = 11
        eET_ERR13 = 12
        eET_ERR14 = 13
        eET_ERR15 = 14
        eET_ERR16 = 15
        eET_ERR17 = 16
        eET_ERR18 = 17
        eET_ERR19 = 18
        eET_ERR20 = 19
        eET_ERR21 = 20
        eET_ERR22 = 21
        eET_ERR23 = 22
        eET_ERR24 = 23
        eET_ERR25 = 24
        eET_ERR26 = 25
        eET_ERR27 = 26
        eET_ERR28 = 27
        eET_ERR29 = 28
        eET_ERR30 = 29
        eET_ERR31 = 30
        eET_ERR32 = 31
        eET_ERR33 = 32
        eET_ERR34 = 33
        eET_ERR35 = 34
        eET_ERR36 = 35
        eET_ERR37 = 36
        eET_ERR38 = 37
        eET_ERR39 = 38
        eET_ERR40 = 39
        eET_ERR41 = 40
        eET_ERR42 = 41
        eET_ERR43 = 42
        eET_ERR44 = 43
        eET_ERR45 = 44
        eET_ERR46 = 45
        eET_ERR47 = 46
        eET_ERR48 = 47
        eET_ERR49 = 48
        eET_ERR50 = 49
        eET_ERR51 = 50
        eET_ERR52 = 51
        eET_ERR53 = 52
        eET_ERR54 = 53
        eET_ERR55 = 54
        eET_ERR56 = 55
        eET_ERR57 = 56
        eET_ERR58 = 57
        eET_ERR59 = 58
        eET_ERR60 = 59
        eET_ERR61 = 60
        eET_ERR62 = 61
        eET_ERR63 = 62
        eET_ERR64 = 63
        eET_ERR65 = 64
        eET_ERR66 = 65
        eET_ERR67 = 66
        eET_ERR68 = 67
        eET_ERR69 = 68
        eET_ERR70 = 69
        eET_ERR71 = 70
        eET_ERR72 = 71
        eET_ERR73 = 72
        eET_ERR74 = 73
        eET_ERR75 = 74
        eET_ERR76 = 75
        eET_ERR77 = 76
    End Enum

    ''' <summary>
    ''' MPI_KillTask takes one of these values, and eETT_KILL is its default when the argument is
    ''' omitted.
    ''' </summary>
    Public Enum ENUM_EXECTASK_TYPE
        eETT_KILL = 0
        eETT_STOP = 1
        eETT_CONT = 2
    End Enum

    Public Enum ENUM_MOTOR_TYPE
        eMT_LM = 0
        eMT_DD = 1
        eMT_Ac = 2
    End Enum

    ''' <summary>
    ''' Selects the trigger output polarity for MPI_EnableTrigger, which defaults to ePT_LOW.
    ''' </summary>
    Public Enum ENUM_POLARITY_TYPE
        ePT_LOW = 0
        ePT_HIGH = 1
    End Enum

    ''' <summary>
    ''' The optional last argument of MPI_CreateAxis takes one of these values and defaults to
    ''' eC_SOLVEVIK.
    ''' </summary>
    Public Enum ENUM_ROOT_FOLDER
        eC_SOLVEVIK = 0
        eC_THUNDER = 1
    End Enum

    ''' <summary>
    ''' Passed to MPI_CreateAxis together with the drive type.
    ''' </summary>
    Public Enum ENUM_UNIT_TYPE
        eUT_ROTARY = 0
        eUT_LINEAR = 1
    End Enum

    ''' <summary>
    ''' The axis name goes in as a String, and the UIntPtr returned is the handle that every
    ''' per-axis declaration below takes first.
    ''' </summary>
    Public Declare Function MPI_CreateAxis Lib "Axis.dll" (ByVal pszAxisName As String, ByVal enumUnitType As ENUM_UNIT_TYPE, ByVal enumDriveType As ENUM_DRIVE_TYPE, Optional ByVal enumRootFolder As ENUM_ROOT_FOLDER = ENUM_ROOT_FOLDER.eC_SOLVEVIK) As UIntPtr
    ''' <summary>
    ''' Takes back a handle obtained from MPI_CreateAxis. The handle should not be passed to other
    ''' calls after this.
    ''' </summary>
    Public Declare Sub MPI_DestroyAxis Lib "Axis.dll" (ByVal pAxis As UIntPtr)
    ''' <summary>
    ''' Sets motion profile, smoothing, in-position width and both software limit positions in one
    ''' call, in the same order as the individual getters and setters below.
    ''' </summary>
    Public Declare Function MPI_InitialAxis Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dVel As Double, ByVal dAcc As Double, ByVal dDec As Double, ByVal dDecKill As Double, ByVal nSmoothTime As Integer, ByVal dInPosWidth As Double, ByVal dPosLimitPos As Double, ByVal dNegLimitPos As Double) As Integer
    ''' <summary>
    ''' Kept private because it fills a caller-supplied buffer. Use MPI_GetVersion_VB, which
    ''' allocates that buffer and returns a String.
    ''' </summary>
    Private Declare Sub MPI_GetVersion Lib "Axis.dll" (<MarshalAs(UnmanagedType.LPStr)> ByVal pszVer As StringBuilder)
    ''' <summary>
    ''' The Boolean argument defaults to True when omitted.
    ''' </summary>
    Public Declare Function MPI_ConnectMegaulink Lib "Axis.dll" (Optional ByVal blNetWorkSetting As Boolean = True) As Integer
    Public Declare Function MPI_Disconnect Lib "Axis.dll" () As Integer
    ''' <summary>
    ''' The slave count is written into the ByRef argument, and the Integer result is only the
    ''' status.
    ''' </summary>
    Public Declare Function MPI_GetSlaveAmount Lib "Axis.dll" (ByRef pnSlaveAmount As Integer) As Integer
    ''' <summary>
    ''' Declared as a Sub, so the communication state arrives only through the ByRef argument and no
    ''' status code is returned.
    ''' </summary>
    Public Declare Sub MPI_GetComSuccess Lib "Axis.dll" (ByRef pnComState As Integer)
    ''' <summary>
    ''' Omitted arguments are sent as 200, 200 and 6.
    ''' </summary>
    Public Declare Sub MPI_SetComunicationPar Lib "Axis.dll" (Optional ByVal nTimeOut As Integer = 200, Optional ByVal nLockTime As Integer = 200, Optional ByVal nIterNum As Integer = 6)
    Public Declare Function MPI_GetSlaveID Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pnSlaveID As Integer) As Integer
    ''' <summary>
    ''' Kept private for the same reason as MPI_GetVersion. MPI_GetAxisName_VB wraps it and adds a
    ''' connection check first.
    ''' </summary>
    Private Declare Function MPI_GetAxisName Lib "Axis.dll" (ByVal pAxis As UIntPtr, <MarshalAs(UnmanagedType.LPStr)> ByVal pszVarName As StringBuilder) As Integer
    Public Declare Function MPI_GetFeedbackPos Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdPos As Double) As Integer
    Public Declare Function MPI_GetFeedbackVel Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdVel As Double) As Integer
    Public Declare Function MPI_GetVel Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdVel As Double) As Integer
    Public Declare Function MPI_GetAcc Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdAcc As Double) As Integer
    Public Declare Function MPI_GetDec Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdDec As Double) As Integer
    Public Declare Function MPI_GetDecKill Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdDecKill As Double) As Integer
    Public Declare Function MPI_GetSmoothTime Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pnSmoothTime As Integer) As Integer
    Public Declare Function MPI_GetInPosWidth Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdInPosWidth As Double) As Integer
    ''' <summary>
    ''' Returns the positive limit through the first ByRef argument and the negative limit through
    ''' the second. MPI_SetSwLimitPos takes them in the same order.
    ''' </summary>
    Public Declare Function MPI_GetSwLimitPos Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pdPosLimitPos As Double, ByRef pdNegLimitPos As Double) As Integer
    Public Declare Function MPI_SetVel Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dVel As Double) As Integer
    Public Declare Function MPI_SetAcc Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dAcc As Double) As Integer
    Public Declare Function MPI_SetDec Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dDec As Double) As Integer
    Public Declare Function MPI_SetDecKill Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dDecKill As Double) As Integer
    Public Declare Function MPI_SetSmoothTime Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nSmoothTime As Integer) As Integer
    Public Declare Function MPI_SetInPosWidth Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dInPosWidth As Double) As Integer
    Public Declare Function MPI_SetSwLimitPos Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dPosLimitPos As Double, ByVal dNegLimitPos As Double) As Integer
    Public Declare Function MPI_ServoOn Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    Public Declare Function MPI_ServoOff Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    ''' <summary>
    ''' Velocity, acceleration and deceleration are optional, and any of them left out is passed as
    ''' 0. MPI_MoveRelative follows the same pattern.
    ''' </summary>
    Public Declare Function MPI_MoveAbsolute Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dPos As Double, Optional ByVal dVel As Double = 0, Optional ByVal dAcc As Double = 0, Optional ByVal dDec As Double = 0) As Integer
    Public Declare Function MPI_MoveRelative Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dPos As Double, Optional ByVal dVel As Double = 0, Optional ByVal dAcc As Double = 0, Optional ByVal dDec As Double = 0) As Integer
    Public Declare Function MPI_JogPositive Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dVel As Double) As Integer
    Public Declare Function MPI_JogNegative Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dVel As Double) As Integer
    Public Declare Function MPI_StopMotion Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    Public Declare Function MPI_StartHome Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer

    Public Declare Function MPI_SetZero Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    Public Declare Function MPI_ResetDrive Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    Public Declare Function MPI_ClearError Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    Public Declare Function MPI_EnableSwLimit Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    Public Declare Function MPI_DisableSwLimit Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    ''' <summary>
    ''' Each Is query returns a status code and writes its flag separately, so the flag should be
    ''' read only when the status equals ERR_NO_ERR.
    ''' </summary>
    Public Declare Function MPI_IsReady Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblReady As Boolean) As Integer
    Public Declare Function MPI_IsHomed Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblHomed As Boolean) As Integer
    Public Declare Function MPI_IsStopped Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblStop As Boolean) As Integer
    Public Declare Function MPI_IsMoving Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblMoving As Boolean) As Integer
    Public Declare Function MPI_IsError Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblError As Boolean) As Integer
    Public Declare Function MPI_IsSwLimitEn Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblSwLimitEn As Boolean) As Integer
    Public Declare Function MPI_IsHwLimit Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblLeftLimit As Boolean, ByRef pblRightLimit As Boolean) As Integer
    Public Declare Function MPI_IsSwLimit Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByRef pblLeftLimit As Boolean, ByRef pblRightLimit As Boolean) As Integer

    ''' <summary>
    ''' The three Wait calls take the timeout as an unsigned UInteger.
    ''' </summary>
    Public Declare Function MPI_WaitServoReady Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nTimeOut As UInteger) As Integer
    Public Declare Function MPI_WaitHomeOver Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nTimeOut As UInteger) As Integer
    Public Declare Function MPI_WaitMoveOver Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nTimeOut As UInteger) As Integer

    ''' <summary>
    ''' Takes a raw function address. If it comes from Marshal.GetFunctionPointerForDelegate, the
    ''' delegate must stay referenced for as long as native code may call it.
    ''' </summary>
    Public Declare Function MPI_SetCallBackStates Lib "Axis.dll" (ByVal lFuncAdd As IntPtr) As Integer
    Public Declare Function MPI_GetInputStatus Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nInputIndex As Integer, ByRef pnStatus As Boolean) As Integer
    Public Declare Function MPI_GetOutputStatus Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nOutputIndex As Integer, ByRef pnStatus As Boolean) As Integer
    Public Declare Function MPI_SetOutput Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nOutputIndex As Integer) As Integer
    Public Declare Function MPI_ClearOutput Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nOutputIndex As Integer) As Integer
    Public Declare Function MPI_ToggleOutput Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nOutputIndex As Integer) As Integer
    ''' <summary>
    ''' The interval is optional and defaults to 0. MPI_SetTriggerInterval sets the interval on its
    ''' own.
    ''' </summary>
    Public Declare Function MPI_SetTriggerPosition Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dStartPos As Double, ByVal dEndPos As Double, Optional ByVal dInterval As Double = 0) As Integer
    Public Declare Function MPI_SetTriggerInterval Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal dInterval As Double) As Integer
    Public Declare Function MPI_EnableTrigger Lib "Axis.dll" (ByVal pAxis As UIntPtr, Optional ByVal enumPolarity As ENUM_POLARITY_TYPE = ENUM_POLARITY_TYPE.ePT_LOW, Optional ByVal nPulseWidth As Integer = 0) As Integer
    Public Declare Function MPI_DisableTrigger Lib "Axis.dll" (ByVal pAxis As UIntPtr) As Integer
    ''' <summary>
    ''' Variable, state and PDL names travel as plain String arguments. A Declare without a charset
    ''' modifier marshals these as ANSI strings.
    ''' </summary>
    Public Declare Function MPI_SetVar Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal pszVarName As String, ByVal dValue As Double) As Integer
    Public Declare Function MPI_SetState Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal pszStateName As String, ByVal dValue As Boolean) As Integer
    Public Declare Function MPI_GetVar Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal pszVarName As String, ByRef pdValue As Double) As Integer
    Public Declare Function MPI_GetState Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal pszStateName As String, ByRef pnStatus As Boolean) As Integer
    Public Declare Function MPI_RunFuncPDL Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal pszPDLName As String) As Integer
    Public Declare Function MPI_IsTaskRunning Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nTaskID As Integer, ByRef plRunning As Boolean) As Integer
    ''' <summary>
    ''' With the last argument omitted, eETT_KILL is sent. eETT_STOP or eETT_CONT select the other
    ''' actions.
    ''' </summary>
    Public Declare Function MPI_KillTask Lib "Axis.dll" (ByVal pAxis As UIntPtr, ByVal nTaskID As Integer, Optional ByVal enumExecTaskType As ENUM_EXECTASK_TYPE = ENUM_EXECTASK_TYPE.eETT_KILL) As Integer

    ''' <summary>
    ''' Returns no status code. The version text is only as long as the native call writes into the
    ''' buffer.
    ''' </summary>
    Public Sub MPI_GetVersion_VB(ByRef pszVer As String)
        ' The buffer starts with a capacity of MAX_SPACE_NUM, which is 16 characters, and the
        ' native call writes into it.
        Dim sbBuffer As StringBuilder = New StringBuilder(MAX_SPACE_NUM)

        MPI_GetVersion(sbBuffer)
        ' Converts the filled buffer into the ByRef String, so callers never handle a
        ' StringBuilder.
        pszVer = sbBuffer.ToString()
    End Sub

    ''' <summary>
    ''' Gates the native name read on the communication state. It returns ERR_DISCONNECT when not
    ''' connected, and otherwise passes through the native status.
    ''' </summary>
    Public Function MPI_GetAxisName_VB(ByVal pAxis As UIntPtr, ByRef pszVarName As String) As Integer
        Dim nConnectState As Integer
        Dim nRet As Integer
        Dim sbBuffer As StringBuilder = New StringBuilder(MAX_SPACE_NUM)

        ' If MPI_GetComSuccess leaves the value untouched, the name read is skipped.
        nConnectState = ENUM_CONNECT_STATE.eCS_DISCONNECT
        ' Starts as success and is overwritten only when the native name read runs.
        nRet = ERR_NO_ERR
        ' The connection state is refreshed from the native side on every call, not cached.
        MPI_GetComSuccess(nConnectState)
        ' Only eCS_CONNECT (1) passes this check. eCS_DISCONNECT and eCS_NEED_RECONNECT both fall
        ' through to ERR_DISCONNECT.
        If nConnectState = ENUM_CONNECT_STATE.eCS_CONNECT Then
            nRet = MPI_GetAxisName(pAxis, sbBuffer)
            ' The name is copied out before the status is checked, so on a native error the caller
            ' still receives whatever the buffer holds. The return value decides whether to trust
            ' it.
            pszVarName = sbBuffer.ToString()
            ' Both branches return nRet's value, since ERR_NO_ERR is returned only when nRet
            ' equals it.
            If nRet = ERR_NO_ERR Then
                Return ERR_NO_ERR
            Else
                Return nRet
            End If
        End If

        ' Reached only when not connected. In that case pszVarName keeps the value the caller
        ' passed in.
        Return ERR_DISCONNECT
    End Function

End Module
