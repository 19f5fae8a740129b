using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using static QUATAREL_P1X.Module1;
using static Microsoft.VisualBasic.CompilerServices.Conversions;

namespace QUATAREL_P1X
{
	[DesignerGenerated()]
	public partial class Form1 : Form
	{
        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}

			base.Dispose(disposing);
		}

		public Form1()
		{
			FormClosing += new FormClosingEventHandler(Form1_FormClosing);
			Shown += new EventHandler(Form1_Shown);
			tickCount = 0;
			InitializeComponent();
		}

		// Required by the Windows Form Designer

		private IContainer components;

		// NOTE: The following procedure is required by the Windows Form Designer
		// It can be modified using the Windows Form Designer.  
		// Do not modify it using the code editor.
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
            components = new Container();
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.GroupBox1 = new GroupBox();
            this.ProgressBar1 = new ProgressBar();
            this.ListBox1 = new ListBox();
            this.Button1 = new Button();
            this.CheckBox1 = new CheckBox();
            this.Timer1 = new Timer(this.components);
            this.Button2 = new Button();
            this.Label2 = new Label();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.ProgressBar1);
            this.GroupBox1.Location = new Point(12, 12);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new Size(412, 46);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "進行状況";
            // 
            // ProgressBar1
            // 
            this.ProgressBar1.Location = new Point(6, 18);
            this.ProgressBar1.Name = "ProgressBar1";
            this.ProgressBar1.Size = new Size(400, 18);
            this.ProgressBar1.Style = ProgressBarStyle.Marquee;
            this.ProgressBar1.TabIndex = 0;
            // 
            // ListBox1
            // 
            this.ListBox1.FormattingEnabled = true;
            this.ListBox1.ItemHeight = 12;
            this.ListBox1.Items.AddRange(new object[] { "そのまましばらくお待ちください" });
            this.ListBox1.Location = new Point(12, 76);
            this.ListBox1.Name = "ListBox1";
            this.ListBox1.Size = new Size(412, 88);
            this.ListBox1.TabIndex = 1;
            // 
            // Button1
            // 
            this.Button1.Enabled = false;
            this.Button1.Location = new Point(370, 172);
            this.Button1.Name = "Button1";
            this.Button1.Size = new Size(54, 25);
            this.Button1.TabIndex = 2;
            this.Button1.Text = "終了";
            this.Button1.UseVisualStyleBackColor = true;
            // 
            // CheckBox1
            // 
            this.CheckBox1.AutoSize = true;
            this.CheckBox1.Enabled = false;
            this.CheckBox1.Location = new Point(12, 177);
            this.CheckBox1.Name = "CheckBox1";
            this.CheckBox1.Size = new Size(132, 16);
            this.CheckBox1.TabIndex = 3;
            this.CheckBox1.Text = "QUATAREL-T7Xを起動する";
            this.CheckBox1.UseVisualStyleBackColor = true;
            // 
            // Timer1
            // 
            this.Timer1.Interval = 500;
            // 
            // Button2
            // 
            this.Button2.Enabled = false;
            this.Button2.Location = new Point(299, 172);
            this.Button2.Name = "Button2";
            this.Button2.Size = new Size(54, 25);
            this.Button2.TabIndex = 4;
            this.Button2.Text = "開始";
            this.Button2.UseVisualStyleBackColor = true;
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Location = new Point(12, 61);
            this.Label2.Name = "Label2";
            this.Label2.Size = new Size(193, 12);
            this.Label2.TabIndex = 5;
            this.Label2.Text = "ダウンロードサーバ：公式リリースサーバー";
            // 
            // Form1
            // 
            this.AcceptButton = this.Button2;
            this.AutoScaleDimensions = new SizeF(6F, 12F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(436, 208);
            this.ControlBox = false;
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Button2);
            this.Controls.Add(this.CheckBox1);
            this.Controls.Add(this.Button1);
            this.Controls.Add(this.ListBox1);
            this.Controls.Add(this.GroupBox1);
            this.FormBorderStyle = FormBorderStyle.FixedSingle;
            this.Icon = (Icon)resources.GetObject("$this.Icon");
            this.MaximizeBox = false;
            this.Name = "Form1";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "QUATAREL-P108";
            this.TopMost = true;
            this.GroupBox1.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        internal virtual GroupBox GroupBox1
        {
			[DebuggerNonUserCode()]
			get
			{
				return _GroupBox1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}
		private GroupBox _GroupBox1;

        internal virtual ProgressBar ProgressBar1
        {
			[DebuggerNonUserCode()]
			get
			{
				return _ProgressBar1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ProgressBar1 = value;
			}
		}
		private ProgressBar _ProgressBar1;

        internal virtual ListBox ListBox1
        {
			[DebuggerNonUserCode()]
			get
			{
				return _ListBox1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ListBox1 = value;
			}
		}
		private ListBox _ListBox1;

        internal virtual Button Button1
        {
			[DebuggerNonUserCode()]
			get
			{
				return _Button1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button1 != null)
				{
					_Button1.Click -= Button1_Click;
				}

				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.Click += Button1_Click;
				}
			}
		}
		private Button _Button1;

        internal virtual CheckBox CheckBox1
        {
			[DebuggerNonUserCode()]
			get
			{
				return _CheckBox1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CheckBox1 = value;
			}
		}
		private CheckBox _CheckBox1;

        internal virtual Timer Timer1
        {
			[DebuggerNonUserCode()]
			get
			{
				return _Timer1;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Timer1 != null)
				{
					_Timer1.Tick -= Timer1_Tick;
				}

				_Timer1 = value;
				if (_Timer1 != null)
				{
					_Timer1.Tick += Timer1_Tick;
				}
			}
		}
		private Timer _Timer1;

        internal virtual Button Button2
        {
			[DebuggerNonUserCode()]
			get
			{
				return _Button2;
			}

			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Button2 != null)
				{
					_Button2.Click -= Button2_Click;
				}

				_Button2 = value;
				if (_Button2 != null)
				{
					_Button2.Click += Button2_Click;
				}
			}
		}
		private Button _Button2;

        internal virtual Label Label2
        {
			[DebuggerNonUserCode()]
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}
		private Label _Label2;
	}
}
