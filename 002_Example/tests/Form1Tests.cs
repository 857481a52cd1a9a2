/*
 * xUnit tests that drive Form1 through its controls by name: they click buttons, type into boxes
 * and pump the message loop so the form's timer can repaint its indicators. Each test's
 * constructor deletes saved settings and opens a new form, and Dispose closes it and clears
 * AXIS_INPUTS_X. Helpers read control text, test for a green background, wait up to fifteen
 * seconds for a condition, and read the form's private axis handles by reflection. Tests pass
 * those handles to CAPI calls to check what the axis holds.
 */
using System;
using System.Configuration;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using API_Lib;
using Xunit;

namespace Example.Tests
{
    /// <summary>
    /// Drives Form1 as a user would, on the Axis stand-in. Each test starts from no saved
    /// settings with its own form and closes it, which disconnects and destroys its axes.
    /// </summary>
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// Reached by reflection because the class is internal; this is the same Default instance
        /// the form binds to, so values assigned here reach a form started afterwards.
        /// </summary>
        static readonly ApplicationSettingsBase Settings = (ApplicationSettingsBase)typeof(Form1).Assembly
            .GetType("Example.Properties.Settings").GetProperty("Default").GetValue(null);

        Form1 form;

        public Form1Tests()
        {
            ForgetSavedSettings();
            Start();
        }

        public void Dispose()
        {
            // Some tests close the form themselves, so only a form still alive is closed here.
            if (!form.IsDisposed) form.Close();
            // Clears the variable one test sets, so it does not carry over into later tests.
            Environment.SetEnvironmentVariable("AXIS_INPUTS_X", null);
        }

