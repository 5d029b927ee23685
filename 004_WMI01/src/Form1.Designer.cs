using System.Collections.Generic;
using System.Runtime.CompilerServices;
namespace WMI_01
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Form1 :global::System.Windows.Forms.Form
    {
        private global::System.ComponentModel.IContainer components;

        [global::System.Diagnostics.DebuggerNonUserCode()]
        public Form1()
        {
          __ENCAddToList(this);
          InitializeComponent();

            Load += Form1_Load;
        }
        private static List<global::System.WeakReference> __ENCList = new List<global::System.WeakReference>();
        [global::System.Diagnostics.DebuggerNonUserCode()]
        private static void __ENCAddToList(object value)
        {
            lock (__ENCList)
            {
                var count = __ENCList.Count;

                if (count == __ENCList.Capacity)
                {
                    // Wipe out all dead weak references
                    int NewIndex = 0;
                    int num = count - 1;
                    for (int i = 0; i <= num; i++)
                    {
                        if (__ENCList[i].IsAlive)
                        {
                            if (i != NewIndex)
                                __ENCList[NewIndex] = __ENCList[i];
                            NewIndex += 1;
                        }
                    }
                    __ENCList.RemoveRange(NewIndex, __ENCList.Count - NewIndex);
                    __ENCList.Capacity = __ENCList.Count;
                }

                __ENCList.Add(new global::System.WeakReference(RuntimeHelpers.GetObjectValue(value)));
            }
        }

        //Form overrides dispose to clean up the component list.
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
        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.Label1 = new global::System.Windows.Forms.Label();
            this.Label3 = new global::System.Windows.Forms.Label();
            this.Label5 = new global::System.Windows.Forms.Label();
            this.Button1 = new global::System.Windows.Forms.Button();
            this.TextBox1 = new global::System.Windows.Forms.TextBox();
            this.ListView1 = new global::System.Windows.Forms.ListView();
            this.ColumnHeader1 = new global::System.Windows.Forms.ColumnHeader();
            this.ColumnHeader2 = new global::System.Windows.Forms.ColumnHeader();
            this.TextBox3 = new global::System.Windows.Forms.TextBox();
            this.TextBox4 = new global::System.Windows.Forms.TextBox();
            this.Label6 = new global::System.Windows.Forms.Label();
            this.Label7 = new global::System.Windows.Forms.Label();
            this.TextBox5 = new global::System.Windows.Forms.TextBox();
            this.Label8 = new global::System.Windows.Forms.Label();
            this.Label9 = new global::System.Windows.Forms.Label();
            this.TextBox7 = new global::System.Windows.Forms.TextBox();
            this.TextBox8 = new global::System.Windows.Forms.TextBox();
            this.Label10 = new global::System.Windows.Forms.Label();
            this.TextBox6 = new global::System.Windows.Forms.TextBox();
            this.Label11 = new global::System.Windows.Forms.Label();
            this.ListBox2 = new global::System.Windows.Forms.ListBox();
            this.TextBox9 = new global::System.Windows.Forms.TextBox();
            this.Label12 = new global::System.Windows.Forms.Label();
            this.ListBox4 = new global::System.Windows.Forms.ListBox();
            this.TextBox10 = new global::System.Windows.Forms.TextBox();
            this.Label2 = new global::System.Windows.Forms.Label();
            this.ListView2 = new global::System.Windows.Forms.ListView();
            this.ColumnHeader3 = new global::System.Windows.Forms.ColumnHeader();
            this.ColumnHeader4 = new global::System.Windows.Forms.ColumnHeader();
            this.ColumnHeader5 = new global::System.Windows.Forms.ColumnHeader();
            this.Label4 = new global::System.Windows.Forms.Label();
            this.ListView3 = new global::System.Windows.Forms.ListView();
            this.ColumnHeader6 = new global::System.Windows.Forms.ColumnHeader();
            this.ColumnHeader7 = new global::System.Windows.Forms.ColumnHeader();
            this.SuspendLayout();
            // 
            // Label1
            // 
            this.Label1.AutoSize = true;
            this.Label1.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label1.Location = new global::System.Drawing.Point(33, 92);
            this.Label1.Name = "Label1";
            this.Label1.Size = new global::System.Drawing.Size(96, 16);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "Op.rendszer:";
            // 
            // Label3
            // 
            this.Label3.AutoSize = true;
            this.Label3.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label3.Location = new global::System.Drawing.Point(28, 118);
            this.Label3.Name = "Label3";
            this.Label3.Size = new global::System.Drawing.Size(101, 16);
            this.Label3.TabIndex = 2;
            this.Label3.Text = "Szerviz Pack:";
            // 
            // Label5
            // 
            this.Label5.AutoSize = true;
            this.Label5.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label5.Location = new global::System.Drawing.Point(43, 568);
            this.Label5.Name = "Label5";
            this.Label5.Size = new global::System.Drawing.Size(78, 16);
            this.Label5.TabIndex = 4;
            this.Label5.Text = "Nyomtató:";
            // 
            // Button1
            // 
            this.Button1.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 12.0f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Button1.Location = new global::System.Drawing.Point(379, 37);
            this.Button1.Name = "Button1";
            this.Button1.Size = new global::System.Drawing.Size(320, 427);
            this.Button1.TabIndex = 6;
            this.Button1.Text = "Ha Petra vagy, akkor nyomjad meg!";
            this.Button1.UseVisualStyleBackColor = true;
            // 
            // TextBox1
            // 
            this.TextBox1.BackColor = global::System.Drawing.SystemColors.Window;
            this.TextBox1.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.TextBox1.Location = new global::System.Drawing.Point(135, 89);
            this.TextBox1.Name = "TextBox1";
            this.TextBox1.ReadOnly = true;
            this.TextBox1.Size = new global::System.Drawing.Size(229, 22);
            this.TextBox1.TabIndex = 9;
            // 
            // ListView1
            // 
            this.ListView1.Columns.AddRange(new global::System.Windows.Forms.ColumnHeader[] { this.ColumnHeader1, this.ColumnHeader2 });
            this.ListView1.FullRowSelect = true;
            this.ListView1.Location = new global::System.Drawing.Point(135, 265);
            this.ListView1.Name = "ListView1";
            this.ListView1.Scrollable = false;
            this.ListView1.Size = new global::System.Drawing.Size(229, 97);
            this.ListView1.TabIndex = 16;
            this.ListView1.UseCompatibleStateImageBehavior = false;
            this.ListView1.View = global::System.Windows.Forms.View.Details;
            // 
            // ColumnHeader1
            // 
            this.ColumnHeader1.Text = "Teljes méret";
            this.ColumnHeader1.Width = 110;
            // 
            // ColumnHeader2
            // 
            this.ColumnHeader2.Text = "Szabad hely";
            this.ColumnHeader2.Width = 114;
            // 
            // TextBox3
            // 
            this.TextBox3.BackColor = global::System.Drawing.SystemColors.Window;
            this.TextBox3.Location = new global::System.Drawing.Point(135, 117);
            this.TextBox3.Name = "TextBox3";
            this.TextBox3.ReadOnly = true;
            this.TextBox3.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox3.TabIndex = 18;
            // 
            // TextBox4
            // 
            this.TextBox4.Location = new global::System.Drawing.Point(135, 37);
            this.TextBox4.Name = "TextBox4";
            this.TextBox4.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox4.TabIndex = 19;
            // 
            // Label6
            // 
            this.Label6.AutoSize = true;
            this.Label6.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label6.Location = new global::System.Drawing.Point(24, 42);
            this.Label6.Name = "Label6";
            this.Label6.Size = new global::System.Drawing.Size(111, 16);
            this.Label6.TabIndex = 20;
            this.Label6.Text = "Inf leltári szám:";
            // 
            // Label7
            // 
            this.Label7.AutoSize = true;
            this.Label7.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label7.Location = new global::System.Drawing.Point(88, 171);
            this.Label7.Name = "Label7";
            this.Label7.Size = new global::System.Drawing.Size(43, 16);
            this.Label7.TabIndex = 22;
            this.Label7.Text = "CPU:";
            // 
            // TextBox5
            // 
            this.TextBox5.Location = new global::System.Drawing.Point(135, 197);
            this.TextBox5.Name = "TextBox5";
            this.TextBox5.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox5.TabIndex = 23;
            // 
            // Label8
            // 
            this.Label8.AutoSize = true;
            this.Label8.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label8.Location = new global::System.Drawing.Point(107, 61);
            this.Label8.Name = "Label8";
            this.Label8.Size = new global::System.Drawing.Size(26, 16);
            this.Label8.TabIndex = 25;
            this.Label8.Text = "IP:";
            // 
            // Label9
            // 
            this.Label9.AutoSize = true;
            this.Label9.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label9.Location = new global::System.Drawing.Point(59, 198);
            this.Label9.Name = "Label9";
            this.Label9.Size = new global::System.Drawing.Size(72, 16);
            this.Label9.TabIndex = 26;
            this.Label9.Text = "Memória:";
            // 
            // TextBox7
            // 
            this.TextBox7.BackColor = global::System.Drawing.SystemColors.Window;
            this.TextBox7.Location = new global::System.Drawing.Point(135, 63);
            this.TextBox7.Name = "TextBox7";
            this.TextBox7.ReadOnly = true;
            this.TextBox7.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox7.TabIndex = 27;
            // 
            // TextBox8
            // 
            this.TextBox8.BackColor = global::System.Drawing.SystemColors.Window;
            this.TextBox8.Location = new global::System.Drawing.Point(135, 144);
            this.TextBox8.Name = "TextBox8";
            this.TextBox8.ReadOnly = true;
            this.TextBox8.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox8.TabIndex = 29;
            // 
            // Label10
            // 
            this.Label10.AutoSize = true;
            this.Label10.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label10.Location = new global::System.Drawing.Point(85, 145);
            this.Label10.Name = "Label10";
            this.Label10.Size = new global::System.Drawing.Size(44, 16);
            this.Label10.TabIndex = 28;
            this.Label10.Text = "MAC:";
            // 
            // TextBox6
            // 
            this.TextBox6.BackColor = global::System.Drawing.SystemColors.Window;
            this.TextBox6.Location = new global::System.Drawing.Point(135, 171);
            this.TextBox6.Name = "TextBox6";
            this.TextBox6.ReadOnly = true;
            this.TextBox6.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox6.TabIndex = 30;
            // 
            // Label11
            // 
            this.Label11.AutoSize = true;
            this.Label11.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label11.Location = new global::System.Drawing.Point(84, 232);
            this.Label11.Name = "Label11";
            this.Label11.Size = new global::System.Drawing.Size(45, 16);
            this.Label11.TabIndex = 32;
            this.Label11.Text = "HDD:";
            // 
            // ListBox2
            // 
            this.ListBox2.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.ListBox2.FormattingEnabled = true;
            this.ListBox2.ItemHeight = 16;
            this.ListBox2.Location = new global::System.Drawing.Point(135, 223);
            this.ListBox2.Name = "ListBox2";
            this.ListBox2.Size = new global::System.Drawing.Size(229, 36);
            this.ListBox2.TabIndex = 33;
            // 
            // TextBox9
            // 
            this.TextBox9.Location = new global::System.Drawing.Point(135, 368);
            this.TextBox9.Name = "TextBox9";
            this.TextBox9.Size = new global::System.Drawing.Size(229, 20);
            this.TextBox9.TabIndex = 34;
            // 
            // Label12
            // 
            this.Label12.AutoSize = true;
            this.Label12.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label12.Location = new global::System.Drawing.Point(43, 369);
            this.Label12.Name = "Label12";
            this.Label12.Size = new global::System.Drawing.Size(88, 16);
            this.Label12.TabIndex = 35;
            this.Label12.Text = "Hálókártya:";
            // 
            // ListBox4
            // 
            this.ListBox4.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.ListBox4.FormattingEnabled = true;
            this.ListBox4.HorizontalScrollbar = true;
            this.ListBox4.ItemHeight = 16;
            this.ListBox4.Location = new global::System.Drawing.Point(135, 394);
            this.ListBox4.Name = "ListBox4";
            this.ListBox4.Size = new global::System.Drawing.Size(229, 36);
            this.ListBox4.TabIndex = 37;
            // 
            // TextBox10
            // 
            this.TextBox10.Location = new global::System.Drawing.Point(139, 3);
            this.TextBox10.Name = "TextBox10";
            this.TextBox10.Size = new global::System.Drawing.Size(219, 20);
            this.TextBox10.TabIndex = 38;
            // 
            // Label2
            // 
            this.Label2.AutoSize = true;
            this.Label2.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label2.Location = new global::System.Drawing.Point(-5, 394);
            this.Label2.Name = "Label2";
            this.Label2.Size = new global::System.Drawing.Size(136, 16);
            this.Label2.TabIndex = 40;
            this.Label2.Text = "Csatolt meghajtók:";
            // 
            // ListView2
            // 
            this.ListView2.Columns.AddRange(new global::System.Windows.Forms.ColumnHeader[] { this.ColumnHeader3, this.ColumnHeader4, this.ColumnHeader5 });
            this.ListView2.FullRowSelect = true;
            this.ListView2.GridLines = true;
            this.ListView2.Location = new global::System.Drawing.Point(135, 539);
            this.ListView2.Name = "ListView2";
            this.ListView2.Size = new global::System.Drawing.Size(402, 97);
            this.ListView2.TabIndex = 42;
            this.ListView2.UseCompatibleStateImageBehavior = false;
            this.ListView2.View = global::System.Windows.Forms.View.Details;
            // 
            // ColumnHeader3
            // 
            this.ColumnHeader3.Text = "Nyomtató";
            this.ColumnHeader3.Width = 172;
            // 
            // ColumnHeader4
            // 
            this.ColumnHeader4.Text = "Port";
            this.ColumnHeader4.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Center;
            this.ColumnHeader4.Width = 87;
            // 
            // ColumnHeader5
            // 
            this.ColumnHeader5.Text = "Megosztási név";
            this.ColumnHeader5.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Center;
            this.ColumnHeader5.Width = 139;
            // 
            // Label4
            // 
            this.Label4.AutoSize = true;
            this.Label4.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Label4.Location = new global::System.Drawing.Point(27, 436);
            this.Label4.Name = "Label4";
            this.Label4.Size = new global::System.Drawing.Size(104, 16);
            this.Label4.TabIndex = 44;
            this.Label4.Text = "Megosztások:";
            // 
            // ListView3
            // 
            this.ListView3.Columns.AddRange(new global::System.Windows.Forms.ColumnHeader[] { this.ColumnHeader6, this.ColumnHeader7 });
            this.ListView3.FullRowSelect = true;
            this.ListView3.Location = new global::System.Drawing.Point(137, 436);
            this.ListView3.Name = "ListView3";
            this.ListView3.Size = new global::System.Drawing.Size(229, 97);
            this.ListView3.TabIndex = 45;
            this.ListView3.UseCompatibleStateImageBehavior = false;
            this.ListView3.View = global::System.Windows.Forms.View.Details;
            // 
            // ColumnHeader6
            // 
            this.ColumnHeader6.Text = "Név";
            this.ColumnHeader6.Width = 110;
            // 
            // ColumnHeader7
            // 
            this.ColumnHeader7.Text = "Path";
            this.ColumnHeader7.TextAlign = global::System.Windows.Forms.HorizontalAlignment.Center;
            this.ColumnHeader7.Width = 114;
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new global::System.Drawing.SizeF(6.0f, 13.0f);
            this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new global::System.Drawing.Size(722, 663);
            this.Controls.Add(this.ListView3);
            this.Controls.Add(this.Label4);
            this.Controls.Add(this.ListView2);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.TextBox10);
            this.Controls.Add(this.ListBox4);
            this.Controls.Add(this.Label12);
            this.Controls.Add(this.TextBox9);
            this.Controls.Add(this.ListBox2);
            this.Controls.Add(this.Label11);
            this.Controls.Add(this.TextBox6);
            this.Controls.Add(this.TextBox8);
            this.Controls.Add(this.Label10);
            this.Controls.Add(this.TextBox7);
            this.Controls.Add(this.Label9);
            this.Controls.Add(this.Label8);
            this.Controls.Add(this.TextBox5);
            this.Controls.Add(this.Label7);
            this.Controls.Add(this.Label6);
            this.Controls.Add(this.TextBox4);
            this.Controls.Add(this.TextBox3);
            this.Controls.Add(this.ListView1);
            this.Controls.Add(this.TextBox1);
            this.Controls.Add(this.Button1);
            this.Controls.Add(this.Label5);
            this.Controls.Add(this.Label3);
            this.Controls.Add(this.Label1);
            this.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 8.25f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, (byte)(238));
            this.Name = "Form1";
            this.Text = "Form1";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        internal virtual global::System.Windows.Forms.Label Label1 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label3 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label5 { get; set; }
        internal virtual global::System.Windows.Forms.Button Button1 {
            get
            {
                return _Button1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler value1 = Button1_Click;
                if (_Button1 != null)
                {
                    _Button1.Click -= value1;
                }
                _Button1 = value;
                if (_Button1 != null)
                {
                    _Button1.Click += value1;
                }
            }
        }
        private global::System.Windows.Forms.Button _Button1;
        internal virtual global::System.Windows.Forms.TextBox TextBox1 { get; set; }
        internal virtual global::System.Windows.Forms.ListView ListView1 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader1 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader2 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox3 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox4 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label6 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label7 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox5 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label8 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label9 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox7 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox8 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label10 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox6 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label11 { get; set; }
        internal virtual global::System.Windows.Forms.ListBox ListBox2 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox9 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label12 { get; set; }
        internal virtual global::System.Windows.Forms.ListBox ListBox4 { get; set; }
        internal virtual global::System.Windows.Forms.TextBox TextBox10 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label2 { get; set; }
        internal virtual global::System.Windows.Forms.ListView ListView2 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader3 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader4 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader5 { get; set; }
        internal virtual global::System.Windows.Forms.Label Label4 { get; set; }
        internal virtual global::System.Windows.Forms.ListView ListView3 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader6 { get; set; }
        internal virtual global::System.Windows.Forms.ColumnHeader ColumnHeader7 { get; set; }
        public global::System.Windows.Forms.ListViewItem lSingleItem;
        public global::System.Windows.Forms.ListViewItem lSingleItem2;
        [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
        private object _objWMIService;

        private object objWMIService {
            get { return _objWMIService; }
            set { _objWMIService = RuntimeHelpers.GetObjectValue(value); }
        }

        [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
        private object _objSWbemLocator;

        private object objSWbemLocator {
            get { return _objSWbemLocator; }
            set { _objSWbemLocator = RuntimeHelpers.GetObjectValue(value); }
        }

        [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
        private object _colItems;

        private object colItems {
            get { return _colItems; }
            set { _colItems = RuntimeHelpers.GetObjectValue(value); }
        }

        [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
        private object _objSWbemServices;

        private object objSWbemServices {
            get { return _objSWbemServices; }
            set { _objSWbemServices = RuntimeHelpers.GetObjectValue(value); }
        }

        [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
        private object _ManagementObject;

        private object ManagementObject {
            get { return _ManagementObject; }
            set { _ManagementObject = RuntimeHelpers.GetObjectValue(value); }
        }

        [global::System.Diagnostics.DebuggerBrowsable(global::System.Diagnostics.DebuggerBrowsableState.Never)]
        private object _colSwbemObjectSet;

        private object colSwbemObjectSet {
            get { return _colSwbemObjectSet; }
            set { _colSwbemObjectSet = RuntimeHelpers.GetObjectValue(value); }
        }

        private void Form1_Load(object sender, System.EventArgs e)
        {
            TextBox10.Text = "192.168.6.4";
        }
    }
}
