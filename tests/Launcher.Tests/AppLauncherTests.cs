/*
 * Tests for AppLauncher against the real per-user apps folder: each test makes uniquely named app
 * folders, builds an AppLauncher, acts on it and checks both the disk and the form's controls.
 * Each test then deletes what it made in a finally block. The zip test answers the modal file
 * dialog from a WinForms timer, because the menu click does not return while the dialog is open.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Ionic.Zip;
using Xunit;

namespace Launcher.Tests
{
    // The app centre's list of apps\<name> folders in the settings folder: which folders count as
    // apps, the search box filter, and the zip import. Each test removes the folders it made.
    public class AppLauncherTests
    {
        /// <summary>
        /// This is the live folder under the user profile, so the tests share it with real apps;
        /// the id suffix keeps the test folders' names apart from them.
        /// </summary>
        private static readonly string AppsDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "AppData", "Local", "MelvaTra_Config", "apps");
        /// <summary>
        /// Eight hex characters of a new GUID; xUnit creates one instance per test, so each test
        /// gets its own suffix.
        /// </summary>
        private readonly string id = Guid.NewGuid().ToString("N").Substring(0, 8);

        private static string MakeApp(string name, bool withInfo)
        {
            string dir = Path.Combine(AppsDir, name);
            Directory.CreateDirectory(dir);
            // With withInfo the folder holds info.txt, which marks it as an app; otherwise it
            // holds only app.html.
            File.WriteAllText(Path.Combine(dir, withInfo ? "info.txt" : "app.html"), "file");
            return dir;
        }

        /// <summary>
        /// Handles a folder or a single file and does nothing when the path is absent, so finally
        /// blocks can pass paths that a failed test never created.
        /// </summary>
        private static void Remove(string path)
        {
            if (Directory.Exists(path)) Directory.Delete(path, true);
            if (File.Exists(path)) File.Delete(path);
        }

        [Fact]
        public void RefreshAppsKeepsFoldersWithInfoTxtAndRemovesTheOthers()
        {
            string kept = MakeApp("Kept " + id, true);
            string other = MakeApp("Other " + id, false);
            try
            {
                using (var launcher = new AppLauncher())
                {
                    launcher.RefreshApps();
                    Assert.True(File.Exists(Path.Combine(kept, "info.txt")));
                    Assert.False(Directory.Exists(other));
                    Assert.Single(launcher.FlowLayoutPanel1.Controls.OfType<AppIcon>(), a => a.MyAppName == "Kept " + id);
                    Assert.DoesNotContain(launcher.FlowLayoutPanel1.Controls.OfType<AppIcon>(), a => a.MyAppName == "Other " + id);
                }
            }
            finally
            {
                Remove(kept);
                Remove(other);
            }
        }

        [Fact]
        public void SearchShowsMatchingAppsOrNoResults()
        {
            string alpha = MakeApp("Alpha " + id, true);
            string beta = MakeApp("Beta " + id, true);
            try
            {
                using (var launcher = new AppLauncher())
                {
                    // Show raises Load, which runs RefreshApps, so the icons exist without an
                    // explicit call.
                    launcher.Show();
                    AppIcon[] icons = launcher.FlowLayoutPanel1.Controls.OfType<AppIcon>().ToArray();
                    // The search ignores case: "ALPHA" matches the folder named "Alpha", and
                    // Label2 (the no-results label) stays hidden while something matches.
                    launcher.TextBox1.Text = "ALPHA " + id;
                    Assert.True(icons.Single(a => a.MyAppName == "Alpha " + id).Visible);
                    Assert.False(icons.Single(a => a.MyAppName == "Beta " + id).Visible);
                    Assert.False(launcher.Label2.Visible);
                    launcher.TextBox1.Text = "none " + id;
                    Assert.DoesNotContain(icons, a => a.Visible);
                    Assert.True(launcher.Label2.Visible);
                    // A blank search shows every icon again.
                    launcher.TextBox1.Text = " ";
                    Assert.All(icons, a => Assert.True(a.Visible));
                }
            }
            finally
            {
                Remove(alpha);
                Remove(beta);
            }
        }

        [Fact]
        public void AddAppFromFileSkipsAnEntryOutsideTheAppFolder()
        {
            string zipDir = Path.Combine(Path.GetTempPath(), "launcher-test-" + id);
            string zipPath = Path.Combine(zipDir, "Zipped" + id + ".zip");
            string app = Path.Combine(AppsDir, "Zipped" + id);
            string outside = Path.Combine(AppsDir, "outside" + id + ".txt");
            Directory.CreateDirectory(zipDir);
            try
            {
                using (var zip = new ZipFile())
                {
                    zip.AddEntry("info.txt", "file");
                    // Written as is, this entry would land in AppsDir next to the app folder
                    // instead of inside it.
                    zip.AddEntry("../outside" + id + ".txt", "x");
                    zip.Save(zipPath);
                }
                using (var launcher = new AppLauncher())
                using (var timer = new Timer { Interval = 500 })
                {
                    // The file dialog is modal: the timer answers it with the zip's path.
                    timer.Tick += (s, e) =>
                    {
                        // The dialog is the newest open form other than the launcher; until one
                        // exists the tick just returns and waits for the next one.
                        Form dialog = Application.OpenForms.Cast<Form>().LastOrDefault(f => f != launcher);
                        if (dialog == null) return;
                        timer.Stop();
                        dialog.ActiveControl.Text = zipPath;
                        dialog.AcceptButton.PerformClick();
                    };
                    timer.Start();
                    // The click does not return until the timer has accepted the dialog.
                    launcher.AddAppFromFileToolStripMenuItem.PerformClick();
                }
                // Skipped, not written anywhere (DotNetZip alone would put it inside the app folder).
                Assert.True(File.Exists(Path.Combine(app, "info.txt")));
                Assert.False(File.Exists(outside));
                Assert.False(File.Exists(Path.Combine(app, "outside" + id + ".txt")));
            }
            finally
            {
                Remove(zipDir);
                Remove(app);
                Remove(outside);
            }
        }
    }
}
