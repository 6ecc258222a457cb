// Stand-in for the application framework's WinForms platform: the WinForms application and its system module, written from the callers in 013 and 056.
using System;
using DevExpress.ExpressApp;

namespace DevExpress.ExpressApp.Win {
    /// <summary>The application of the WinForms platform.</summary>
    public class WinApplication : XafApplication { }
}

namespace DevExpress.ExpressApp.Win.SystemModule {
    /// <summary>The WinForms platform's system module.</summary>
    public sealed class SystemWindowsFormsModule : ModuleBase { }
}
