namespace Launcher
{
	public partial class AppIcon : global::System.Windows.Forms.UserControl
	{

		//UserControl overrides dispose to clean up the component list.
		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && components != null)
				{
					components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		//Required by the Windows Form Designer
		private global::System.ComponentModel.IContainer components;

		//NOTE: The following procedure is required by the Windows Form Designer
		//It can be modified using the Windows Form Designer.  
		//Do not modify it using the code editor.
		[global::System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new global::System.ComponentModel.Container();
			this.ToolTip1 = new global::System.Windows.Forms.ToolTip(this.components);
			this.PictureBox1 = new global::System.Windows.Forms.PictureBox();
			this.ContextMenuStrip1 = new global::System.Windows.Forms.ContextMenuStrip(this.components);
			this.OpenToolStripMenuItem = new global::System.Windows.Forms.ToolStripMenuItem();
			this.DeleteToolStripMenuItem = new global::System.Windows.Forms.ToolStripMenuItem();
			((global::System.ComponentModel.ISupportInitialize)this.PictureBox1).BeginInit();
			this.ContextMenuStrip1.SuspendLayout();
			this.SuspendLayout();
			this.PictureBox1.Dock = global::System.Windows.Forms.DockStyle.Fill;
			this.PictureBox1.Image = global::Launcher.My.Resources.Resources.applauncher;
			this.PictureBox1.Location = new global::System.Drawing.Point(4, 4);
			this.PictureBox1.Margin = new global::System.Windows.Forms.Padding(5, 6, 5, 17);
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.Size = new global::System.Drawing.Size(77, 60);
			this.PictureBox1.SizeMode = global::System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox1.TabIndex = 0;
			this.PictureBox1.TabStop = false;
			this.ContextMenuStrip1.Items.AddRange(new global::System.Windows.Forms.ToolStripItem[] { this.OpenToolStripMenuItem, this.DeleteToolStripMenuItem });
			this.ContextMenuStrip1.Name = "ContextMenuStrip1";
			this.ContextMenuStrip1.Size = new global::System.Drawing.Size(108, 48);
			this.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem";
			this.OpenToolStripMenuItem.Size = new global::System.Drawing.Size(107, 22);
			this.OpenToolStripMenuItem.Text = "Open";
			this.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem";
			this.DeleteToolStripMenuItem.Size = new global::System.Drawing.Size(107, 22);
			this.DeleteToolStripMenuItem.Text = "Delete";
			this.AutoScaleDimensions = new global::System.Drawing.SizeF(7f, 15f);
			this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.PictureBox1);
			this.Cursor = global::System.Windows.Forms.Cursors.Hand;
			this.Font = new global::System.Drawing.Font("Segoe UI", 9f);
			this.Margin = new global::System.Windows.Forms.Padding(0, 4, 0, 4);
			this.Name = "AppIcon";
			this.Padding = new global::System.Windows.Forms.Padding(4, 4, 4, 27);
			this.Size = new global::System.Drawing.Size(85, 91);
			((global::System.ComponentModel.ISupportInitialize)this.PictureBox1).EndInit();
			this.ContextMenuStrip1.ResumeLayout(false);
			this.ResumeLayout(false);

		}

		internal virtual global::System.Windows.Forms.PictureBox PictureBox1 {
			get { return _PictureBox1; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler eventHandler = this.AppIcon_MouseLeave;
				global::System.EventHandler eventHandler1 = this.AppIcon_MouseEnter;
				global::System.Windows.Forms.MouseEventHandler eventHandler2 = this.AppIcon_Click;
				if (_PictureBox1 != null) {
					_PictureBox1.MouseLeave -= eventHandler;
					_PictureBox1.MouseEnter -= eventHandler1;
					_PictureBox1.MouseDown -= eventHandler2;
				}
				_PictureBox1 = value;
				if (_PictureBox1 != null) {
					_PictureBox1.MouseLeave += eventHandler;
					_PictureBox1.MouseEnter += eventHandler1;
					_PictureBox1.MouseDown += eventHandler2;
				}
			}
		}

		private global::System.Windows.Forms.PictureBox _PictureBox1;

		internal virtual global::System.Windows.Forms.ToolTip ToolTip1 {
			get { return _ToolTip1; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _ToolTip1 = value; }
		}
		private global::System.Windows.Forms.ToolTip _ToolTip1;

		internal virtual global::System.Windows.Forms.ContextMenuStrip ContextMenuStrip1 {
			get { return _ContextMenuStrip1; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set { _ContextMenuStrip1 = value; }
		}
		private global::System.Windows.Forms.ContextMenuStrip _ContextMenuStrip1;

		internal virtual global::System.Windows.Forms.ToolStripMenuItem OpenToolStripMenuItem {
			get { return _OpenToolStripMenuItem; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler eventHandler = this.OpenToolStripMenuItem_Click;
				if (_OpenToolStripMenuItem != null) {
					_OpenToolStripMenuItem.Click -= eventHandler;
				}
				_OpenToolStripMenuItem = value;
				if (_OpenToolStripMenuItem != null) {
					_OpenToolStripMenuItem.Click += eventHandler;
				}
			}
		}
		private global::System.Windows.Forms.ToolStripMenuItem _OpenToolStripMenuItem;

		internal virtual global::System.Windows.Forms.ToolStripMenuItem DeleteToolStripMenuItem {
			get { return _DeleteToolStripMenuItem; }
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set {
				global::System.EventHandler eventHandler = this.DeleteToolStripMenuItem_Click;
				if (_DeleteToolStripMenuItem != null) {
					_DeleteToolStripMenuItem.Click -= eventHandler;
				}
				_DeleteToolStripMenuItem = value;
				if (_DeleteToolStripMenuItem != null) {
					_DeleteToolStripMenuItem.Click += eventHandler;
				}
			}
		}
		private global::System.Windows.Forms.ToolStripMenuItem _DeleteToolStripMenuItem;
	}
}
