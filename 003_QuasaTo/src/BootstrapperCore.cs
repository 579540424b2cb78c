/*
 * Holds generated application settings, exposed through a single process-wide Default instance
 * that ApplicationSettingsBase.Synchronized wraps for thread-safe access.
 */
using System.Runtime.CompilerServices;

namespace QuasaTo
{
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0")]
    internal sealed partial class BootstrapperCore : global::System.Configuration.ApplicationSettingsBase
    {
        /// <summary>
        /// The instance is created once, when the type is first initialised.
        /// </summary>
        private static BootstrapperCore defaultInstance = ((BootstrapperCore)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new BootstrapperCore())));

        public static BootstrapperCore Default
        {
            get
            {
                return defaultInstance;
            }
        }
    }
}
