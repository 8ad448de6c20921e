namespace SetDefaultPrinter
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class Form1 : global::System.Windows.Forms.Form
	{
		#region ENC
		private static global::System.Collections.Generic.List<global::System.WeakReference> __ENCList = new global::System.Collections.Generic.List<global::System.WeakReference>();
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute]
		public Form1() : base()
		{
			base.Load += this.Form1_Load;
			__ENCAddToList((object) this);
			this.InitializeComponent();
		}
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute]
		private static void __ENCAddToList(object value)
		{
			lock (__ENCList)
			{
				if (__ENCList.Count == __ENCList.Capacity)
				{
					int num = 0;
					int num2 = __ENCList.Count - 1;
					for (int i = 0; i <= num2; i++)
					{
						global::System.WeakReference weakReference = __ENCList[i];
						if (weakReference.IsAlive)
						{
							if (i != num)
								__ENCList[num] = weakReference;
							num++;
						}
					}
					__ENCList.RemoveRange(num, __ENCList.Count - num);
					__ENCList.Capacity = __ENCList.Count;
				}
				__ENCList.Add(new global::System.WeakReference(global::System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)));
			}
		}
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && this.components != null)
					this.components.Dispose();
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
		#endregion
		[global::System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Button1 = new global::System.Windows.Forms.Button();
			this.ComboBox1 = new global::System.Windows.Forms.ComboBox();
			this.Button2 = new global::System.Windows.Forms.Button();
			this.Label1 = new global::System.Windows.Forms.Label();
			this.Label2 = new global::System.Windows.Forms.Label();
			this.GroupBox1 = new global::System.Windows.Forms.GroupBox();
			this.ComboBox2 = new global::System.Windows.Forms.ComboBox();
			this.GroupBox1.SuspendLayout();
			this.SuspendLayout();
			//Button1
			this.Button1.Location = new global::System.Drawing.Point(93, 99);
			this.Button1.Name = "Button1";
			this.Button1.Size = new global::System.Drawing.Size(75, 23);
			this.Button1.TabIndex = 0;
			this.Button1.Text = "Save";
			this.Button1.UseVisualStyleBackColor = true;
			//ComboBox1
			this.ComboBox1.DropDownStyle = global::System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.ComboBox1.FormattingEnabled = true;
			this.ComboBox1.Location = new global::System.Drawing.Point(69, 31);
			this.ComboBox1.Name = "ComboBox1";
			this.ComboBox1.Size = new global::System.Drawing.Size(180, 21);
			this.ComboBox1.TabIndex = 1;
			//Button2
			this.Button2.Location = new global::System.Drawing.Point(174, 99);
			this.Button2.Name = "Button2";
			this.Button2.Size = new global::System.Drawing.Size(75, 23);
			this.Button2.TabIndex = 2;
			this.Button2.Text = "Cancel";
			this.Button2.UseVisualStyleBackColor = true;
			//Label1
			this.Label1.AutoSize = true;
			this.Label1.Location = new global::System.Drawing.Point(24, 34);
			this.Label1.Name = "Label1";
			this.Label1.Size = new global::System.Drawing.Size(39, 13);
			this.Label1.TabIndex = 3;
			this.Label1.Text = "Pallet :";
			//Label2
			this.Label2.AutoSize = true;
			this.Label2.Location = new global::System.Drawing.Point(24, 63);
			this.Label2.Name = "Label2";
			this.Label2.Size = new global::System.Drawing.Size(31, 13);
			this.Label2.TabIndex = 4;
			this.Label2.Text = "Box :";
			//GroupBox1
			this.GroupBox1.Controls.Add(this.ComboBox2);
			this.GroupBox1.Controls.Add(this.ComboBox1);
			this.GroupBox1.Controls.Add(this.Label2);
			this.GroupBox1.Controls.Add(this.Button1);
			this.GroupBox1.Controls.Add(this.Label1);
			this.GroupBox1.Controls.Add(this.Button2);
			this.GroupBox1.Location = new global::System.Drawing.Point(8, 5);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new global::System.Drawing.Size(274, 132);
			this.GroupBox1.TabIndex = 5;
			this.GroupBox1.TabStop = false;
			//ComboBox2
			this.ComboBox2.DropDownStyle = global::System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.ComboBox2.FormattingEnabled = true;
			this.ComboBox2.Location = new global::System.Drawing.Point(69, 60);
			this.ComboBox2.Name = "ComboBox2";
			this.ComboBox2.Size = new global::System.Drawing.Size(180, 21);
			this.ComboBox2.TabIndex = 5;
			//Form1
			this.AutoScaleDimensions = new global::System.Drawing.SizeF(6f, 13f);
			this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new global::System.Drawing.Size(288, 145);
			this.Controls.Add(this.GroupBox1);
			this.FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Name = "Form1";
			this.StartPosition = global::System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "SetPrinter";
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox1.PerformLayout();
			this.ResumeLayout(false);
		}
		
		internal virtual global::System.Windows.Forms.Button Button1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = this.Button1_Click;
				if (_Button1 != null)
					_Button1.Click -= value2;
				_Button1 = value;
				if (_Button1 != null)
					_Button1.Click += value2;
			}
		}
		private global::System.Windows.Forms.Button _Button1;
		
		internal virtual global::System.Windows.Forms.ComboBox ComboBox1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _ComboBox1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ComboBox1 = value;
			}
		}
		private global::System.Windows.Forms.ComboBox _ComboBox1;
		
		internal virtual global::System.Windows.Forms.Button Button2
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button2;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = this.Button2_Click;
				if (_Button2 != null)
					_Button2.Click -= value2;
				_Button2 = value;
				if (_Button2 != null)
					_Button2.Click += value2;
			}
		}
		private global::System.Windows.Forms.Button _Button2;
		
		internal virtual global::System.Windows.Forms.Label Label1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}
		private global::System.Windows.Forms.Label _Label1;
		
		internal virtual global::System.Windows.Forms.Label Label2
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label2;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}
		private global::System.Windows.Forms.Label _Label2;
		
		internal virtual global::System.Windows.Forms.GroupBox GroupBox1
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _GroupBox1;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}
		private global::System.Windows.Forms.GroupBox _GroupBox1;
		
		internal virtual global::System.Windows.Forms.ComboBox ComboBox2
		{
			[global::System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _ComboBox2;
			}
			[global::System.Diagnostics.DebuggerNonUserCode()]
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_ComboBox2 = value;
			}
		}
		private global::System.Windows.Forms.ComboBox _ComboBox2;
	}
}
