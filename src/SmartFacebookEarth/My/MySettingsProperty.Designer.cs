namespace SmartFacebookEarth.My {
    
    
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    internal sealed class MySettingsProperty {
        
        [global::System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")]
        internal static SmartFacebookEarth.Settings Settings {
            get {
                return global::SmartFacebookEarth.Settings.Default;
            }
        }
    }
}
