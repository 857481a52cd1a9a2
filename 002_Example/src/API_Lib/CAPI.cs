/*
 * Declares the managed side of a native axis-control interface: enums and integer codes shared
 * with the native library, and static extern entry points that the .NET marshaller forwards to
 * Axis.dll. MPI_CreateAxis returns a pointer-sized handle. That handle is then passed as pAxis to
 * the per-axis queries, setters, motion, I/O and trigger calls, and is finally handed to
 * MPI_DestroyAxis. Connection-level calls such as MPI_ConnectMegaulink, MPI_Disconnect and
 * MPI_SetComunicationPar take no handle. Most imports return an int, and other results come back
 * through ref parameters, caller-owned StringBuilder buffers or an int array.
 */
using System;
using System.Text;
using System.Runtime.InteropServices;

namespace API_Lib
{
	/// <summary>
	/// Holds no instance state: every member is a nested enum, a constant or a static extern
	/// import, so it is used through the type name.
	/// </summary>
	public class CAPI
	{
		#region Enum define

		

		//enum define
		public enum ENUM_UNIT_TYPE
		{
			/// <summary>
			/// Members without an initializer count up from the previous one, so eUT_LINEAR is 1;
			/// each enum here has int as its underlying type and crosses to native code as a 4-byte
			/// integer.
			/// </summary>
			eUT_ROTARY=0,
			eUT_LINEAR
		}

		public enum ENUM_MOTOR_TYPE
		{
			/// <summary>
			/// eMT_DD is 1 and eMT_AC is 2.
			/// </summary>
			eMT_LM =0,
			eMT_DD,
			eMT_AC
		}

		public enum ENUM_DRIVE_TYPE
		{
			/// <summary>
			/// eDT_D1 is 0 and the rest follow as 1 to 4, so eDT_E1 is 4; MPI_CreateAxis sends
			/// whichever number is chosen.
			/// </summary>
			eDT_D1 =0,
			eDT_D2,
			eDT_D1N,
            eDT_HIOM,
            eDT_E1
        }

        public enum ENUM_ROOT_FOLDER
        {
            /// <summary>
            /// eC_SOLVEVIK, value 0, is what MPI_CreateAxis sends when no folder is passed.
            /// </summary>
            eC_SOLVEVIK=0,
            /// <summary>
            /// Takes the value 1, following eC_SOLVEVIK.
            /// </summary>
            eC_THUNDER
        }

		public enum ENUM_CONNECT_STATE
		{
			/// <summary>
			/// eCS_CONNECT is 1 and eCS_NEED_RECONNECT is 2.
			/// </summary>
			eCS_DISCONNECT = 0,
			eCS_CONNECT,
			eCS_NEED_RECONNECT
		}

		public enum ENUM_EXECTASK_TYPE
		{
			/// <summary>
			/// Used as the last argument of MPI_KillTask, where eETT_KILL (0) is the default;
			/// eETT_STOP is 1 and eETT_CONT is 2.
			/// </summary>
			eETT_KILL =0,
			eETT_STOP,
			eETT_CONT
		}

		public enum ENUM_POLARITY_TYPE
		{
			/// <summary>
			/// ePT_LOW is 0 and is what MPI_EnableTrigger sends when no polarity is passed;
			/// ePT_HIGH is 1.
			/// </summary>
			ePT_LOW =0,
			ePT_HIGH
		}
		#endregion

		#region Const Error Code
		/// <summary>
		/// Codes are written in hex and are not contiguous: nothing is declared for 0x06 to 0x09,
		/// 0x0F to 0x13 or 0x1D, so code that maps an int to one of these constants needs a
		/// fallback for numbers in those gaps.
		/// </summary>
		public const int ERR_NO_ERROR 					= 0x00;
		public const int ERR_NO_OBJECT 					= 0x01;
		public const int ERR_WRONG_MOTOR_TYPE 			= 0x02;
		public const int ERR_WRONG_UNIT_TYPE 			= 0x03;
		public const int ERR_WRONG_DRIVE_TYPE 			= 0x04;
		public const int ERR_WRONG_ROOT_FOLDER			= 0x05;
		public const int ERR_DISCONNECT 				= 0x0A;
		public const int ERR_NO_SLAVE 					= 0x0B;
		public const int ERR_DUPLICATE_AXIS_NAME 		= 0x0C;
		public const int ERR_MISMATCH_AXIS_NAME 		= 0x0D;
		public const int ERR_NOT_INSTALLED 				= 0x0E;
		public const int ERR_GET_VAR_ERROR 				= 0x14;
		public const int ERR_SET_VAR_ERROR 				= 0x15;
		public const int ERR_GET_STATE_ERROR 			= 0x16;
		public const int ERR_SET_STATE_ERROR 			= 0x17;
		public const int ERR_RUN_PDL_ERROR 				= 0x18;
		public const int ERR_SET_WRONG_INPUT_FUNC 		= 0x19;
		public const int ERR_KILL_TASK_ERROR 			= 0x1A;
		public const int ERR_TASK_NUM_OVER_LIMIT		= 0x1B;
		public const int ERR_TASK_NOT_RUN 				= 0x1C;
		public const int ERR_WAIT_TIMEOUT 				= 0x1E;
		public const int ERR_NOT_HOMED_YET 				= 0x1F;
		public const int ERR_MDP_VERSION_NOT_SUPPORT 	= 0x20;
		public const int ERR_NOT_SUPPORT 				= 0x21;
		public const int ERR_RESOLUTION_VALUE_ERROR 	= 0x22;
        /// <summary>
        /// 0x23, decimal 35, is the highest code declared.
        /// </summary>
        public const int ERR_DISPLAY_UNIT_NOT_SET = 0x23;

