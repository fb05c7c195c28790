namespace Launcher.My
{
    // What is left of Visual Basic's My.Computer: AppLauncher.SetLocation reads the screen's working area.
    internal static class MyProject
    {
        internal static readonly Microsoft.VisualBasic.Devices.Computer Computer = new Microsoft.VisualBasic.Devices.Computer();
    }
}
