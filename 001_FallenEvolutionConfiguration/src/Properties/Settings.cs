namespace Fallen_Evolution_Configuration.Properties
{
    /// <summary>
    /// User settings of the tool: cmbIP keeps the server host list between starts.
    /// </summary>
    internal sealed class Settings : System.Configuration.ApplicationSettingsBase
    {
        private static Settings defaultInstance = (Settings)Synchronized(new Settings());

        public static Settings Default
        {
            get { return defaultInstance; }
        }

        [System.Configuration.UserScopedSetting]
        public System.Collections.ArrayList cmbIP
        {
            get { return (System.Collections.ArrayList)this["cmbIP"]; }
            set { this["cmbIP"] = value; }
        }
    }
}