        /// <summary>
        /// Only a file name is given, so the runtime's normal library search finds it when an
        /// import is first called rather than at startup; a missing file shows up then as
        /// DllNotFoundException, and a missing export as EntryPointNotFoundException.
        /// </summary>
        private const string AxisSystem = "Axis.dll";

        // MPI Interface 
        [DllImport(AxisSystem)]
        public static extern UIntPtr MPI_CreateAxis(StringBuilder pszAxisName, ENUM_UNIT_TYPE iUnitType, ENUM_DRIVE_TYPE iDrvType, ENUM_ROOT_FOLDER iFolder = ENUM_ROOT_FOLDER.eC_SOLVEVIK);
        /// <summary>
        /// Receives the handle that MPI_CreateAxis returned; UIntPtr keeps it at the process's
        /// pointer size, 32 or 64 bits.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern void MPI_DestroyAxis(UIntPtr pAxis);
        /// <summary>
        /// Velocity, acceleration, deceleration and kill deceleration go as doubles, smoothing time
        /// as an int, then in-position width and the positive and negative software limits in the
        /// same order that MPI_SetSwLimitPos and MPI_GetSwLimitPos use.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_InitialAxis(UIntPtr pAxis, double dVel, double dAcc, double dDec, double dDecKill, int nSmoothTime, double dInPosWidth, double dPosLimitPos, double dNegLimitPos);
        /// <summary>
        /// With no CharSet given, the StringBuilder is marshalled as an ANSI buffer of its current
        /// capacity, and no length is passed, so the caller must create it with enough capacity for
        /// whatever the native side writes.
        /// </summary>
        [DllImport(AxisSystem)]
        public static extern void MPI_GetVersion(StringBuilder pszVer);
        /// <summary>
        /// Without MarshalAs, bool is sent as a 4-byte Win32 BOOL, so true arrives as 1 and false
        /// as 0.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ConnectMegaulink(bool blNetWorkSetting);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_Disconnect();
        /// <summary>
        /// The count is read from the caller's int after the call; C# requires that variable to be
        /// assigned before it is passed by ref, so initialise it, for example to 0.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern void MPI_GetSlaveAmount(ref int pnSlaveAmount);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern void MPI_GetComSuccess(ref int pnComState);
        /// <summary>
        /// Default values on an extern are filled in by the C# compiler at the call site, so
        /// MPI_SetComunicationPar() sends 200, 200 and 6; callers that cannot use optional
        /// parameters must pass all three.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern void MPI_SetComunicationPar(int nTimeOut = 200 , int nLockTime = 200 , int nIterNum = 6);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern void MPI_GetSlaveID(UIntPtr pAxis, ref int pSlaveID);
        /// <summary>
        /// Same buffer rule as MPI_GetVersion: the StringBuilder capacity fixes the size of the
        /// ANSI buffer handed over.
        /// </summary>
        [DllImport(AxisSystem)]
        public static extern int MPI_GetAxisName(UIntPtr pAxis, StringBuilder pszVarName);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetFeedbackPos(UIntPtr pAxis, ref double pdPos);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetFeedbackVel(UIntPtr pAxis, ref double pdVel);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetVel(UIntPtr pAxis, ref double pdVel);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetAcc(UIntPtr pAxis, ref double pdAcc);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetDec(UIntPtr pAxis, ref double pdDec);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetDecKill(UIntPtr pAxis, ref double pdDecKill);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetSmoothTime(UIntPtr pAxis, ref int pnSmoothTime);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetInPosWidth(UIntPtr pAxis, ref double pdInPosWidth);
        /// <summary>
        /// Both outputs come back through refs in the order positive then negative, matching
        /// MPI_SetSwLimitPos; swapping the arguments swaps the limits.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetSwLimitPos(UIntPtr pAxis, ref double pdPosLimitPos, ref double pdNegLimitPos);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetVel(UIntPtr pAxis, double dVel);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetAcc(UIntPtr pAxis, double dAcc);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetDec(UIntPtr pAxis, double dDec);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetSmoothTime(UIntPtr pAxis, int nSmoothTime);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetInPosWidth(UIntPtr pAxis, double dInPosWidth);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetSwLimitPos(UIntPtr pAxis, double dPosLimitPos, double dNegLimitPos);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ServoOn(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ServoOff(UIntPtr pAxis);
        /// <summary>
        /// A call such as MPI_MoveAbsolute(axis, 10.0) compiles to MPI_MoveAbsolute(axis, 10.0, 0,
        /// 0, 0); MPI_MoveRelative has the same shape and the same defaults.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_MoveAbsolute(UIntPtr pAxis, double dPos, double dVel = 0, double dAcc = 0, double dDec = 0);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_MoveRelative(UIntPtr pAxis, double dPos, double dVel = 0, double dAcc = 0, double dDec = 0);
        /// <summary>
        /// Jog calls take only a velocity, with the direction chosen by which of the two functions
        /// is called.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_JogPositive(UIntPtr pAxis, double dVel);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_JogNegative(UIntPtr pAxis, double dVel);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_StopMotion(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_StartHome(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetZero(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ResetDrive(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ClearError(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_EnableSwLimit(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_DisableSwLimit(UIntPtr pAxis);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetErrorData(UIntPtr pAxis, ref int pnErrorData);
        /// <summary>
        /// The int[] is pinned and passed as a pointer to its first element with no length, so the
        /// array must already be at least as long as what the native side writes; changes are
        /// visible in the same array after the call.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetErrorDataArray(UIntPtr pAxis, int[] pnErrorData);
        /// <summary>
        /// ref bool has no MarshalAs, so it travels as a 4-byte BOOL and is copied back into the
        /// caller's variable after the call; the other Is* queries work the same way.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsReady(UIntPtr pAxis, ref bool pbReady);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsHomed(UIntPtr pAxis, ref bool pbHomed);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsStopped(UIntPtr pAxis, ref bool pbStop);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsMoving(UIntPtr pAxis, ref bool pbMoving);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsError(UIntPtr pAxis, ref bool pbError);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsSwLimitEn(UIntPtr pAxis, ref bool pbSwLimitEn);
        /// <summary>
        /// Two flags come back, left first and right second; MPI_IsSwLimit uses the same order.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsHwLimit(UIntPtr pAxis, ref bool pbLeftLimit, ref bool pbRightLimit);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_IsSwLimit(UIntPtr pAxis, ref bool pbLeftLimit, ref bool pbRightLimit);
        /// <summary>
        /// The timeout is an unsigned 32-bit value, so a negative int needs a cast; like any
        /// synchronous import, these Wait calls block the calling thread until the native function
        /// returns.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_WaitServoReady(UIntPtr pAxis, UInt32 nTimeOut);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_WaitHomeOver(UIntPtr pAxis, UInt32 nTimeOut);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_WaitMoveOver(UIntPtr pAxis, UInt32 nTimeOut);
        /// <summary>
        /// The function address travels as a pointer-sized IntPtr. If it comes from
        /// Marshal.GetFunctionPointerForDelegate, the delegate has to stay reachable for as long as
        /// the native side may call it, or the pointer is left aiming at collected code.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetCallBackStates(IntPtr lFuncAdd);
        /// <summary>
        /// nInputIndex, and the output index in the calls below, are plain ints with no range
        /// checked on the managed side.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetInputStatus(UIntPtr pAxis, int nInputIndex, ref bool pblStatus);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_GetOutputStatus(UIntPtr pAxis, int nOutputIndex, ref bool pblStatus);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetOutput(UIntPtr pAxis, int nOutputIndex);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ClearOutput(UIntPtr pAxis, int nOutputIndex);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_ToggleOutput(UIntPtr pAxis, int nOutputIndex);
        /// <summary>
        /// Leaving dInterval out sends 0; MPI_SetTriggerInterval sets the interval on its own.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetTriggerPosition(UIntPtr pAxis, double dStartPos, double dEndPos, double dInterval = 0);
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_SetTriggerInterval(UIntPtr pAxis, double dInterval);
        /// <summary>
        /// MPI_EnableTrigger(axis) sends ePT_LOW and a pulse width of 0.
        /// </summary>
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_EnableTrigger(UIntPtr pAxis, ENUM_POLARITY_TYPE enumPolarity = ENUM_POLARITY_TYPE.ePT_LOW , int nPulseWidth = 0 );
        [DllImport(AxisSystem, CharSet = CharSet.Auto)]
        public static extern int MPI_DisableTrigger(UIntPtr pAxis);
        /// <summary>
        /// These string imports have no CharSet, so the names go out as null-terminated ANSI
        /// strings; none of the CharSet.Auto imports above carry a string or StringBuilder.
        /// </summary>
        [DllImport(AxisSystem)]
        public static extern int MPI_SetVar(UIntPtr pAxis, string pszVarName, double dValue);
        [DllImport(AxisSystem)]
        public static extern int MPI_SetState(UIntPtr pAxis, string pszStateName, bool blStatus);
        [DllImport(AxisSystem)]
        public static extern int MPI_GetVar(UIntPtr pAxis, string pszVarName, ref double pdValue);
        [DllImport(AxisSystem)]
        public static extern int MPI_GetState(UIntPtr pAxis, string pszStateName, ref bool pblStatus);
        [DllImport(AxisSystem)]
        public static extern int MPI_RunFuncPDL(UIntPtr pAxis, string pszPDLName);
        /// <summary>
        /// nTaskID is passed as is; plRunning is marshalled like the Is* queries, as a 4-byte BOOL
        /// copied back after the call.
        /// </summary>
        [DllImport(AxisSystem)]
        public static extern int MPI_IsTaskRunning(UIntPtr pAxis, int nTaskID, ref bool plRunning);
        /// <summary>
        /// Omitting the last argument sends eETT_KILL, value 0.
        /// </summary>
        [DllImport(AxisSystem)]
        public static extern int MPI_KillTask(UIntPtr pAxis, int nTaskID, ENUM_EXECTASK_TYPE enumExecTaskType = ENUM_EXECTASK_TYPE.eETT_KILL);

