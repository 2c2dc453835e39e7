namespace SytaVan.My
{
    using Microsoft.VisualBasic.CompilerServices;
    using System.Runtime.CompilerServices;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Configuration;

    /// <summary> 
    /// Nome modulo		: MySettings
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Advanced)]
    [GeneratedCode("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.10.0.0")]
    internal sealed class MySettings : ApplicationSettingsBase
    {

        private static MySettings defaultInstance = ((MySettings)(Synchronized(new MySettings())));

      #region Public

        public MySettings() : base()
        {
        }

        public static MySettings Default
            => defaultInstance;

      #endregion
    }

}
