using System.Drawing;
using System.Resources;

namespace Launcher.My.Resources
{
    // The images the forms use, from My/Resources.resx (blank placeholders: the art is missing).
    internal static class Resources
    {
        private static readonly ResourceManager ResourceManager = new ResourceManager("Launcher.My.Resources", typeof(Resources).Assembly);

        internal static Bitmap applauncher => (Bitmap)ResourceManager.GetObject("applauncher");

        internal static Bitmap menu_white => (Bitmap)ResourceManager.GetObject("menu_white");

        internal static Bitmap search_white => (Bitmap)ResourceManager.GetObject("search_white");
    }
}
