/*
 * Shows one app as a clickable tile. The constructor loads the tile image from the app's own
 * folder under the user profile, falling back from PNG to JPG to a built-in image, and sets the
 * tooltips. A left mouse-down or the Open menu item calls OpenApp, which starts appwin.exe with
 * the app name. Delete removes the app folder, has the parent AppLauncher form refresh its apps,
 * and disposes the tile. Paint draws the name below the picture.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace Launcher
{
	[DesignerGenerated()]
	public partial class AppIcon : UserControl
	{
		/// <summary>
		/// Base folder with one subfolder per app; paths are built by appending MyAppName and a
		/// file name to it.
		/// </summary>
		public string MyAppPath;

		public string MyAppName;
		private object MyFont;

		/// <summary>
		/// An empty appname leaves a blank tile: default image, no tooltip, and clicks and Open do
		/// nothing.
		/// </summary>
		public AppIcon(string appname = "")
		{
			this.MouseDown += this.AppIcon_Click;
			this.Paint += this.AppIcon_Paint;
			MyAppPath =
				Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) +
				@"\AppData\Local\MelvaTra_Config\apps\";
			MyAppName = "";
			MyFont = new Font("segoe ui", 10.0f, FontStyle.Regular, GraphicsUnit.Pixel, 0);
			InitializeComponent();
			// Backslashes are stripped, e.g. "a\b" becomes "ab"; the stripped name serves as
			// folder, tooltip and painted text.
			MyAppName = appname.Replace("\\", "");
			if (Operators.CompareString(appname, "", false) != 0)
			{
				Image i;
				// Tries image.png, then image.jpg, then the built-in icon; any exception while
				// loading moves on to the next choice.
				try
				{
					i = Functions.ImageFromFile(MyAppPath + MyAppName + @"\image.png");
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					try
					{
						i = Functions.ImageFromFile(MyAppPath + MyAppName + @"\image.jpg");
					}
					catch (Exception ex1)
					{
						ProjectData.SetProjectError(ex1);
						i = Launcher.My.Resources.Resources.applauncher;
						ProjectData.ClearProjectError();
					}

					ProjectData.ClearProjectError();
				}

				PictureBox1.Image = i;
				ToolTip1.SetToolTip(this, MyAppName);
				ToolTip1.SetToolTip(PictureBox1, MyAppName);
			}

			ContextMenuStrip1.Renderer = new ABRenderer();
		}

		private void AppIcon_Click(object sender, MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left)
			{
				if (Operators.CompareString(MyAppName, "", false) != 0)
				{
					OpenApp();
				}
			}
			else
			{
				// Any button other than left shows the menu at the cursor's screen position.
				ContextMenuStrip1.Show(Control.MousePosition);
			}
		}

		public void OpenApp()
		{
			string link = "";
			if (!System.IO.File.Exists(MyAppPath + MyAppName + @"\info.txt"))
			{
				link = Application.StartupPath + @"\newtab\newtab.html";
			}
			else
			{
				string Type = System.IO.File.ReadAllText(MyAppPath + MyAppName + @"\info.txt");
				if (Operators.CompareString(Type, "file", false) == 0)
				{
					link = "file:///" + MyAppPath + MyAppName + @"\app.html";
				}
				else
				{
					link = Type;
				}
			}

			// Spaces become %20 so the name reaches appwin.exe as a single argument.
			Process.Start(Application.StartupPath + @"\appwin.exe", MyAppName.Replace(" ", "%20"));
		}

		private void AppIcon_MouseEnter(object sender, EventArgs e)
		{
			BackColor = Color.White;
		}

		private void AppIcon_MouseLeave(object sender, EventArgs e)
		{
			BackColor = Color.FromArgb(252, 252, 252);
		}

		private void OpenToolStripMenuItem_Click(object sender, EventArgs e)
		{
			if (Operators.CompareString(MyAppName, "", false) != 0)
			{
				OpenApp();
			}
		}

		private void DeleteToolStripMenuItem_Click(object sender, EventArgs e)
		{
			try
			{
				if (Operators.CompareString(MyAppName, "", false) != 0)
				{
					// Recursive delete removes the folder and all its files; failures are
					// swallowed, so the list is still refreshed and the tile disposed.
					System.IO.Directory.Delete(MyAppPath + MyAppName, true);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}

			((AppLauncher)ParentForm).RefreshApps();
			Dispose();
		}

		private void AppIcon_Paint(object sender, PaintEventArgs e)
		{
			var s = new StringFormat();
			s.FormatFlags = StringFormatFlags.NoWrap;
			s.LineAlignment = StringAlignment.Center;
			s.Trimming = StringTrimming.EllipsisCharacter;
			s.Alignment = StringAlignment.Center;
			try
			{
				// The band starts at y=65, below the picture, which ends at y=64 within the
				// 91-pixel-high tile with 27 pixels of bottom padding; at Width 85 it is 79 pixels
				// wide, one centered line trimmed with an ellipsis.
				e.Graphics.DrawString(MyAppName, (Font)MyFont, Brushes.DimGray,
					new Rectangle(new Point(3, 65), new Size(Width - 6, 26)), s);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}

			s.Dispose();
		}
	}
}
