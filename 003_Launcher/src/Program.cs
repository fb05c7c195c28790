using System;
using System.Windows.Forms;

namespace Launcher
{
    static class Program
    {
        // "appcenter.exe refresh" (started after an app is added) needs nothing more: a new window
        // lists the apps afresh, because AppLauncher's Load runs RefreshApps.
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new AppLauncher());
        }
    }
}
