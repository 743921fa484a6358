/*
 * Keeps the application-scoped settings behind one shared instance. The web service address comes
 * from configuration, or from the built-in default when configuration gives none.
 */
using System.Configuration;
using System.Diagnostics;

namespace PostOfcFtp.My {
    /// <summary>
    /// The application's settings; PostOfcFtp_process_sync_WebService is the web service's address.
    /// </summary>
    internal sealed partial class MySettings : ApplicationSettingsBase
    {

        /// <summary>
        /// Synchronized wraps the single instance, so every caller of Default shares it with locked
        /// access.
        /// </summary>
        private static MySettings defaultInstance = (MySettings)Synchronized(new MySettings());

        internal static MySettings Default
        {
            get
            {
                return defaultInstance;
            }
        }

        [ApplicationScopedSetting, DebuggerNonUserCode, SpecialSetting(SpecialSetting.WebServiceUrl)]
        [DefaultSettingValue("http://localhost:8080/WebService.asmx")]
        public string PostOfcFtp_process_sync_WebService
        {
            get
            {
                // The indexer returns the configured value, or the DefaultSettingValue when none
                // is configured; the cast expects a string.
                return (string)this["PostOfcFtp_process_sync_WebService"];
            }
        }
    }
}
