using Microsoft.VisualBasic;
using System.ComponentModel.Design;
using System.Diagnostics;

namespace PostOfcFtp.My {
    /// <summary>
    /// My Settings class to which additional functionality can be added.
    /// </summary>
    [DebuggerNonUserCode, Microsoft.VisualBasic.CompilerServices.StandardModule, Microsoft.VisualBasic.HideModuleName]
    internal sealed class MySettingsProperty
    {

        /// <summary>
        /// Provides access to the application's settings.
        /// </summary>
        [HelpKeyword("My.Settings")]
        internal static MySettings Settings
        {
            get
            {
                return MySettings.Default;
            }
        }
    }
}