        /// <summary>
        /// The explicit int base matches the default; members count up from 0, so each eET_ERRnn
        /// holds nn minus one, for example eET_ERR10 is 9.
        /// </summary>
        public enum ENUM_ERROR_TYPE : int {
            eET_ERR01 = 0,
            eET_ERR02,
            eET_ERR03,
            eET_ERR04,
            eET_ERR05,
            eET_ERR06,
            eET_ERR07,
            eET_ERR08,
            eET_ERR09,
            eET_ERR10,
            eET_ERR11,
            eET_ERR12,
            eET_ERR13,
            eET_ERR14,
            eET_ERR15,
            eET_ERR16,
            eET_ERR17,
            eET_ERR18,
            eET_ERR19,
            eET_ERR20,
            eET_ERR21,
            eET_ERR22,
            eET_ERR23,
            eET_ERR24,
            eET_ERR25,
            eET_ERR26,
            eET_ERR27,
            eET_ERR28,
            eET_ERR29,
            eET_ERR30,
            eET_ERR31,
            eET_ERR32,
            eET_ERR33,
            eET_ERR34,
            eET_ERR35,
            eET_ERR36,
            eET_ERR37,
            eET_ERR38,
            eET_ERR39,
            eET_ERR40,
            eET_ERR41,
            eET_ERR42,
            eET_ERR43,
            eET_ERR44,
            eET_ERR45,
            eET_ERR46,
            eET_ERR47,
            eET_ERR48,
            eET_ERR49,
            eET_ERR50,
            eET_ERR51,
            eET_ERR52,
            eET_ERR53,
            eET_ERR54,
            eET_ERR55,
            eET_ERR56,
            eET_ERR57,
            eET_ERR58,
            eET_ERR59,
            eET_ERR60,
            eET_ERR61,
            eET_ERR62,
            eET_ERR63,
            eET_ERR64,
            eET_ERR65,
            eET_ERR66,
            eET_ERR67,
            eET_ERR68,
            eET_ERR69,
            eET_ERR70,
            eET_ERR71,
            eET_ERR72,
            eET_ERR73,
            eET_ERR74,
            eET_ERR75,
            eET_ERR76,
            /// <summary>
            /// Last of 77 members, value 76.
            /// </summary>
            eET_ERR77,
        };
        #endregion
    }
}
