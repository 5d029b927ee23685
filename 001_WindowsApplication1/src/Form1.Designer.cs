using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
namespace WindowsApplication1
{
	[DesignerGenerated]
	public partial class Form1 : Form
	{
		[DebuggerNonUserCode]
		public Form1()
		{
			Load += Form1_Load;
			__ENCAddToList(this);
			InitializeComponent();
		}

		[DebuggerNonUserCode]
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

		private IContainer components;
		[AccessedThroughProperty("Button1")]
		private Button _Button1;
		[AccessedThroughProperty("TextBox1")]
		private TextBox _TextBox1;
		[AccessedThroughProperty("Label1")]
		private Label _Label1;
		[AccessedThroughProperty("RadioButton1")]
		private RadioButton _RadioButton1;
		[AccessedThroughProperty("RadioButton2")]
		private RadioButton _RadioButton2;
		[AccessedThroughProperty("Label2")]
		private Label _Label2;
		[AccessedThroughProperty("TextBox2")]
		private TextBox _TextBox2;
		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[DllImport("kernel32", EntryPoint = "Sleep", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
		private static extern void Sleep(long dwMilliseconds);

		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.Button1 = new Button();
			this.TextBox1 = new TextBox();
			this.Label1 = new Label();
			this.RadioButton1 = new RadioButton();
			this.RadioButton2 = new RadioButton();
			this.Label2 = new Label();
			this.TextBox2 = new TextBox();
			this.GroupBox1 = new GroupBox();
			this.GroupBox1.SuspendLayout();
			SuspendLayout();
			Button1.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Regular, GraphicsUnit.Point, ((byte)(238)));
			Button1.Location = new Point(83, 134);
			Button1.Name = "Button1";
			Button1.Size = new Size(141, 45);
			Button1.TabIndex = 0;
			Button1.Text = "Button1";
			Button1.UseVisualStyleBackColor = true;

			TextBox1.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Regular, GraphicsUnit.Point, ((byte)(238)));
			TextBox1.Location = new Point(163, 13);
			TextBox1.Name = "TextBox1";
			TextBox1.Size = new Size(36, 22);
			TextBox1.TabIndex = 1;

			Label1.AutoSize = true;
			Label1.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Regular, GraphicsUnit.Point, ((byte)(238)));
			Label1.Location = new Point(27, 16);
			Label1.Name = "Label1";
			Label1.Size = new Size(130, 16);
			Label1.TabIndex = 2;
			Label1.Text = "Képernyő azonosító:";

			RadioButton1.AutoSize = true;
			RadioButton1.Checked = true;
			RadioButton1.Location = new Point(7, 18);
			RadioButton1.Name = "RadioButton1";
			RadioButton1.Size = new Size(14, 13);
			RadioButton1.TabIndex = 3;
			RadioButton1.TabStop = true;
			RadioButton1.UseVisualStyleBackColor = true;

			RadioButton2.AutoSize = true;
			RadioButton2.Location = new Point(7, 53);
			RadioButton2.Name = "RadioButton2";
			RadioButton2.Size = new Size(14, 13);
			RadioButton2.TabIndex = 4;
			RadioButton2.UseVisualStyleBackColor = true;

			Label2.AutoSize = true;
			Label2.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Regular, GraphicsUnit.Point, ((byte)(238)));
			Label2.Location = new Point(64, 51);
			Label2.Name = "Label2";
			Label2.Size = new Size(93, 16);
			Label2.TabIndex = 5;
			Label2.Text = "MAC address:";

			TextBox2.Font = new Font("Microsoft Sans Serif", 9.75f, FontStyle.Regular, GraphicsUnit.Point, ((byte)(238)));
			TextBox2.Location = new Point(163, 51);
			TextBox2.Name = "TextBox2";
			TextBox2.Size = new Size(109, 22);
			TextBox2.TabIndex = 6;

			GroupBox1.Controls.Add(TextBox2);
			GroupBox1.Controls.Add(Label2);
			GroupBox1.Controls.Add(RadioButton2);
			GroupBox1.Controls.Add(RadioButton1);
			GroupBox1.Controls.Add(Label1);
			GroupBox1.Controls.Add(TextBox1);
			GroupBox1.Location = new Point(16, 15);
			GroupBox1.Name = "GroupBox1";
			GroupBox1.Size = new Size(293, 100);
			GroupBox1.TabIndex = 7;
			GroupBox1.TabStop = false;
			GroupBox1.Text = "GroupBox1";

			AutoScaleDimensions = new SizeF(6.0f, 13.0f);
			AutoScaleMode = AutoScaleMode.Font;
			ClientSize = new Size(327, 197);
			Controls.Add(GroupBox1);
			Controls.Add(Button1);
			Name = "Form1";
			Text = "Sun Vnc";
			GroupBox1.ResumeLayout(false);
			GroupBox1.PerformLayout();
			ResumeLayout(false);
		}

		internal virtual Button Button1
		{
			[DebuggerNonUserCode]
			get { return _Button1; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set
			{
				EventHandler value2 = Button1_Click;
				if (_Button1 != null)
				{
					_Button1.Click -= value2;
				}
				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.Click += value2;
				}
			}
		}

		internal virtual TextBox TextBox1
		{
			[DebuggerNonUserCode]
			get { return _TextBox1; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set { _TextBox1 = value; }
		}

		internal virtual Label Label1
		{
			[DebuggerNonUserCode]
			get { return _Label1; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set { _Label1 = value; }
		}

		internal virtual RadioButton RadioButton1
		{
			[DebuggerNonUserCode]
			get { return _RadioButton1; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set
			{
				EventHandler value2 = RadioButton1_CheckedChanged;
				if (_RadioButton1 != null)
				{
					_RadioButton1.CheckedChanged -= value2;
				}
				_RadioButton1 = value;
				if (_RadioButton1 != null)
				{
					_RadioButton1.CheckedChanged += value2;
				}
			}
		}

		internal virtual RadioButton RadioButton2
		{
			[DebuggerNonUserCode]
			get { return _RadioButton2; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set
			{
				EventHandler value2 = RadioButton2_CheckedChanged;
				if (_RadioButton2 != null)
				{
					_RadioButton2.CheckedChanged -= value2;
				}
				_RadioButton2 = value;
				if (_RadioButton2 != null)
				{
					_RadioButton2.CheckedChanged += value2;
				}
			}
		}

		internal virtual Label Label2
		{
			[DebuggerNonUserCode]
			get { return _Label2; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set { _Label2 = value; }
		}

		internal virtual TextBox TextBox2
		{
			[DebuggerNonUserCode]
			get { return _TextBox2; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set { _TextBox2 = value; }
		}

		internal virtual GroupBox GroupBox1
		{
			[DebuggerNonUserCode]
			get { return _GroupBox1; }
			[MethodImpl(MethodImplOptions.Synchronized), DebuggerNonUserCode]
			set { _GroupBox1 = value; }
		}
	}
}
