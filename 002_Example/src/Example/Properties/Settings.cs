/*
 * Holds fourteen user-scoped string settings, seven for each of the X and Y axes, each with a
 * default taken from its DefaultSettingValue attribute. One synchronized instance is shared
 * through Default. Before a save, every property is reassigned to itself, so each one is written
 * even when it still holds its default.
 */
namespace Example.Properties
{
    /// <summary>
    /// The boxes of Form1 bind to these user-scoped settings; Form1_FormClosing saves them.
    /// </summary>
    internal sealed class Settings : global::System.Configuration.ApplicationSettingsBase
    {
        /// <summary>
        /// Created once when the type is first used; Synchronized wraps it so the indexer can be
        /// used from more than one thread.
        /// </summary>
        private static Settings defaultInstance = (Settings)Synchronized(new Settings());

        public static Settings Default
        {
            get { return defaultInstance; }
        }

        /// <summary>
        /// Mono's settings provider saves a setting that still holds its default value as empty, so
        /// each setting is assigned its own value first.
        /// </summary>
        protected override void OnSettingsSaving(object sender, global::System.ComponentModel.CancelEventArgs e)
        {
            foreach (global::System.Configuration.SettingsProperty property in Properties)
                this[property.Name] = this[property.Name];
            // The base call comes after the reassignment, so a SettingsSaving handler sees every
            // value already assigned and can still cancel the save through e.
            base.OnSettingsSaving(sender, e);
        }

        /// <summary>
        /// The indexer key must match the property name exactly; a misspelled key throws
        /// SettingsPropertyNotFoundException when the property is read or written.
        /// </summary>
        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("X")]
        public string XAxisName
        {
            get { return (string)this["XAxisName"]; }
            set { this["XAxisName"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("Y")]
        public string YAxisName
        {
            get { return (string)this["YAxisName"]; }
            set { this["YAxisName"] = value; }
        }

        /// <summary>
        /// Both drive types default to "D1"; the tests expect "D1" to be shown in XDriveType on a
        /// first start.
        /// </summary>
        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("D1")]
        public string XDriveType
        {
            get { return (string)this["XDriveType"]; }
            set { this["XDriveType"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("D1")]
        public string YDriveType
        {
            get { return (string)this["YDriveType"]; }
            set { this["YDriveType"] = value; }
        }

        /// <summary>
        /// The rotary types default to "Linear", which the tests show keeps the unit labels in mm
        /// until the user picks Rotary.
        /// </summary>
        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("Linear")]
        public string XRotaryType
        {
            get { return (string)this["XRotaryType"]; }
            set { this["XRotaryType"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("Linear")]
        public string YRotaryType
        {
            get { return (string)this["YRotaryType"]; }
            set { this["YRotaryType"] = value; }
        }

        /// <summary>
        /// All four point positions default to "0"; after a save and restart, a box left untouched
        /// still shows "0".
        /// </summary>
        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string XP1
        {
            get { return (string)this["XP1"]; }
            set { this["XP1"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string XP2
        {
            get { return (string)this["XP2"]; }
            set { this["XP2"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string YP1
        {
            get { return (string)this["YP1"]; }
            set { this["YP1"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string YP2
        {
            get { return (string)this["YP2"]; }
            set { this["YP2"] = value; }
        }

        /// <summary>
        /// Relative and jog entries are stored as text, so anything typed, even "-", is saved and
        /// restored unchanged.
        /// </summary>
        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string XRelative
        {
            get { return (string)this["XRelative"]; }
            set { this["XRelative"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string YRelative
        {
            get { return (string)this["YRelative"]; }
            set { this["YRelative"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string XJog
        {
            get { return (string)this["XJog"]; }
            set { this["XJog"] = value; }
        }

        [global::System.Configuration.UserScopedSetting]
        [global::System.Configuration.DefaultSettingValue("0")]
        public string YJog
        {
            get { return (string)this["YJog"]; }
            set { this["YJog"] = value; }
        }
    }
}
