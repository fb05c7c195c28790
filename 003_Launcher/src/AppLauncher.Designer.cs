using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace Launcher
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public partial class AppLauncher : Form
    {
        private IContainer components;

        [AccessedThroughProperty("Panel1")]
        private Panel _Panel1;

        [AccessedThroughProperty("FlowLayoutPanel1")]
        private FlowLayoutPanel _FlowLayoutPanel1;

        [AccessedThroughProperty("PictureBox2")]
        private PictureBox _PictureBox2;

        [AccessedThroughProperty("PictureBox1")]
        private PictureBox _PictureBox1;

        [AccessedThroughProperty("ContextMenuStrip1")]
        private ContextMenuStrip _ContextMenuStrip1;

        [AccessedThroughProperty("RefreshAppsToolStripMenuItem")]
        private ToolStripMenuItem _RefreshAppsToolStripMenuItem;

        [AccessedThroughProperty("ToolStripSeparator1")]
        private ToolStripSeparator _ToolStripSeparator1;

        [AccessedThroughProperty("CloseAppCenterToolStripMenuItem")]
        private ToolStripMenuItem _CloseAppCenterToolStripMenuItem;

        [AccessedThroughProperty("Label1")]
        private Label _Label1;

        [AccessedThroughProperty("AppStoreToolStripMenuItem")]
        private ToolStripMenuItem _AppStoreToolStripMenuItem;

        [AccessedThroughProperty("TextBox1")]
        private wmgCMS.WaterMarkTextBox _TextBox1;

        [AccessedThroughProperty("Label2")]
        private Label _Label2;

        [AccessedThroughProperty("AddAppFromFileToolStripMenuItem")]
        private ToolStripMenuItem _AddAppFromFileToolStripMenuItem;

        [AccessedThroughProperty("ToolStripSeparator2")]
        private ToolStripSeparator _ToolStripSeparator2;

        [AccessedThroughProperty("Panel2")]
        private Panel _Panel2;

        [AccessedThroughProperty("OpenMelvaTraToolStripMenuItem")]
        private ToolStripMenuItem _OpenMelvaTraToolStripMenuItem;

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if ((disposing && this.components != null))
                {
                    this.components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            ComponentResourceManager resources = new ComponentResourceManager(typeof(AppLauncher));
            Panel1 = new Panel();
            PictureBox2 = new PictureBox();
            PictureBox1 = new PictureBox();
            FlowLayoutPanel1 = new FlowLayoutPanel();
            ContextMenuStrip1 = new ContextMenuStrip();
            OpenMelvaTraToolStripMenuItem = new ToolStripMenuItem();
            ToolStripSeparator2 = new ToolStripSeparator();
            RefreshAppsToolStripMenuItem = new ToolStripMenuItem();
            AddAppFromFileToolStripMenuItem = new ToolStripMenuItem();
            AppStoreToolStripMenuItem = new ToolStripMenuItem();
            ToolStripSeparator1 = new ToolStripSeparator();
            CloseAppCenterToolStripMenuItem = new ToolStripMenuItem();
            Label1 = new Label();
            Label2 = new Label();
            Panel2 = new Panel();
            TextBox1 = new wmgCMS.WaterMarkTextBox();
            Panel1.SuspendLayout();
            ((ISupportInitialize)PictureBox2).BeginInit();
            ((ISupportInitialize)PictureBox1).BeginInit();
            ContextMenuStrip1.SuspendLayout();
            Panel2.SuspendLayout();
            SuspendLayout();
            Panel1.BackColor = Color.DodgerBlue;
            Panel1.Controls.Add(TextBox1);
            Panel1.Controls.Add(PictureBox2);
            Panel1.Controls.Add(PictureBox1);
            Panel1.Dock = DockStyle.Top;
            Panel1.Font = new Font("segoe ui", 8.25f);
            Panel1.Location = new Point(1, 1);
            Panel1.Name = "Panel1";
            Panel1.Size = new Size(373, 49);
            Panel1.TabIndex = 0;
            PictureBox2.Anchor = AnchorStyles.Top | AnchorStyles.Right;
            PictureBox2.Cursor = Cursors.Hand;
            PictureBox2.Image = Launcher.My.Resources.Resources.menu_white;
            PictureBox2.Location = new Point(343, 2);
            PictureBox2.Name = "PictureBox2";
            PictureBox2.Size = new Size(23, 44);
            PictureBox2.SizeMode = PictureBoxSizeMode.Zoom;
            PictureBox2.TabIndex = 2;
            PictureBox2.TabStop = false;
            PictureBox1.Image = Launcher.My.Resources.Resources.search_white;
            PictureBox1.Location = new Point(12, 2);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new Size(23, 44);
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom;
            PictureBox1.TabIndex = 0;
            PictureBox1.TabStop = false;
            FlowLayoutPanel1.AutoScroll = true;
            FlowLayoutPanel1.BackColor = Color.FromArgb(252, 252, 252);
            FlowLayoutPanel1.Dock = DockStyle.Fill;
            FlowLayoutPanel1.Location = new Point(1, 50);
            FlowLayoutPanel1.Name = "FlowLayoutPanel1";
            FlowLayoutPanel1.Padding = new Padding(8, 1, 5, 1);
            FlowLayoutPanel1.Size = new Size(373, 380);
            FlowLayoutPanel1.TabIndex = 1;
            ContextMenuStrip1.Items.AddRange(new ToolStripItem[] { OpenMelvaTraToolStripMenuItem, ToolStripSeparator2, RefreshAppsToolStripMenuItem, AddAppFromFileToolStripMenuItem, AppStoreToolStripMenuItem, ToolStripSeparator1, CloseAppCenterToolStripMenuItem });
            ContextMenuStrip1.Name = "ContextMenuStrip1";
            ContextMenuStrip1.Size = new Size(172, 126);
            OpenMelvaTraToolStripMenuItem.Name = "OpenMelvaTraToolStripMenuItem";
            OpenMelvaTraToolStripMenuItem.Size = new Size(171, 22);
            OpenMelvaTraToolStripMenuItem.Text = "Open MelvaTra";
            ToolStripSeparator2.Name = "ToolStripSeparator2";
            ToolStripSeparator2.Size = new Size(168, 6);
            RefreshAppsToolStripMenuItem.Name = "RefreshAppsToolStripMenuItem";
            RefreshAppsToolStripMenuItem.Size = new Size(171, 22);
            RefreshAppsToolStripMenuItem.Text = "Refresh Apps";
            AddAppFromFileToolStripMenuItem.Name = "AddAppFromFileToolStripMenuItem";
            AddAppFromFileToolStripMenuItem.Size = new Size(171, 22);
            AddAppFromFileToolStripMenuItem.Text = "Add App from File";
            AppStoreToolStripMenuItem.Name = "AppStoreToolStripMenuItem";
            AppStoreToolStripMenuItem.Size = new Size(171, 22);
            AppStoreToolStripMenuItem.Text = "App Store";
            ToolStripSeparator1.Name = "ToolStripSeparator1";
            ToolStripSeparator1.Size = new Size(168, 6);
            CloseAppCenterToolStripMenuItem.Name = "CloseAppCenterToolStripMenuItem";
            CloseAppCenterToolStripMenuItem.Size = new Size(171, 22);
            CloseAppCenterToolStripMenuItem.Text = "Close App Center";
            Label1.BackColor = Color.FromArgb(252, 252, 252);
            Label1.Font = new Font("segoe ui", 11f);
            Label1.Location = new Point(2, 72);
            Label1.Name = "Label1";
            Label1.Padding = new Padding(50, 20, 50, 20);
            Label1.Size = new Size(373, 91);
            Label1.TabIndex = 3;
            Label1.Text = "You have no apps. Go to the MelvaTra store to get more.";
            Label1.TextAlign = ContentAlignment.MiddleCenter;
            Label2.BackColor = Color.FromArgb(252, 252, 252);
            Label2.Font = new Font("segoe ui", 11f);
            Label2.Location = new Point(5, 72);
            Label2.Name = "Label2";
            Label2.Padding = new Padding(50, 20, 50, 20);
            Label2.Size = new Size(370, 91);
            Label2.TabIndex = 4;
            Label2.Text = "No results found.";
            Label2.TextAlign = ContentAlignment.MiddleCenter;
            Label2.Visible = false;
            Panel2.BackColor = Color.DodgerBlue;
            Panel2.BorderStyle = BorderStyle.FixedSingle;
            Panel2.Controls.Add(FlowLayoutPanel1);
            Panel2.Controls.Add(Panel1);
            Panel2.Dock = DockStyle.Fill;
            Panel2.Location = new Point(0, 0);
            Panel2.Name = "Panel2";
            Panel2.Padding = new Padding(1, 1, 1, 0);
            Panel2.Size = new Size(377, 432);
            Panel2.TabIndex = 5;
            TextBox1.BackColor = Color.DodgerBlue;
            TextBox1.BorderStyle = BorderStyle.None;
            TextBox1.Font = new Font("segoe ui", 12f);
            TextBox1.ForeColor = Color.White;
            TextBox1.Location = new Point(47, 14);
            TextBox1.Multiline = false;
            TextBox1.Name = "TextBox1";
            TextBox1.Size = new Size(294, 22);
            TextBox1.TabIndex = 3;
            TextBox1.Text = "";
            TextBox1.WaterMarkColor = Color.DimGray;
            TextBox1.WaterMarkLocked = false;
            TextBox1.WaterMarkText = "Search for an app...";
            AutoScaleDimensions = new SizeF(6f, 13f);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = Color.WhiteSmoke;
            ClientSize = new Size(377, 432);
            Controls.Add(Label1);
            Controls.Add(Panel2);
            Controls.Add(Label2);
            FormBorderStyle = FormBorderStyle.None;
            Icon = (Icon)resources.GetObject("$this.Icon");
            Name = "AppLauncher";
            Text = "MelvaTra App Center";
            Panel1.ResumeLayout(false);
            ((ISupportInitialize)PictureBox2).EndInit();
            ((ISupportInitialize)PictureBox1).EndInit();
            ContextMenuStrip1.ResumeLayout(false);
            Panel2.ResumeLayout(false);
            ResumeLayout(false);
        }

        internal virtual Panel Panel1
        {
            get
            {
                return this._Panel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                PaintEventHandler value2 = new PaintEventHandler(this.Panel1_Paint);
                if (this._Panel1 != null)
                {
                    this._Panel1.Paint -= value2;
                }
                this._Panel1 = value;
                if (this._Panel1 != null)
                {
                    this._Panel1.Paint += value2;
                }
            }
        }

        internal virtual FlowLayoutPanel FlowLayoutPanel1
        {
            get
            {
                return this._FlowLayoutPanel1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._FlowLayoutPanel1 = value;
            }
        }

        internal virtual PictureBox PictureBox2
        {
            get
            {
                return this._PictureBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.PictureBox2_Click);
                if (this._PictureBox2 != null)
                {
                    this._PictureBox2.Click -= value2;
                }
                this._PictureBox2 = value;
                if (this._PictureBox2 != null)
                {
                    this._PictureBox2.Click += value2;
                }
            }
        }

        internal virtual PictureBox PictureBox1
        {
            get
            {
                return this._PictureBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._PictureBox1 = value;
            }
        }

        internal virtual ContextMenuStrip ContextMenuStrip1
        {
            get
            {
                return this._ContextMenuStrip1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ContextMenuStrip1 = value;
            }
        }

        internal virtual ToolStripMenuItem RefreshAppsToolStripMenuItem
        {
            get
            {
                return this._RefreshAppsToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.RefreshAppsToolStripMenuItem_Click);
                if (this._RefreshAppsToolStripMenuItem != null)
                {
                    this._RefreshAppsToolStripMenuItem.Click -= value2;
                }
                this._RefreshAppsToolStripMenuItem = value;
                if (this._RefreshAppsToolStripMenuItem != null)
                {
                    this._RefreshAppsToolStripMenuItem.Click += value2;
                }
            }
        }

        internal virtual ToolStripSeparator ToolStripSeparator1
        {
            get
            {
                return this._ToolStripSeparator1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ToolStripSeparator1 = value;
            }
        }

        internal virtual ToolStripMenuItem CloseAppCenterToolStripMenuItem
        {
            get
            {
                return this._CloseAppCenterToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.CloseAppCenterToolStripMenuItem_Click);
                if (this._CloseAppCenterToolStripMenuItem != null)
                {
                    this._CloseAppCenterToolStripMenuItem.Click -= value2;
                }
                this._CloseAppCenterToolStripMenuItem = value;
                if (this._CloseAppCenterToolStripMenuItem != null)
                {
                    this._CloseAppCenterToolStripMenuItem.Click += value2;
                }
            }
        }

        internal virtual Label Label1
        {
            get
            {
                return this._Label1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label1 = value;
            }
        }

        internal virtual ToolStripMenuItem AppStoreToolStripMenuItem
        {
            get
            {
                return this._AppStoreToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.AppStoreToolStripMenuItem_Click);
                if (this._AppStoreToolStripMenuItem != null)
                {
                    this._AppStoreToolStripMenuItem.Click -= value2;
                }
                this._AppStoreToolStripMenuItem = value;
                if (this._AppStoreToolStripMenuItem != null)
                {
                    this._AppStoreToolStripMenuItem.Click += value2;
                }
            }
        }

        internal virtual wmgCMS.WaterMarkTextBox TextBox1
        {
            get
            {
                return this._TextBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.TextBox1_TextChanged);
                if (this._TextBox1 != null)
                {
                    this._TextBox1.TextChanged -= value2;
                }
                this._TextBox1 = value;
                if (this._TextBox1 != null)
                {
                    this._TextBox1.TextChanged += value2;
                }
            }
        }

        internal virtual Label Label2
        {
            get
            {
                return this._Label2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Label2 = value;
            }
        }

        internal virtual ToolStripMenuItem AddAppFromFileToolStripMenuItem
        {
            get
            {
                return this._AddAppFromFileToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.AddAppFromFileToolStripMenuItem_Click);
                if (this._AddAppFromFileToolStripMenuItem != null)
                {
                    this._AddAppFromFileToolStripMenuItem.Click -= value2;
                }
                this._AddAppFromFileToolStripMenuItem = value;
                if (this._AddAppFromFileToolStripMenuItem != null)
                {
                    this._AddAppFromFileToolStripMenuItem.Click += value2;
                }
            }
        }

        internal virtual ToolStripSeparator ToolStripSeparator2
        {
            get
            {
                return this._ToolStripSeparator2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._ToolStripSeparator2 = value;
            }
        }

        internal virtual Panel Panel2
        {
            get
            {
                return this._Panel2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Panel2 = value;
            }
        }

        internal virtual ToolStripMenuItem OpenMelvaTraToolStripMenuItem
        {
            get
            {
                return this._OpenMelvaTraToolStripMenuItem;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = new EventHandler(this.OpenMelvaTraToolStripMenuItem_Click);
                if (this._OpenMelvaTraToolStripMenuItem != null)
                {
                    this._OpenMelvaTraToolStripMenuItem.Click -= value2;
                }
                this._OpenMelvaTraToolStripMenuItem = value;
                if (this._OpenMelvaTraToolStripMenuItem != null)
                {
                    this._OpenMelvaTraToolStripMenuItem.Click += value2;
                }
            }
        }
    }
}
