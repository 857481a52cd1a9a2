/*
 * Provides a two-axis motion panel on top of API_Lib.CAPI. The user names each axis, picks its
 * drive and unit type and a root folder, connects, and then homes, moves, jogs, stops, sets
 * outputs and edits motion parameters for each axis. The constructor builds the controls and
 * restores saved settings into the combo boxes and into the cached target, relative and jog
 * values. Connect creates a handle for each named axis, connects, reads the drive's parameters and
 * I/O into fields, and starts a 200 ms timer that keeps polling status and repainting through
 * UpdateDriveStatus. The fields are a cache shared by two sets of handlers: the text handlers
 * parse user input into them, and the button handlers read them when they issue moves. Until a
 * connect attempt creates the handles, every axis call receives UIntPtr.Zero.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Text;
using System.Windows.Forms;

namespace Example
{
    public partial class Form1 : Form
    {

        /// <summary>
        /// Axis handle returned by MPI_CreateAxis and passed to every X-axis CAPI call. It is Zero
        /// before the first connect, after Disconnect, and when the X name box was empty at connect
        /// time.
        /// </summary>
        UIntPtr g_Xaxis = UIntPtr.Zero;
        UIntPtr g_Yaxis = UIntPtr.Zero;
        /// <summary>
        /// True while the axis name box is non-empty. InitializeAxis creates an axis only when this
        /// is true; otherwise the handle stays Zero.
        /// </summary>
        bool XAxisNameValid;
        bool YAxisNameValid;
        /// <summary>
        /// Set by casting the combo box index, so the order of the DriveType names decides which
        /// enum value each choice gives.
        /// </summary>
        API_Lib.CAPI.ENUM_DRIVE_TYPE XDriveTypeSelected;
        API_Lib.CAPI.ENUM_DRIVE_TYPE YDriveTypeSelected;
        API_Lib.CAPI.ENUM_UNIT_TYPE XRotaryTypeSelected;
        API_Lib.CAPI.ENUM_UNIT_TYPE YRotaryTypeSelected;
        /// <summary>
        /// Set by the radio button handlers and passed to both MPI_CreateAxis calls, so a change
        /// takes effect only at the next connect.
        /// </summary>
        API_Lib.CAPI.ENUM_ROOT_FOLDER RootFolderSelected;

        /// <summary>
        /// Read from the drive in InitializeAxis and rewritten by the TextChanged handlers, each of
        /// which also pushes its new value to the drive. MoveSync builds both axes' profiles from
        /// the X values.
        /// </summary>
        double dXMaxVel;
        double dXAcc;
        double dXDec;
        double dYMaxVel;
        double dYAcc;
        double dYDec;
        /// <summary>
        /// Smoothing time as an integer, matching the ms label beside its box, so text with a
        /// decimal point fails to parse.
        /// </summary>
        int nXSmoothTime;
        int nYSmoothTime;

        /// <summary>
        /// Status flags filled by ref in InitializeAxis and TimerProcessor, and painted only by
        /// UpdateDriveStatus.
        /// </summary>
        bool bXReady;
        bool bXHomed;
        bool bXMoving;
        bool bXStopped;
        bool bXError;

        bool bYReady;
        bool bYHomed;
        bool bYMoving;
        bool bYStopped;
        bool bYError;


        /// <summary>
        /// Absolute targets parsed from the P1/P2 boxes. The To P1/P2 buttons and MoveSync use the
        /// last value that parsed.
        /// </summary>
        double dXPosition1;
        double dXPosition2;
        double dYPosition1;
        double dYPosition2;

        /// <summary>
        /// Unsigned step size; the Relative - buttons negate it.
        /// </summary>
        double dXRelative;
        double dYRelative;

        /// <summary>
        /// Value passed to the jog calls; the direction comes from which button is pressed.
        /// </summary>
        double dXJog;
        double dYJog;

        /// <summary>
        /// Last feedback position read. TimerProcessor rounds it to two decimals before it is
        /// shown.
        /// </summary>
        double dXFeedbackPos;
        double dYFeedbackPos;

        /// <summary>
        /// Digital input states; the number in each name is the channel number passed to
        /// MPI_GetInputStatus.
        /// </summary>
        bool bXInput1;
        bool bXInput2;
        bool bXInput3;
        bool bXInput4;
        bool bXInput5;
        bool bXInput6;
        bool bXInput7;
        bool bXInput8;
        bool bXInput9;
        bool bXInput10;

        bool bYInput1;
        bool bYInput2;
        bool bYInput3;
        bool bYInput4;
        bool bYInput5;
        bool bYInput6;
        bool bYInput7;
        bool bYInput8;
        bool bYInput9;
        bool bYInput10;

        /// <summary>
        /// Digital output states as read back from the drive; the number in each name is the
        /// channel passed to the output calls.
        /// </summary>
        bool bXOutput1;
        bool bXOutput2;
        bool bXOutput3;
        bool bXOutput4;
        bool bXOutput5;

        bool bYOutput1;
        bool bYOutput2;
        bool bYOutput3;
        bool bYOutput4;
        bool bYOutput5;
        /// <summary>
        /// Display names for the drive and unit combo boxes. Each position is an enum value,
        /// because the selected index is cast.
        /// </summary>
        string[] DriveType;
        string[] RotaryType;

        /// <summary>
        /// Unit labels for each axis that the unit-type handlers rewrite between "mm" and "deg".
        /// </summary>
        Label[] labelx;
        Label[] labely;
        /// <summary>
        /// A Windows Forms timer, so Tick runs on the UI thread and TimerProcessor can touch
        /// controls directly.
        /// </summary>
        Timer g_Monitor;
        /// <summary>
        /// Mirrors the sync checkbox. When true, the X To P1/P2 buttons move both axes through
        /// MoveSync.
        /// </summary>
        private bool g_bSync;
        /// <summary>
        /// Re-entry guard for InitializeAxis. It is set for the duration of one call.
        /// </summary>
        private bool bInitial_flag;
        /// <summary>
        /// True only after a successful connect. Connect_Click uses it to choose between connecting
        /// and disconnecting.
        /// </summary>
        private bool bConnect_flag;


        /// <summary>
        /// InitializeComponent must run first, because InitializeVariable fills combo boxes and
        /// reads text boxes that the designer code creates.
        /// </summary>
        public Form1()
        {
            InitializeComponent();
            InitializeVariable();
        }
        /// <summary>
        /// Fills the combo boxes, restores the saved selections, builds the unit label arrays and
        /// seeds the cached values. The designer attaches the text boxes' TextChanged handlers only
        /// after it assigns their saved texts, so the position, relative and jog fields get their
        /// start values here and not from those handlers.
        /// </summary>
        void InitializeVariable()
        {
            // The index of each name is cast to ENUM_DRIVE_TYPE, so this order must follow that
            // enum.
            DriveType = new string[5];
            DriveType[0] = "D1";
            DriveType[1] = "D2";
            DriveType[2] = "D1-N";
            DriveType[3] = "HIOM";
            DriveType[4] = "E1";
            XDriveType.Items.AddRange(DriveType);
            YDriveType.Items.AddRange(DriveType);
            // Finds the saved name and selects it. Setting SelectedIndex raises
            // XDriveType_SelectedIndexChanged, which sets XDriveTypeSelected. If no name matches,
            // the index stays -1 and the field keeps its default.
            for (int i = 0; i < 5; i++)
            {
                if (DriveType[i] == Properties.Settings.Default.XDriveType)
                {
                    XDriveType.SelectedIndex = i;
                }
            }
            for (int i = 0; i < 5; i++)
            {
                if (DriveType[i] == Properties.Settings.Default.YDriveType)
                {
                    YDriveType.SelectedIndex = i;
                }
            }

            // Built before the unit-type selection below, so the handler raised by that selection
            // can already relabel these labels. Entry 6 holds the "ms" smoothing label; the
            // replacements leave it as it is because it contains neither "mm" nor "deg".
            labelx = new Label[9];
            labelx[0] = label1;
            labelx[1] = label2;
            labelx[2] = label16;
            labelx[3] = label23;
            labelx[4] = label36;
            labelx[5] = label7;
            labelx[6] = label78;
            labelx[7] = label9;
            labelx[8] = label11;
            labely = new Label[9];
            labely[0] = label37;
            labely[1] = label38;
            labely[2] = label39;
            labely[3] = label14;
            labely[4] = label3;
            labely[5] = label45;
            labely[6] = label80;
            labely[7] = label42;
            labely[8] = label40;

            // Order must follow ENUM_UNIT_TYPE, since the index is cast to it. The handlers
            // compare the result with eUT_ROTARY to pick the label units.
            RotaryType = new string[2];
            RotaryType[0] = "Rotary";
            RotaryType[1] = "Linear";
            XRotType.Items.AddRange(RotaryType);
            YRotType.Items.AddRange(RotaryType);
            // string.Compare returns 0 only for an exact, case-sensitive match. Setting
            // SelectedIndex raises XRotType_SelectedIndexChanged, which sets the unit field and
            // relabels the units.
            for (int i = 0; i < 2; i++)
            {
                if (string.Compare(RotaryType[i], Properties.Settings.Default.XRotaryType) == 0)
                {
                    XRotType.SelectedIndex = i;
                }
            }
            for (int i = 0; i < 2; i++)
            {
                if (string.Compare(RotaryType[i], Properties.Settings.Default.YRotaryType) == 0)
                {
                    YRotType.SelectedIndex = i;
                }
            }

            // Created but not started here; InitializeAxis sets the interval and starts it.
            g_Monitor = new Timer();
            g_Monitor.Tick += new EventHandler(TimerProcessor);

            bInitial_flag = false;
            bConnect_flag = false;

            // XAxisName_TextChanged is attached only after the designer assigns the saved name, so
            // the flag is computed here for the first time.
            if (XAxisName.Text.Length != 0)
            {
                XAxisNameValid = true;
            }
            else
            {
                XAxisNameValid = false;
            }

            if (YAxisName.Text.Length != 0)
            {
                YAxisNameValid = true;
            }
            else
            {
                YAxisNameValid = false;
            }

            // These texts come from saved settings, which keep whatever a box held at close, such
            // as an empty box or a lone "-". A value that does not parse is left at 0.
            Double.TryParse(XP1Pos.Text, out dXPosition1);
            Double.TryParse(XP2Pos.Text, out dXPosition2);
            Double.TryParse(YP1Pos.Text, out dYPosition1);
            Double.TryParse(YP2Pos.Text, out dYPosition2);
            Double.TryParse(XRelative.Text, out dXRelative);
            Double.TryParse(YRelative.Text, out dYRelative);
            Double.TryParse(XJog.Text, out dXJog);
            Double.TryParse(YJog.Text, out dYJog);
        }

        /// <summary>
        /// Repaints every indicator from the cached fields without calling the drive. A true flag
        /// gives LightGreen and a false flag gives Gray; the two Error panels use LightSalmon when
        /// true.
        /// </summary>
        void UpdateDriveStatus()
        {
            // Reflect input status to panel
            if (bXInput1)
                XI1.BackColor = Color.LightGreen;
            else
                XI1.BackColor = Color.Gray;

            if (bXInput2)
                XI2.BackColor = Color.LightGreen;
            else
                XI2.BackColor = Color.Gray;

            if (bXInput3)
                XI3.BackColor = Color.LightGreen;
            else
                XI3.BackColor = Color.Gray;

            if (bXInput4)
                XI4.BackColor = Color.LightGreen;
            else
                XI4.BackColor = Color.Gray;

            if (bXInput5)
                XI5.BackColor = Color.LightGreen;
            else
                XI5.BackColor = Color.Gray;

            if (bXInput6)
                XI6.BackColor = Color.LightGreen;
            else
                XI6.BackColor = Color.Gray;

            if (bXInput7)
                XI7.BackColor = Color.LightGreen;
            else
                XI7.BackColor = Color.Gray;

            if (bXInput8)
                XI8.BackColor = Color.LightGreen;
            else
                XI8.BackColor = Color.Gray;

            if (bXInput9)
                XI9.BackColor = Color.LightGreen;
            else
                XI9.BackColor = Color.Gray;

            if (bXInput10)
                XI10.BackColor = Color.LightGreen;
            else
                XI10.BackColor = Color.Gray;

            if (bYInput1)
                YI1.BackColor = Color.LightGreen;
            else
                YI1.BackColor = Color.Gray;

            if (bYInput2)
                YI2.BackColor = Color.LightGreen;
            else
                YI2.BackColor = Color.Gray;

            if (bYInput3)
                YI3.BackColor = Color.LightGreen;
            else
                YI3.BackColor = Color.Gray;

            if (bYInput4)
                YI4.BackColor = Color.LightGreen;
            else
                YI4.BackColor = Color.Gray;

            if (bYInput5)
                YI5.BackColor = Color.LightGreen;
            else
                YI5.BackColor = Color.Gray;

            if (bYInput6)
                YI6.BackColor = Color.LightGreen;
            else
                YI6.BackColor = Color.Gray;

            if (bYInput7)
                YI7.BackColor = Color.LightGreen;
            else
                YI7.BackColor = Color.Gray;

            if (bYInput8)
                YI8.BackColor = Color.LightGreen;
            else
                YI8.BackColor = Color.Gray;

            if (bYInput9)
                YI9.BackColor = Color.LightGreen;
            else
                YI9.BackColor = Color.Gray;

            if (bYInput10)
                YI10.BackColor = Color.LightGreen;
            else
                YI10.BackColor = Color.Gray;


            if (bXOutput1)
                XO1.BackColor = Color.LightGreen;
            else
                XO1.BackColor = Color.Gray;

            if (bXOutput2)
                XO2.BackColor = Color.LightGreen;
            else
                XO2.BackColor = Color.Gray;

            if (bXOutput3)
                XO3.BackColor = Color.LightGreen;
            else
                XO3.BackColor = Color.Gray;

            if (bXOutput4)
                XO4.BackColor = Color.LightGreen;
            else
                XO4.BackColor = Color.Gray;

            if (bXOutput5)
                XO5.BackColor = Color.LightGreen;
            else
                XO5.BackColor = Color.Gray;

            if (bYOutput1)
                YO1.BackColor = Color.LightGreen;
            else
                YO1.BackColor = Color.Gray;

            if (bYOutput2)
                YO2.BackColor = Color.LightGreen;
            else
                YO2.BackColor = Color.Gray;

            if (bYOutput3)
                YO3.BackColor = Color.LightGreen;
            else
                YO3.BackColor = Color.Gray;

            if (bYOutput4)
                YO4.BackColor = Color.LightGreen;
            else
                YO4.BackColor = Color.Gray;

            if (bYOutput5)
                YO5.BackColor = Color.LightGreen;
            else
                YO5.BackColor = Color.Gray;


            if (bXReady)
                XReady.BackColor = Color.LightGreen;
            else
                XReady.BackColor = Color.Gray;

            if (bXHomed)
                XHomed.BackColor = Color.LightGreen;
            else
                XHomed.BackColor = Color.Gray;

            if (bXMoving)
                XMoving.BackColor = Color.LightGreen;
            else
                XMoving.BackColor = Color.Gray;

            if (bXStopped)
                XStopped.BackColor = Color.LightGreen;
            else
                XStopped.BackColor = Color.Gray;

            // Error uses LightSalmon rather than green, so a fault stands out from the normal
            // states.
            if (bXError)
                XError.BackColor = Color.LightSalmon;
            else
                XError.BackColor = Color.Gray;

            if (bYReady)
                YReady.BackColor = Color.LightGreen;
            else
                YReady.BackColor = Color.Gray;

            if (bYHomed)
                YHomed.BackColor = Color.LightGreen;
            else
                YHomed.BackColor = Color.Gray;

            if (bYMoving)
                YMoving.BackColor = Color.LightGreen;
            else
                YMoving.BackColor = Color.Gray;

            if (bYStopped)
                YStopped.BackColor = Color.LightGreen;
            else
                YStopped.BackColor = Color.Gray;

            if (bYError)
                YError.BackColor = Color.LightSalmon;
            else
                YError.BackColor = Color.Gray;

            // InitializeAxis does not read feedback, so right after a connect these boxes show the
            // last value read before it, which is 0 on the first connect. The timer replaces it on
            // its first tick.
            XFeedbackPos.Text = dXFeedbackPos.ToString();
            YFeedbackPos.Text = dYFeedbackPos.ToString();
        }

        /// <summary>
        /// Rebuilds both axes from the current name, drive type, unit type and root folder,
        /// connects, reads the drive's settings and I/O into the fields and the dialog, and starts
        /// polling. It is called from Connect_Click while not connected, including after a failed
        /// attempt.
        /// </summary>
        void InitializeAxis()
        {
            // Returns at once if a call is already in progress. The flag is cleared at the end of
            // the method.
            if (bInitial_flag) return;
            bInitial_flag = true;
            bConnect_flag = false;
            // Tears down any earlier connection and handles first, so a retry after a failure
            // starts from nothing. The handles are then zeroed, so an axis whose name is empty
            // stays Zero.
            API_Lib.CAPI.MPI_Disconnect();
            API_Lib.CAPI.MPI_DestroyAxis(g_Xaxis);
            API_Lib.CAPI.MPI_DestroyAxis(g_Yaxis);

            g_Xaxis = UIntPtr.Zero;
            g_Yaxis = UIntPtr.Zero;

            if (XAxisNameValid)
            {
                // The axis name is passed as a StringBuilder built from the box text.
                g_Xaxis = API_Lib.CAPI.MPI_CreateAxis(new StringBuilder(XAxisName.Text), XRotaryTypeSelected, XDriveTypeSelected, RootFolderSelected);
            }
            if (YAxisNameValid)
            {
                g_Yaxis = API_Lib.CAPI.MPI_CreateAxis(new StringBuilder(YAxisName.Text), YRotaryTypeSelected, YDriveTypeSelected, RootFolderSelected);
            }

            //Connect to run
            ComStatus.ForeColor = Color.Black;
            ComStatus.Text = "Connecting...";
            // Forces a repaint, so "Connecting..." is visible while the connect call runs on the
            // UI thread.
            this.Update();
            Int32 nErrorCode;

            // The FirstSetting checkbox, shown as "Select interface", decides the Boolean passed
            // to the connect call.
            if (FirstSetting.Checked)
                nErrorCode = API_Lib.CAPI.MPI_ConnectMegaulink(true);
            else
                nErrorCode = API_Lib.CAPI.MPI_ConnectMegaulink(false);

            // On success the name, drive and unit controls are locked, because the axes were
            // created from them and a change would not reach the drive until a reconnect.
            if (nErrorCode == API_Lib.CAPI.ERR_NO_ERROR)
            {
                ComStatus.Text = "Connected";
                ComStatus.ForeColor = Color.Red;
                message.AppendText("Connect success.\n");

                Connect.Text = "Disconnect";
                bConnect_flag = true;
                XAxisName.Enabled = false;
                XDriveType.Enabled = false;
                XRotType.Enabled = false;
                YAxisName.Enabled = false;
                YDriveType.Enabled = false;
                YRotType.Enabled = false;
            }
            else
            {
                // On failure the controls stay editable and the button keeps "Connect", so the
                // next click retries through this method. The error code is printed for the user
                // to look up.
                ComStatus.Text = "Fail";
                ComStatus.ForeColor = Color.Red;
                message.AppendText("Communication fail\n");
                message.AppendText(string.Format("Error code: {0}\nPlease refer to the error code table.\n", nErrorCode));
                Connect.Text = "Connect";
                bConnect_flag = false;
                XAxisName.Enabled = true;
                XDriveType.Enabled = true;
                XRotType.Enabled = true;
                YAxisName.Enabled = true;
                YDriveType.Enabled = true;
                YRotType.Enabled = true;
            }



            // These reads run whether or not the connect succeeded, with whatever handles were
            // created above.
            API_Lib.CAPI.MPI_GetVel(g_Xaxis, ref dXMaxVel);
            API_Lib.CAPI.MPI_GetAcc(g_Xaxis, ref dXAcc);
            API_Lib.CAPI.MPI_GetDec(g_Xaxis, ref dXDec);
            API_Lib.CAPI.MPI_GetSmoothTime(g_Xaxis, ref nXSmoothTime);
            API_Lib.CAPI.MPI_IsReady(g_Xaxis, ref bXReady);
            API_Lib.CAPI.MPI_IsHomed(g_Xaxis, ref bXHomed);
            API_Lib.CAPI.MPI_IsMoving(g_Xaxis, ref bXMoving);
            API_Lib.CAPI.MPI_IsStopped(g_Xaxis, ref bXStopped);
            API_Lib.CAPI.MPI_IsError(g_Xaxis, ref bXError);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 1, ref bXInput1);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 2, ref bXInput2);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 3, ref bXInput3);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 4, ref bXInput4);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 5, ref bXInput5);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 6, ref bXInput6);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 7, ref bXInput7);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 8, ref bXInput8);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 9, ref bXInput9);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 10, ref bXInput10);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 1, ref bXOutput1);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 2, ref bXOutput2);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 3, ref bXOutput3);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 4, ref bXOutput4);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 5, ref bXOutput5);

            API_Lib.CAPI.MPI_GetVel(g_Yaxis, ref dYMaxVel);
            API_Lib.CAPI.MPI_GetAcc(g_Yaxis, ref dYAcc);
            API_Lib.CAPI.MPI_GetDec(g_Yaxis, ref dYDec);
            API_Lib.CAPI.MPI_GetSmoothTime(g_Yaxis, ref nYSmoothTime);
            API_Lib.CAPI.MPI_IsReady(g_Yaxis, ref bYReady);
            API_Lib.CAPI.MPI_IsHomed(g_Yaxis, ref bYHomed);
            API_Lib.CAPI.MPI_IsMoving(g_Yaxis, ref bYMoving);
            API_Lib.CAPI.MPI_IsStopped(g_Yaxis, ref bYStopped);
            API_Lib.CAPI.MPI_IsError(g_Yaxis, ref bYError);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 1, ref bYInput1);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 2, ref bYInput2);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 3, ref bYInput3);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 4, ref bYInput4);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 5, ref bYInput5);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 6, ref bYInput6);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 7, ref bYInput7);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 8, ref bYInput8);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 9, ref bYInput9);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 10, ref bYInput10);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 1, ref bYOutput1);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 2, ref bYOutput2);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 3, ref bYOutput3);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 4, ref bYOutput4);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 5, ref bYOutput5);

            // Reflect attribute to dialog 
            XMaxVel.Text = dXMaxVel.ToString();
            // Assigning Text raises the TextChanged handlers when the text differs. They parse it
            // back and call MPI_SetVel, MPI_SetAcc and so on with the value just read, so the
            // drive ends with the same settings.
            XAcc.Text = dXAcc.ToString();
            XDec.Text = dXDec.ToString();
            XSmoothTime.Text = nXSmoothTime.ToString();
            YMaxVel.Text = dYMaxVel.ToString();
            YDec.Text = dYDec.ToString();
            YAcc.Text = dYAcc.ToString();
            YSmoothTime.Text = nYSmoothTime.ToString();
            // Setting Checked raises CheckedChanged when the state changes, which calls
            // MPI_SetOutput or MPI_ClearOutput and writes back the state that was just read.
            TriggerXO1.Checked = bXOutput1;
            TriggerXO2.Checked = bXOutput2;
            TriggerXO3.Checked = bXOutput3;
            TriggerXO4.Checked = bXOutput4;
            TriggerXO5.Checked = bXOutput5;
            TriggerYO1.Checked = bYOutput1;
            TriggerYO2.Checked = bYOutput2;
            TriggerYO3.Checked = bYOutput3;
            TriggerYO4.Checked = bYOutput4;
            TriggerYO5.Checked = bYOutput5;
            UpdateDriveStatus();

            // Start Monitor timer
            g_Monitor.Interval = 200;
            // With a 200 ms interval the drive is polled five times a second.
            g_Monitor.Start();

            // Clears the re-entry guard, so the next Connect click can run this method again.
            bInitial_flag = false;
        }
        /// <summary>
        /// Releases the connection and both axes, stops polling and unlocks the configuration
        /// controls for the next connect.
        /// </summary>
        void Disconnect()
        {
            API_Lib.CAPI.MPI_Disconnect();
            API_Lib.CAPI.MPI_DestroyAxis(g_Xaxis);
            API_Lib.CAPI.MPI_DestroyAxis(g_Yaxis);

            g_Xaxis = UIntPtr.Zero;
            g_Yaxis = UIntPtr.Zero;
            // The timer ticks on the UI thread, so no tick can run between the handle reset and
            // this Stop.
            g_Monitor.Stop();
            ComStatus.ForeColor = Color.Black;
            ComStatus.Text = "Not connected";
            Connect.Text = "Connect";
            bConnect_flag = false;
            XAxisName.Enabled = true;
            XDriveType.Enabled = true;
            XRotType.Enabled = true;
            YAxisName.Enabled = true;
            YDriveType.Enabled = true;
            YRotType.Enabled = true;
        }

        /// <summary>
        /// Drives output channel 1 of the X axis from the checkbox: checked sets the output and
        /// unchecked clears it. The X checkboxes follow the same pattern for channels 2 to 5.
        /// </summary>
        private void TriggerXO1_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerXO1.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Xaxis, 1);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Xaxis, 1);
            }
        }

        private void TriggerXO2_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerXO2.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Xaxis, 2);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Xaxis, 2);
            }
        }

        private void TriggerXO3_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerXO3.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Xaxis, 3);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Xaxis, 3);
            }
        }

        private void TriggerXO4_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerXO4.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Xaxis, 4);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Xaxis, 4);
            }
        }

        private void TriggerXO5_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerXO5.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Xaxis, 5);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Xaxis, 5);
            }
        }

        /// <summary>
        /// Same pattern for the Y axis: the checkbox number is the output channel passed to the
        /// call.
        /// </summary>
        private void TriggerYO1_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerYO1.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Yaxis, 1);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Yaxis, 1);
            }
        }

        private void TriggerYO2_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerYO2.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Yaxis, 2);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Yaxis, 2);
            }
        }

        private void TriggerYO3_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerYO3.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Yaxis, 3);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Yaxis, 3);
            }
        }

        private void TriggerYO4_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerYO4.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Yaxis, 4);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Yaxis, 4);
            }
        }

        private void TriggerYO5_CheckedChanged(object sender, EventArgs e)
        {
            if (TriggerYO5.Checked)
            {
                API_Lib.CAPI.MPI_SetOutput(g_Yaxis, 5);
            }
            else
            {
                API_Lib.CAPI.MPI_ClearOutput(g_Yaxis, 5);
            }
        }

        /// <summary>
        /// Only starts homing. The Homed and Moving indicators that the timer polls show its
        /// progress.
        /// </summary>
        private void btnXHoming_Click(object sender, EventArgs e)
        {
            //homing X-axis
            API_Lib.CAPI.MPI_StartHome(g_Xaxis);
        }

        private void btnYHoming_Click(object sender, EventArgs e)
        {
            //homing Y-axis
            API_Lib.CAPI.MPI_StartHome(g_Yaxis);
        }

        /// <summary>
        /// Double.Parse throws FormatException for partial input while typing, such as "" or "-".
        /// The message is logged and dXPosition1 keeps its previous value. For example, typing "-3"
        /// fails at "-" and then sets -3.
        /// </summary>
        private void XP1Pos_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXPosition1 = Double.Parse(XP1Pos.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same parsing rule for the P2 target of X.
        /// </summary>
        private void XP2Pos_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXPosition2 = Double.Parse(XP2Pos.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same parsing rule for the P1 target of Y.
        /// </summary>
        private void YP1Pos_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYPosition1 = Double.Parse(YP1Pos.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same parsing rule for the P2 target of Y.
        /// </summary>
        private void YP2Pos_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYPosition2 = Double.Parse(YP2Pos.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Stores the step size that both X relative buttons use; the sign is applied by the
        /// button, not here.
        /// </summary>
        private void XRelative_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXRelative = Double.Parse(XRelative.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Stores the step size that both Y relative buttons use.
        /// </summary>
        private void YRelative_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYRelative = Double.Parse(YRelative.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Stores the value passed to both X jog calls.
        /// </summary>
        private void XJog_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXJog = Double.Parse(XJog.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Stores the value passed to both Y jog calls.
        /// </summary>
        private void YJog_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYJog = Double.Parse(YJog.Text);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Runs on every keystroke and sends each value that parses straight to the drive. For
        /// example, typing "15" calls MPI_SetVel with 1 and then with 15.
        /// </summary>
        private void XMaxVel_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXMaxVel = Double.Parse(XMaxVel.Text);
                API_Lib.CAPI.MPI_SetVel(g_Xaxis, dXMaxVel);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same per-keystroke parse and push for the Y velocity.
        /// </summary>
        private void YMaxVel_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYMaxVel = Double.Parse(YMaxVel.Text);
                API_Lib.CAPI.MPI_SetVel(g_Yaxis, dYMaxVel);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same per-keystroke parse and push for the X acceleration.
        /// </summary>
        private void XAcc_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXAcc = Double.Parse(XAcc.Text);
                API_Lib.CAPI.MPI_SetAcc(g_Xaxis, dXAcc);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same per-keystroke parse and push for the Y acceleration.
        /// </summary>
        private void YAcc_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYAcc = Double.Parse(YAcc.Text);
                API_Lib.CAPI.MPI_SetAcc(g_Yaxis, dYAcc);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same per-keystroke parse and push for the X deceleration.
        /// </summary>
        private void XDec_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dXDec = Double.Parse(XDec.Text);
                API_Lib.CAPI.MPI_SetDec(g_Xaxis, dXDec);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same per-keystroke parse and push for the Y deceleration.
        /// </summary>
        private void YDec_TextChanged(object sender, EventArgs e)
        {
            try
            {
                dYDec = Double.Parse(YDec.Text);
                API_Lib.CAPI.MPI_SetDec(g_Yaxis, dYDec);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Int32.Parse rejects fractional text, so "2.5" is logged and the drive keeps its previous
        /// smoothing time.
        /// </summary>
        private void XSmoothTime_TextChanged(object sender, EventArgs e)
        {
            try
            {
                nXSmoothTime = Int32.Parse(XSmoothTime.Text);
                API_Lib.CAPI.MPI_SetSmoothTime(g_Xaxis, nXSmoothTime);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// Same integer parse and push for the Y smoothing time.
        /// </summary>
        private void YSmoothTime_TextChanged(object sender, EventArgs e)
        {
            try
            {
                nYSmoothTime = Int32.Parse(YSmoothTime.Text);
                API_Lib.CAPI.MPI_SetSmoothTime(g_Yaxis, nYSmoothTime);
            }
            catch (FormatException ex)
            {
                message.AppendText(ex.Message);
            }
        }

        /// <summary>
        /// A single button toggles the connection, and bConnect_flag decides the direction. That
        /// flag is true only after a successful connect.
        /// </summary>
        private void Connect_Click(object sender, EventArgs e)
        {
            if (bConnect_flag != true)
            {
                InitializeAxis();
            }
            else
            {
                Disconnect();
            }
        }

        /// <summary>
        /// Releases the drive, then saves the settings. The data bindings update Settings.Default
        /// on every edit, so Save stores each bound box's current text.
        /// </summary>
        private void Form1_FormClosing(object sender, FormClosingEventArgs e)
        {
            API_Lib.CAPI.MPI_Disconnect();
            API_Lib.CAPI.MPI_DestroyAxis(g_Xaxis);
            API_Lib.CAPI.MPI_DestroyAxis(g_Yaxis);
            Properties.Settings.Default.Save();
        }

        /// <summary>
        /// Runs every 200 ms from a connect attempt until Disconnect. It refreshes the status, I/O
        /// and position fields and repaints the indicators. The output checkboxes are not updated
        /// here, so each shows the last click or the value read at connect.
        /// </summary>
        void TimerProcessor(Object myObject, EventArgs myEventArgs)
        {
            // Update parameter and reflect value to dialog
            API_Lib.CAPI.MPI_IsReady(g_Xaxis, ref bXReady);
            API_Lib.CAPI.MPI_IsHomed(g_Xaxis, ref bXHomed);
            API_Lib.CAPI.MPI_IsMoving(g_Xaxis, ref bXMoving);
            API_Lib.CAPI.MPI_IsStopped(g_Xaxis, ref bXStopped);
            API_Lib.CAPI.MPI_IsError(g_Xaxis, ref bXError);
            API_Lib.CAPI.MPI_IsReady(g_Yaxis, ref bYReady);
            API_Lib.CAPI.MPI_IsHomed(g_Yaxis, ref bYHomed);
            API_Lib.CAPI.MPI_IsMoving(g_Yaxis, ref bYMoving);
            API_Lib.CAPI.MPI_IsStopped(g_Yaxis, ref bYStopped);
            API_Lib.CAPI.MPI_IsError(g_Yaxis, ref bYError);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 1, ref bXInput1);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 2, ref bXInput2);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 3, ref bXInput3);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 4, ref bXInput4);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 5, ref bXInput5);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 6, ref bXInput6);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 7, ref bXInput7);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 8, ref bXInput8);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 9, ref bXInput9);
            API_Lib.CAPI.MPI_GetInputStatus(g_Xaxis, 10, ref bXInput10);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 1, ref bXOutput1);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 2, ref bXOutput2);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 3, ref bXOutput3);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 4, ref bXOutput4);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Xaxis, 5, ref bXOutput5);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 1, ref bYInput1);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 2, ref bYInput2);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 3, ref bYInput3);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 4, ref bYInput4);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 5, ref bYInput5);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 6, ref bYInput6);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 7, ref bYInput7);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 8, ref bYInput8);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 9, ref bYInput9);
            API_Lib.CAPI.MPI_GetInputStatus(g_Yaxis, 10, ref bYInput10);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 1, ref bYOutput1);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 2, ref bYOutput2);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 3, ref bYOutput3);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 4, ref bYOutput4);
            API_Lib.CAPI.MPI_GetOutputStatus(g_Yaxis, 5, ref bYOutput5);

            // Feedback is read after the flags and rounded to two decimals for display, so a
            // reading of 12.3456 is shown as 12.35.
            API_Lib.CAPI.MPI_GetFeedbackPos(g_Xaxis, ref dXFeedbackPos);
            API_Lib.CAPI.MPI_GetFeedbackPos(g_Yaxis, ref dYFeedbackPos);
            dXFeedbackPos = Math.Round(dXFeedbackPos, 2);
            dYFeedbackPos = Math.Round(dYFeedbackPos, 2);
            UpdateDriveStatus();
        }

        /// <summary>
        /// Moves both axes to P1 (p1 true) or P2 (p1 false) so that they finish together. The axis
        /// with the longer travel gets the full profile and the other a scaled one. It is called
        /// from the X To buttons while sync is on.
        /// </summary>
        void MoveSync(bool p1)
        {

            // Reads fresh positions from the drive instead of using the timer's rounded ones, so
            // the distances use the unrounded feedback.
            API_Lib.CAPI.MPI_GetFeedbackPos(g_Xaxis, ref dXFeedbackPos);
            API_Lib.CAPI.MPI_GetFeedbackPos(g_Yaxis, ref dYFeedbackPos);
            double dXDistance, dYDistance, percent;
            if (p1)
            {
                dXDistance = Math.Abs(dXFeedbackPos - dXPosition1);
                dYDistance = Math.Abs(dYFeedbackPos - dYPosition1);
                // percent is the shorter distance over the longer, so it lies between 0 and 1. For
                // example, if X travels 100 and Y travels 40, percent is 0.4, and Y runs at 0.4 ×
                // velocity with 0.4 × acc and dec. Scaling speed and ramp rates by the same factor
                // keeps each ramp's duration (velocity / acceleration) the same, so both profiles
                // take the same time. Equal distances give 1, and so do two zero distances.
                if (dXDistance > dYDistance)
                    percent = dYDistance / dXDistance;
                else percent = dYDistance > 0 ? (dXDistance / dYDistance) : 1;
                // The longer axis is sent the unscaled values and the shorter one the values
                // multiplied by percent.
                if (dXDistance > dYDistance)
                {
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Xaxis, dXPosition1, dXMaxVel, dXAcc, dXDec);
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Yaxis, dYPosition1, dXMaxVel * percent, dXAcc * percent, dXDec * percent);
                }
                else
                {
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Xaxis, dXPosition1, dXMaxVel * percent, dXAcc * percent, dXDec * percent);
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Yaxis, dYPosition1, dXMaxVel, dXAcc, dXDec);
                }
            }
            else
            {
                // Same distance and ratio computation as the P1 branch, measured to the P2
                // targets.
                dXDistance = Math.Abs(dXFeedbackPos - dXPosition2);
                dYDistance = Math.Abs(dYFeedbackPos - dYPosition2);
                if (dXDistance > dYDistance)
                    percent = dYDistance / dXDistance;
                else percent = dYDistance > 0 ? (dXDistance / dYDistance) : 1;
                if (dXDistance > dYDistance)
                {

                    API_Lib.CAPI.MPI_MoveAbsolute(g_Xaxis, dXPosition2, dXMaxVel, dXAcc, dXDec);
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Yaxis, dYPosition2, dXMaxVel * percent, dXAcc * percent, dXDec * percent);
                }
                else
                {
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Xaxis, dXPosition2, dXMaxVel * percent, dXAcc * percent, dXDec * percent);
                    API_Lib.CAPI.MPI_MoveAbsolute(g_Yaxis, dYPosition2, dXMaxVel, dXAcc, dXDec);
                }
            }

        }

        /// <summary>
        /// With sync on, the Y To P1/P2 buttons are disabled, because the X buttons now move both
        /// axes. The relative, jog and stop buttons stay per axis.
        /// </summary>
        private void sync_CheckedChanged(object sender, EventArgs e)
        {
            if (sync.Checked)
            {
                g_bSync = true;
                YToP1.Enabled = false;
                YToP2.Enabled = false;
            }
            else
            {
                g_bSync = false;
                YToP1.Enabled = true;
                YToP2.Enabled = true;
            }
        }

        /// <summary>
        /// Keeps XAxisNameValid in step with the box, so the next connect skips the X axis when the
        /// name is empty.
        /// </summary>
        private void XAxisName_TextChanged(object sender, EventArgs e)
        {
            if (XAxisName.Text.Length != 0)
            {
                XAxisNameValid = true;
            }
            else
            {
                XAxisNameValid = false;
            }

        }

        /// <summary>
        /// Same rule for the Y name.
        /// </summary>
        private void YAxisName_TextChanged(object sender, EventArgs e)
        {
            if (YAxisName.Text.Length != 0)
            {
                YAxisNameValid = true;
            }
            else
            {
                YAxisNameValid = false;
            }

        }

        /// <summary>
        /// Logs the error code when servo-on fails; success prints nothing.
        /// </summary>
        private void XServoOn_Click(object sender, EventArgs e)
        {
            Int32 nErrorCode = API_Lib.CAPI.MPI_ServoOn(g_Xaxis);
            if (nErrorCode != API_Lib.CAPI.ERR_NO_ERROR)
            {
                message.AppendText(string.Format("Error code: {0}\nPlease refer to the error code table.\n", nErrorCode));
            }
        }

        /// <summary>
        /// The return value is not checked, so a failure is not reported.
        /// </summary>
        private void XServoOff_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_ServoOff(g_Xaxis);
        }

        /// <summary>
        /// Same error reporting as XServoOn_Click, for the Y axis.
        /// </summary>
        private void YServoOn_Click(object sender, EventArgs e)
        {
            Int32 nErrorCode = API_Lib.CAPI.MPI_ServoOn(g_Yaxis);
            if (nErrorCode != API_Lib.CAPI.ERR_NO_ERROR)
            {
                message.AppendText(string.Format("Error code: {0}\nPlease refer to the error code table.\n", nErrorCode));
            }
        }

        /// <summary>
        /// Same as XServoOff_Click for the Y axis.
        /// </summary>
        private void YServoOff_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_ServoOff(g_Yaxis);
        }

        /// <summary>
        /// Casts the selected index to the drive enum, which relies on DriveType following the enum
        /// order. The value is used at the next connect.
        /// </summary>
        private void XDriveType_SelectedIndexChanged(object sender, EventArgs e)
        {
            XDriveTypeSelected = (API_Lib.CAPI.ENUM_DRIVE_TYPE)XDriveType.SelectedIndex;
            XDriveType.Text = XDriveType.SelectedText;
        }

        private void YDriveType_SelectedIndexChanged(object sender, EventArgs e)
        {
            YDriveTypeSelected = (API_Lib.CAPI.ENUM_DRIVE_TYPE)YDriveType.SelectedIndex;
            YDriveType.Text = YDriveType.SelectedText;
        }

        /// <summary>
        /// Casts the index to the unit enum, then rewrites the unit text of every X label. For
        /// example, Rotary turns "mm/s^2" into "deg/s^2", and Linear turns it back. The replacement
        /// does nothing when the text already matches, so choosing the same type twice does no
        /// harm.
        /// </summary>
        private void XRotType_SelectedIndexChanged(object sender, EventArgs e)
        {
            XRotaryTypeSelected = (API_Lib.CAPI.ENUM_UNIT_TYPE)XRotType.SelectedIndex;
            XRotType.Text = XRotType.SelectedText;
            if (XRotaryTypeSelected == API_Lib.CAPI.ENUM_UNIT_TYPE.eUT_ROTARY)
            {
                if (labelx != null)
                {
                    for (int i = 0; i < 9; i++)
                    {
                        labelx[i].Text = labelx[i].Text.Replace("mm", "deg");
                    }
                }
            }
            else
            {
                if (labelx != null)
                {
                    for (int i = 0; i < 9; i++)
                    {
                        labelx[i].Text = labelx[i].Text.Replace("deg", "mm");
                    }
                }
            }
        }

        /// <summary>
        /// Same handling as XRotType_SelectedIndexChanged, applied to the Y labels.
        /// </summary>
        private void YRotType_SelectedIndexChanged(object sender, EventArgs e)
        {
            YRotaryTypeSelected = (API_Lib.CAPI.ENUM_UNIT_TYPE)YRotType.SelectedIndex;
            YRotType.Text = YRotType.SelectedText;
            if (YRotaryTypeSelected == API_Lib.CAPI.ENUM_UNIT_TYPE.eUT_ROTARY)
            {
                if (labely != null)
                {
                    for (int i = 0; i < 9; i++)
                    {
                        labely[i].Text = labely[i].Text.Replace("mm", "deg");
                    }
                }
            }
            else
            {
                if (labely != null)
                {
                    for (int i = 0; i < 9; i++)
                    {
                        labely[i].Text = labely[i].Text.Replace("deg", "mm");
                    }
                }
            }
        }

        /// <summary>
        /// With sync on, this moves both axes to their P1 targets; otherwise it moves only X,
        /// passing 0 for velocity, acceleration and deceleration.
        /// </summary>
        private void XToP1_Click(object sender, EventArgs e)
        {
            if (g_bSync)
            {
                MoveSync(true);
            }
            else
            {
                API_Lib.CAPI.MPI_MoveAbsolute(g_Xaxis, dXPosition1, 0, 0, 0);
            }
        }

        /// <summary>
        /// Same as XToP1_Click, but for the P2 targets.
        /// </summary>
        private void XToP2_Click(object sender, EventArgs e)
        {
            if (g_bSync)
            {
                MoveSync(false);
            }
            else
            {
                API_Lib.CAPI.MPI_MoveAbsolute(g_Xaxis, dXPosition2, 0, 0, 0);
            }
        }

        /// <summary>
        /// Reachable only with sync off, because sync_CheckedChanged disables this button while
        /// sync is on.
        /// </summary>
        private void YToP1_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_MoveAbsolute(g_Yaxis, dYPosition1, 0, 0, 0);
        }

        /// <summary>
        /// Same as YToP1_Click, but for the P2 target.
        /// </summary>
        private void YToP2_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_MoveAbsolute(g_Yaxis, dYPosition2, 0, 0, 0);
        }

        /// <summary>
        /// Negates the cached step, so a value of 5 sends -5.
        /// </summary>
        private void XRelativeNeg_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_MoveRelative(g_Xaxis, -dXRelative, 0, 0, 0);
        }

        /// <summary>
        /// Sends the cached step unchanged.
        /// </summary>
        private void XRelativePos_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_MoveRelative(g_Xaxis, dXRelative, 0, 0, 0);
        }

        /// <summary>
        /// Negates the cached Y step, as XRelativeNeg_Click does for X.
        /// </summary>
        private void YRelativeNeg_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_MoveRelative(g_Yaxis, -dYRelative, 0, 0, 0);
        }

        /// <summary>
        /// Sends the cached Y step unchanged.
        /// </summary>
        private void YRelativePos_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_MoveRelative(g_Yaxis, dYRelative, 0, 0, 0);
        }

        /// <summary>
        /// Passes the cached jog value; the call chosen sets the direction.
        /// </summary>
        private void XJogNeg_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_JogNegative(g_Xaxis, dXJog);
        }

        /// <summary>
        /// Same cached jog value, positive direction.
        /// </summary>
        private void XJogPos_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_JogPositive(g_Xaxis, dXJog);
        }

        /// <summary>
        /// Same as XJogNeg_Click for the Y axis.
        /// </summary>
        private void YJogNeg_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_JogNegative(g_Yaxis, dYJog);
        }

        /// <summary>
        /// Same as XJogPos_Click for the Y axis.
        /// </summary>
        private void YJogPos_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_JogPositive(g_Yaxis, dYJog);
        }

        /// <summary>
        /// Stops X only; in a synchronized move, Y keeps going unless it is stopped too.
        /// </summary>
        private void XStop_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_StopMotion(g_Xaxis);
        }

        /// <summary>
        /// Stops Y only.
        /// </summary>
        private void YStop_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_StopMotion(g_Yaxis);
        }

        /// <summary>
        /// Resets the X drive. The Error indicator shows the result on the next timer tick.
        /// </summary>
        private void XReset_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_ResetDrive(g_Xaxis);
        }

        /// <summary>
        /// Resets the Y drive. The Error indicator shows the result on the next timer tick.
        /// </summary>
        private void YReset_Click(object sender, EventArgs e)
        {
            API_Lib.CAPI.MPI_ResetDrive(g_Yaxis);
        }

        /// <summary>
        /// Both radio handlers fire on a switch, one for the button being cleared and one for the
        /// button being checked. The Checked test lets only the newly checked one write. The
        /// designer checks radioButton1 before it attaches this handler, so the field changes only
        /// when the user picks a folder.
        /// </summary>
        private void radioButton1_CheckedChanged(object sender, EventArgs e)
        {
            if (radioButton1.Checked)
            {
                RootFolderSelected = API_Lib.CAPI.ENUM_ROOT_FOLDER.eC_SOLVEVIK;
            }
        }
        /// <summary>
        /// Same rule for the second root folder choice.
        /// </summary>
        private void radioButton2_CheckedChanged(object sender, EventArgs e)
        {
            if (radioButton2.Checked)
            {
                RootFolderSelected = API_Lib.CAPI.ENUM_ROOT_FOLDER.eC_THUNDER;
            }
        }
    }

}
