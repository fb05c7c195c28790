/*
 * Builds the launcher window's list of installed apps from the folders under the local config
 * "apps" directory and lets the user filter, add and open them. RefreshApps rebuilds one AppIcon
 * per valid folder and is rerun on load, from the menu and after a zip import. The search box's
 * TextChanged handler only toggles the visibility of the icons RefreshApps created, so the two
 * share the FlowLayoutPanel1 contents and the two message labels. The form is borderless, draws
 * its own shadow and separator line, and keeps itself pinned to the bottom-left of the screen.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;
using System;
using System.Collections;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace Launcher
{
    public partial class AppLauncher : Form
    {
        /// <summary>
        /// Set in the constructor to the same folder that RefreshApps and the zip import build from
        /// SettingsPath plus "\apps".
        /// </summary>
        public string MyAppPath;

        public string SettingsPath;

        /// <summary>
        /// Win32 window class style bit that asks the system to draw a drop shadow under the
        /// window; it is added in CreateParams.
        /// </summary>
        private const int CS_DROPSHADOW = 131072;

        public AppLauncher()
        {
            base.Load += new EventHandler(AppLauncher_Load);
            base.LostFocus += new EventHandler(AppLauncher_LostFocus);
            // Deactivate is routed to the same handler as LostFocus.
            base.Deactivate += new EventHandler(AppLauncher_LostFocus);
            this.MyAppPath = string.Concat(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "\\AppData\\Local\\MelvaTra_Config\\apps");
            this.SettingsPath = string.Concat(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "\\AppData\\Local\\MelvaTra_Config");
            this.InitializeComponent();
        }

        private void AppLauncher_Load(object sender, EventArgs e)
        {
            // Icons are built before positioning; the display-settings hook added below re-runs
            // SetLocation whenever the screen size or resolution changes.
            this.RefreshApps();
            this.SetLocation();
            this.ContextMenuStrip1.RenderMode = ToolStripRenderMode.Professional;
            this.ContextMenuStrip1.Renderer = new ABRenderer();
            SystemEvents.DisplaySettingsChanged += delegate(object a0, EventArgs a1)
           {
               this.SetLocation();
           };
        }

        public void SetLocation()
        {
            // Keeps a 3-pixel margin from the left and bottom of the working area, which leaves
            // out the taskbar; e.g. a working height of 1040 and a form height of 432 give y =
            // 1040 - 432 - 3 = 605. The checked block throws OverflowException instead of
            // wrapping.
            this.Location = new Point(3, checked(My.MyProject.Computer.Screen.WorkingArea.Height - this.Height - 3));
        }

        public void RefreshApps()
        {
            IEnumerator enumerator = this.FlowLayoutPanel1.Controls.GetEnumerator();
            try
            {
                while (enumerator.MoveNext())
                {
                    Control control = (Control)enumerator.Current;
                    // Each icon is disposed to release its window handle and resources; the
                    // collection is then emptied explicitly below.
                    control.Dispose();
                }
            }
            finally
            {
                if (enumerator is IDisposable)
                {
                    (enumerator as IDisposable).Dispose();
                }
            }
            this.FlowLayoutPanel1.Controls.Clear();
            if (!Directory.Exists(this.SettingsPath + "\\apps"))
            {
                Directory.CreateDirectory(this.SettingsPath + "\\apps");
            }
            // Only the immediate subfolders are scanned; each one is treated as a single app.
            string[] directories = Directory.GetDirectories(this.SettingsPath + "\\apps");
            for (int i = 0; i < directories.Length; i = checked(i + 1))
            {
                string text = directories[i];
                // A folder counts as an app only if it holds info.txt; any other folder is deleted
                // with its contents, and a failed delete, such as a locked file, is silently
                // ignored so the scan continues.
                if (File.Exists(text + "\\info.txt"))
                {
                    // The icon gets the folder name with a leading backslash, not the full path.
                    AppIcon appIcon = new AppIcon("\\" + Path.GetFileName(text));
                    appIcon.Font = new Font("segoe ui", 10f);
                    this.FlowLayoutPanel1.Controls.Add(appIcon);
                }
                else
                {
                    try
                    {
                        Directory.Delete(text, true);
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        Exception ex2 = ex;
                        ProjectData.ClearProjectError();
                    }
                }
            }
            // Label1, the "no apps" message, sits on the form beside the docked panel, so
            // BringToFront is needed to draw it above the panel.
            if (this.FlowLayoutPanel1.Controls.Count == 0)
            {
                this.Label1.Visible = true;
                this.Label1.BringToFront();
            }
            else
            {
                this.Label1.Visible = false;
            }
            // Clearing the search text raises TextChanged when it was not already empty, which
            // makes every new icon visible and hides the "no results" label.
            this.TextBox1.Text = "";
        }

        protected override CreateParams CreateParams
        {
            get
            {
                CreateParams createParams = base.CreateParams;
                // OR-ing the bit keeps the other class styles from the base form.
                createParams.ClassStyle |= CS_DROPSHADOW;
                return createParams;
            }
        }

        private void PictureBox2_Click(object sender, EventArgs e)
        {
            // Positions the menu in client coordinates before converting to screen; with the
            // designer width of 172 and a button width of 23, x = 347 - 172 + 23 = 198, so the
            // menu's right edge falls at 370, just past the menu button.
            this.ContextMenuStrip1.Show(this.PointToScreen(new Point(checked(347 - this.ContextMenuStrip1.Width + this.PictureBox2.Width), 34)));
        }

        private void RefreshAppsToolStripMenuItem_Click(object sender, EventArgs e)
        {
            this.RefreshApps();
        }

        private void CloseAppCenterToolStripMenuItem_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void TextBox1_TextChanged(object sender, EventArgs e)
        {
            this.Label2.Visible = false;
            try
            {
                // Whitespace-only text is treated as empty and shows every icon.
                if (!string.IsNullOrWhiteSpace(this.TextBox1.Text))
                {
                    IEnumerator enumerator = this.FlowLayoutPanel1.Controls.GetEnumerator();
                    try
                    {
                        while (enumerator.MoveNext())
                        {
                            // The cast assumes the panel holds only AppIcon controls, as
                            // RefreshApps adds; any exception from the loop is swallowed by the
                            // outer catch.
                            AppIcon appIcon = (AppIcon)enumerator.Current;
                            // Case-insensitive substring match: "note" matches an app named
                            // "NotePad".
                            appIcon.Visible = appIcon.MyAppName.ToLower().Contains(this.TextBox1.Text.ToLower());
                        }
                    }
                    finally
                    {
                        if (enumerator is IDisposable)
                        {
                            (enumerator as IDisposable).Dispose();
                        }
                    }
                    // Set when at least one icon stays visible; if none does, Label2 with "No
                    // results found." is shown and raised above the panel.
                    bool flag = false;
                    IEnumerator enumerator2 = this.FlowLayoutPanel1.Controls.GetEnumerator();
                    try
                    {
                        while (enumerator2.MoveNext())
                        {
                            Control control = (Control)enumerator2.Current;
                            if (control.Visible)
                            {
                                flag = true;
                                break;
                            }
                        }
                    }
                    finally
                    {
                        if (enumerator2 is IDisposable)
                        {
                            (enumerator2 as IDisposable).Dispose();
                        }
                    }
                    if (!flag)
                    {
                        this.Label2.Visible = true;
                        this.Label2.BringToFront();
                    }
                    else
                    {
                        this.Label2.Visible = false;
                    }
                }
                else
                {
                    IEnumerator enumerator3 = this.FlowLayoutPanel1.Controls.GetEnumerator();
                    try
                    {
                        while (enumerator3.MoveNext())
                        {
                            AppIcon appIcon2 = (AppIcon)enumerator3.Current;
                            appIcon2.Visible = true;
                        }
                    }
                    finally
                    {
                        if (enumerator3 is IDisposable)
                        {
                            (enumerator3 as IDisposable).Dispose();
                        }
                    }
                    this.Label2.Visible = false;
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                ProjectData.ClearProjectError();
            }
        }

        private void AppStoreToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // Starts the browser executable from the launcher's own folder, passing the store page
            // address as its argument.
            Process.Start(Application.StartupPath + "\\MelvaTra.exe", "http://apps.example/apps.html");
        }

        private void Panel1_Paint(object sender, PaintEventArgs e)
        {
            Graphics graphics = e.Graphics;
            Pen pen = new Pen(SystemBrushes.HotTrack, 2f);
            checked
            {
                // Draws a 2-pixel line in the system hot-track colour two pixels above the bottom
                // of the header panel, across the full form width.
                graphics.DrawLine(pen, 0, this.Panel1.Height - 2, this.Width, this.Panel1.Height - 2);
            }
        }

        private void AppLauncher_LostFocus(object sender, EventArgs e)
        {
        }

        private void AddAppFromFileToolStripMenuItem_Click(object sender, EventArgs e)
        {
            checked
            {
                try
                {
                    OpenFileDialog openFileDialog = new OpenFileDialog
                    {
                        Filter = "Zip files (*.zip)|*.zip",
                        Multiselect = false,
                        InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                    };
                    if (openFileDialog.ShowDialog() != DialogResult.Cancel)
                    {
                        // The app folder is named after the zip file; Replace removes every ".zip"
                        // in the name, so "tools.zip" becomes "tools".
                        string text = Path.GetFileName(openFileDialog.FileName).Replace(".zip", "");
                        if (!Directory.Exists(this.SettingsPath + "\\apps\\" + text))
                        {
                            Directory.CreateDirectory(this.SettingsPath + "\\apps\\" + text);
                        }
                        // The folder path is normalized and given exactly one trailing separator
                        // so the prefix test below cannot accept a sibling folder such as "tools2"
                        // for "tools".
                        string appFolder = Path.GetFullPath(this.SettingsPath + "\\apps\\" + text).TrimEnd(Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar;
                        using (Ionic.Zip.ZipFile zipFile = Ionic.Zip.ZipFile.Read(openFileDialog.FileName))
                        {
                            using (IEnumerator<Ionic.Zip.ZipEntry> enumerator = zipFile.GetEnumerator())
                            {
                                while (enumerator.MoveNext())
                                {
                                    Ionic.Zip.ZipEntry current = enumerator.Current;
                                    // Each entry's resolved path must stay inside the app folder;
                                    // entries such as "..\x.txt" that resolve outside it are
                                    // skipped, not extracted.
                                    string entryPath = Path.GetFullPath(Path.Combine(appFolder, current.FileName));
                                    if (!entryPath.StartsWith(appFolder, StringComparison.OrdinalIgnoreCase))
                                    {
                                        continue;
                                    }
                                    // Existing files from an earlier import of the same zip are
                                    // overwritten without prompting.
                                    current.Extract(this.SettingsPath + "\\apps\\" + text, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently);
                                }
                            }
                        }
                    }
                    openFileDialog.Dispose();
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    Exception ex2 = ex;
                    // Any failure, from the dialog, the folder creation or the extraction, is
                    // shown with its full exception text, and the refresh below still runs.
                    Interaction.MsgBox(ex2.ToString(), MsgBoxStyle.OkOnly, null);
                    ProjectData.ClearProjectError();
                }
                this.RefreshApps();
            }
        }

        private void OpenMelvaTraToolStripMenuItem_Click(object sender, EventArgs e)
        {
            // Starts the browser executable from the launcher's folder with no arguments.
            Process.Start(Application.StartupPath + "\\melvatra.exe");
        }
    }
}