        /// <summary>
        /// Deletes what earlier tests saved, as on a new user's machine, so the settings come
        /// back at their defaults without being assigned.
        /// </summary>
        static void ForgetSavedSettings()
        {
            // The search goes one folder deep under local application data and deletes each folder
            // named Example.Tests_*, where the test host's user.config is kept.
            string store = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData);
            if (Directory.Exists(store))
                foreach (string dir in Directory.GetDirectories(store).SelectMany(d => Directory.GetDirectories(d, "Example.Tests_*")))
                    Directory.Delete(dir, true);
            // Reload drops the cached values, so the shared instance falls back to the defaults.
            Settings.Reload();
        }

        void Start()
        {
            form = new Form1();
            form.Show();
            // Pumping after Show lets the monitor timer tick at least once before a test reads the
            // indicators.
            Pump();
        }

        /// <summary>
        /// Searches nested controls too; if no control has the name, indexing [0] throws and the
        /// test fails.
        /// </summary>
        T Find<T>(string name) where T : Control => (T)form.Controls.Find(name, true)[0];

        string Text(string name) => Find<Control>(name).Text;

        /// <summary>
        /// Setting Text raises TextChanged at once, so the tests read the log right after typing,
        /// with no pump.
        /// </summary>
        void Type(string name, string text) => Find<TextBox>(name).Text = text;

        /// <summary>
        /// Green is the only colour treated as lit; gray or any other colour counts as off.
        /// </summary>
        bool Green(string name) => Find<Control>(name).BackColor == Color.LightGreen;

        string Log => Text("message");

        void Click(string name)
        {
            Find<Button>(name).PerformClick();
            Pump();
        }

        /// <summary>Pumps messages, so the monitor timer ticks, for about the given time.</summary>
        static void Pump(int ms = 250)
        {
            // The do loop runs at least once even for ms of zero; the sleep keeps the loop from
            // spinning the processor.
            var until = DateTime.Now.AddMilliseconds(ms);
            do
            {
                Application.DoEvents();
                Thread.Sleep(5);
            } while (DateTime.Now < until);
        }

        static void WaitFor(Func<bool> condition)
        {
            var deadline = DateTime.Now.AddSeconds(15);
            while (!condition())
            {
                // Fails with "timed out" once fifteen seconds pass without the condition holding.
                Assert.True(DateTime.Now < deadline, "timed out");
                Pump(20);
            }
            // A further 250 ms of pumping lets the indicators settle before the test reads the
            // next value.
            Pump();
        }

        void Connect()
        {
            Click("Connect");
            Assert.Equal("Connected", Text("ComStatus"));
        }

        void ServoOn(string axis)
        {
            Click(axis + "ServoOn");
            WaitFor(() => Green(axis + "Ready"));
        }

        /// <summary>
        /// The value is unboxed to UIntPtr, which is UIntPtr.Zero for an axis that was never
        /// created.
        /// </summary>
        UIntPtr Handle(string field) => (UIntPtr)typeof(Form1)
            .GetField(field, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);

        [Fact]
        public void Start_FillsListsAndRestoresSettings()
        {
            // The first form has already loaded the defaults, so it is closed and the settings are
            // changed before a second form is started.
            form.Close();
            Settings["XRotaryType"] = "Rotary";
            Settings["XAxisName"] = "Q";
            Settings["XP1"] = "4";
            Start();
            Assert.Equal(5, Find<ComboBox>("XDriveType").Items.Count);
            Assert.Equal("D1", Text("XDriveType"));
            Assert.Equal("Rotary", Text("XRotType"));
            Assert.Equal("Linear", Text("YRotType"));
            Assert.Equal("Q", Text("XAxisName"));
            Assert.Equal("4", Text("XP1Pos"));
            // label1 and label23 belong to X, now Rotary, so they read deg and deg/s, while Y's
            // label37 stays mm.
            Assert.Equal("deg", Text("label1"));
            Assert.Equal("deg/s", Text("label23"));
            Assert.Equal("mm", Text("label37"));
        }

        [Fact]
        public void UnitType_RelabelsUnitLabels()
        {
            // Index 0 selects the rotary units and index 1 the linear ones, as the two asserts
            // show.
            Find<ComboBox>("YRotType").SelectedIndex = 0;
            Assert.Equal(new[] { "deg", "deg/s", "deg/s^2", "ms" }, new[] { "label37", "label14", "label40", "label80" }.Select(Text));
            Find<ComboBox>("YRotType").SelectedIndex = 1;
            Assert.Equal(new[] { "mm", "mm/s", "mm/s^2", "ms" }, new[] { "label37", "label14", "label40", "label80" }.Select(Text));
        }

        [Fact]
        public void Connect_LocksBoxesAndReadsDrives_DisconnectUnlocks()
        {
            Connect();
            Assert.Contains("Connect success.", Log);
            Assert.Equal("Disconnect", Text("Connect"));
            Assert.False(Find<Control>("XAxisName").Enabled);
            Assert.False(Find<Control>("YRotType").Enabled);
            // These are the values read back from the drive on connecting: velocity 100,
            // acceleration and deceleration 1000, smoothing time 0.
            Assert.Equal(new[] { "100", "1000", "1000", "0" }, new[] { "XMaxVel", "XAcc", "XDec", "XSmoothTime" }.Select(Text));
            WaitFor(() => Green("XStopped") && Green("YStopped"));
            Click("Connect");
            Assert.Equal("Connect", Text("Connect"));
            Assert.True(Find<Control>("XAxisName").Enabled);
            Assert.True(Find<Control>("YDriveType").Enabled);
        }

        [Fact]
        public void Connect_WithoutNamesFails_EmptyNameLeavesAxisOut()
        {
            // With both names empty, connecting fails with ERR_NO_SLAVE and the boxes stay
            // editable.
            Type("XAxisName", "");
            Type("YAxisName", "");
            Click("Connect");
            Assert.Equal("Fail", Text("ComStatus"));
            Assert.Contains("Error code: " + CAPI.ERR_NO_SLAVE, Log);
            Assert.True(Find<Control>("XAxisName").Enabled);
            // With only Y named, one slave connects and the X handle stays zero.
            Type("YAxisName", "Y");
            Connect();
            int amount = 0;
            CAPI.MPI_GetSlaveAmount(ref amount);
            Assert.Equal(1, amount);
            Assert.Equal(UIntPtr.Zero, Handle("g_Xaxis"));
        }

        [Fact]
        public void Servo_OnAndOff_RefusalShowsErrorCode()
        {
            Connect();
            ServoOn("X");
            Click("XServoOff");
            WaitFor(() => !Green("XReady"));
            ServoOn("Y");
            // After disconnecting, Y's handle no longer names an axis, so a servo-on reports
            // ERR_NO_OBJECT.
            Click("Connect");
            Click("YServoOn");
            Assert.Contains("Error code: " + CAPI.ERR_NO_OBJECT, Log);
        }

        [Fact]
        public void Home_RunsToZero()
        {
            Connect();
            ServoOn("X");
            // X is moved out to 5 first, so homing has a distance to cover back to 0.
            Type("XRelative", "5");
            Click("XRelativePos");
            WaitFor(() => Text("XFeedbackPos") == "5");
            Click("XHome");
            WaitFor(() => Green("XHomed") && Text("XFeedbackPos") == "0");
        }

        [Fact]
        public void ToP1AndP2_MoveToTheEnteredPositions()
        {
            Connect();
            ServoOn("X");
            ServoOn("Y");
            Type("XP1Pos", "3");
            Type("XP2Pos", "-2");
            Type("YP2Pos", "6");
            Click("XToP1");
            WaitFor(() => Text("XFeedbackPos") == "3");
            Click("XToP2");
            WaitFor(() => Text("XFeedbackPos") == "-2");
            Click("YToP2");
            WaitFor(() => Text("YFeedbackPos") == "6");
        }

        [Fact]
        public void Sync_MovesBothAxesToArriveTogether()
        {
            Connect();
            ServoOn("X");
            ServoOn("Y");
            Find<CheckBox>("sync").Checked = true;
            // Checking sync disables Y's own move buttons, which come back when it is cleared.
            Assert.False(Find<Control>("YToP1").Enabled);
            Type("XP1Pos", "100");
            Type("YP1Pos", "25");
            Click("XToP1");
            Assert.True(Green("XMoving") && Green("YMoving"));
            double x = double.Parse(Text("XFeedbackPos")), y = double.Parse(Text("YFeedbackPos"));
            Assert.InRange(x, 1, 99);
            // X goes 0→100 and Y goes 0→25, so to arrive together Y stays near a quarter of X; for
            // example, x = 40 needs y within 9.5 to 10.5.
            Assert.InRange(y, x / 4 - 0.5, x / 4 + 0.5);
            WaitFor(() => Text("XFeedbackPos") == "100" && Text("YFeedbackPos") == "25");
            Find<CheckBox>("sync").Checked = false;
            Assert.True(Find<Control>("YToP2").Enabled);
        }

        [Fact]
        public void Relative_MovesByTheEntryBothWays()
        {
            Connect();
            ServoOn("Y");
            Type("YRelative", "4");
            Click("YRelativePos");
            WaitFor(() => Text("YFeedbackPos") == "4");
            Type("YRelative", "1.5");
            // The negative move subtracts the entry: 4 − 1.5 leaves 2.5.
            Click("YRelativeNeg");
            WaitFor(() => Text("YFeedbackPos") == "2.5");
        }

        [Fact]
        public void Jog_MovesBothWays_StopHalts()
        {
            Connect();
            ServoOn("X");
            ServoOn("Y");
            Type("XJog", "50");
            Click("XJogPos");
            // Passing 5 shows the positive jog is running before it is reversed below zero.
            WaitFor(() => Green("XMoving") && double.Parse(Text("XFeedbackPos")) > 5);
            Click("XJogNeg");
            WaitFor(() => double.Parse(Text("XFeedbackPos")) < 0);
            Click("XStop");
            WaitFor(() => Green("XStopped"));
            Type("YJog", "50");
            Click("YJogPos");
            WaitFor(() => Green("YMoving"));
            Click("YStop");
            WaitFor(() => Green("YStopped"));
            string stoppedAt = Text("YFeedbackPos");
            Pump(400);
            // An unchanged position 400 ms later shows the stop really halted Y.
            Assert.Equal(stoppedAt, Text("YFeedbackPos"));
        }

        [Fact]
        public void Reset_TakesDriveOutOfReady()
        {
            Connect();
            ServoOn("X");
            ServoOn("Y");
            Click("XReset");
            Click("YReset");
            WaitFor(() => !Green("XReady") && !Green("YReady"));
        }

        [Fact]
        public void ParameterBoxes_SetTheAxis_BadEntryKeepsValue()
        {
            Connect();
            Type("YMaxVel", "50");
            Type("YAcc", "60");
            Type("YDec", "70");
            Type("YSmoothTime", "8");
            double vel = 0, acc = 0, dec = 0;
            int smooth = 0;
            CAPI.MPI_GetVel(Handle("g_Yaxis"), ref vel);
            CAPI.MPI_GetAcc(Handle("g_Yaxis"), ref acc);
            CAPI.MPI_GetDec(Handle("g_Yaxis"), ref dec);
            CAPI.MPI_GetSmoothTime(Handle("g_Yaxis"), ref smooth);
            // Each typed value reaches the axis at once and is read back through CAPI.
            Assert.Equal(new[] { 50.0, 60, 70, 8 }, new[] { vel, acc, dec, smooth });
            int logged = Log.Length;
            Type("XMaxVel", "fast");
            Assert.True(Log.Length > logged);
            CAPI.MPI_GetVel(Handle("g_Xaxis"), ref vel);
            // "fast" is not a number; it is logged and the velocity read on connecting, 100, is
            // kept.
            Assert.Equal(100, vel);
        }

        [Fact]
        public void OutputCheckBoxes_SetAndClearOutputs()
        {
            Connect();
            Find<CheckBox>("TriggerXO3").Checked = true;
            Find<CheckBox>("TriggerYO5").Checked = true;
            WaitFor(() => Green("XO3") && Green("YO5"));
            Assert.False(Green("XO2"));
            Find<CheckBox>("TriggerXO3").Checked = false;
            WaitFor(() => !Green("XO3"));
        }

        [Fact]
        public void Monitor_PaintsStatusInputsAndPosition()
        {
            // Set before connecting; the test expects X inputs 2 and 10 lit, and X input 1 and Y
            // input 2 dark.
            Environment.SetEnvironmentVariable("AXIS_INPUTS_X", "2,10");
            Connect();
            WaitFor(() => Green("XI2") && Green("XI10") && Green("XStopped"));
            Assert.False(Green("XI1") || Green("YI2") || Green("XMoving") || Green("XHomed"));
            // A clear error shows gray, not green.
            Assert.Equal(Color.Gray, Find<Control>("XError").BackColor);
            Assert.Equal("0", Text("XFeedbackPos"));
        }

        [Fact]
        public void BadNumberInMotionBox_IsLoggedAndPreviousValueKept()
        {
            Connect();
            ServoOn("X");
            Type("XP1Pos", "3");
            int logged = Log.Length;
            Type("XP1Pos", "three");
            Assert.True(Log.Length > logged);
            Click("XToP1");
            // The rejected "three" leaves 3 in place, so the move still ends at 3.
            WaitFor(() => Text("XFeedbackPos") == "3");
        }

        [Fact]
        public void Closing_DisconnectsDestroysAxesAndSavesSettings()
        {
            Connect();
            Type("XP1Pos", "7");
            Type("YJog", "-");
            form.Close();
            int state = -1;
            CAPI.MPI_GetComSuccess(ref state);
            // A state of 0 means the close disconnected the communication.
            Assert.Equal(0, state);
            Assert.Equal(CAPI.ERR_NO_SLAVE, CAPI.MPI_ConnectMegaulink(true));
            // Reload reads back what the close saved, so the new form shows the saved values and
            // not ones cached in memory.
            Settings.Reload();
            Start();
            Assert.Equal("7", Text("XP1Pos"));
            Assert.Equal("0", Text("XP2Pos"));
            Assert.Equal("X", Text("XAxisName"));
            // The lone "-" is not a number but was saved and restored as typed.
            Assert.Equal("-", Text("YJog"));
        }
    }
}
