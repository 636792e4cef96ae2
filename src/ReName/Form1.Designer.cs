namespace Rename
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class Form1 : System.Windows.Forms.Form
	{
#region Windows フォーム デザイナで生成されたコード 

		//Form は dispose をオーバーライドしてコンポーネント一覧を消去します。		
		[System.Diagnostics.DebuggerNonUserCode()]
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

		//Windows フォーム デザイナで必要です。		
		private System.ComponentModel.IContainer components;

		//メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。		
		//Windows フォーム デザイナを使用して変更できます。		
		//コード エディタを使って変更しないでください。

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.PictureBox1 = new System.Windows.Forms.PictureBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.TextBox3 = new System.Windows.Forms.TextBox();
			this.Label3 = new System.Windows.Forms.Label();
			this.Button1 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button3 = new System.Windows.Forms.Button();
			this.Button4 = new System.Windows.Forms.Button();
			this.FolderBrowserDialog1 = new System.Windows.Forms.FolderBrowserDialog();
			this.Button5 = new System.Windows.Forms.Button();
			this.OpenFileDialog1 = new System.Windows.Forms.OpenFileDialog();
			this.ListBox1 = new System.Windows.Forms.ListBox();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.Button6 = new System.Windows.Forms.Button();
			this.CheckBox1 = new System.Windows.Forms.CheckBox();
			this.CheckBox2 = new System.Windows.Forms.CheckBox();
			this.CheckBox3 = new System.Windows.Forms.CheckBox();
			this.CheckBox4 = new System.Windows.Forms.CheckBox();
			this.TextBox1 = new System.Windows.Forms.TextBox();
			this.TextBox2 = new System.Windows.Forms.TextBox();
			this.TextBox4 = new System.Windows.Forms.TextBox();
			this.TextBox5 = new System.Windows.Forms.TextBox();
			this.PictureBox2 = new System.Windows.Forms.PictureBox();
			this.Button7 = new System.Windows.Forms.Button();
			this.CheckBox5 = new System.Windows.Forms.CheckBox();
			this.PictureBox3 = new System.Windows.Forms.PictureBox();
			this.PictureBox4 = new System.Windows.Forms.PictureBox();
			((System.ComponentModel.ISupportInitialize)this.PictureBox1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.PictureBox2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.PictureBox3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.PictureBox4).BeginInit();
			this.SuspendLayout();
			//			
			//PictureBox1			
			//			
			this.PictureBox1.BackColor = System.Drawing.SystemColors.Desktop;
			this.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PictureBox1.Location = new System.Drawing.Point(25, 16);
			this.PictureBox1.Name = "PictureBox1";
			this.PictureBox1.Size = new System.Drawing.Size(600, 450);
			this.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox1.TabIndex = 0;
			this.PictureBox1.TabStop = false;
			this.PictureBox1.WaitOnLoad = true;
			//			
			//Label1			
			//			
			this.Label1.AutoSize = true;
			this.Label1.Location = new System.Drawing.Point(23, 1);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(38, 12);
			this.Label1.TabIndex = 1;
			this.Label1.Text = "Label1";
			//			
			//TextBox3			
			//			
			this.TextBox3.Location = new System.Drawing.Point(647, 202);
			this.TextBox3.Name = "TextBox3";
			this.TextBox3.Size = new System.Drawing.Size(120, 19);
			this.TextBox3.TabIndex = 8;
			//			
			//Label3			
			//			
			this.Label3.AutoSize = true;
			this.Label3.Location = new System.Drawing.Point(645, 187);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(38, 12);
			this.Label3.TabIndex = 4;
			this.Label3.Text = "Label3";
			//			
			//Button1			
			//			
			this.Button1.Location = new System.Drawing.Point(647, 16);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(120, 30);
			this.Button1.TabIndex = 1;
			this.Button1.Text = "Button1";
			this.Button1.UseVisualStyleBackColor = true;
			//			
			//Button2			
			//			
			this.Button2.Location = new System.Drawing.Point(647, 277);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(120, 30);
			this.Button2.TabIndex = 11;
			this.Button2.Text = "Button2";
			this.Button2.UseVisualStyleBackColor = true;
			//			
			//Button3			
			//			
			this.Button3.Location = new System.Drawing.Point(707, 313);
			this.Button3.Name = "Button3";
			this.Button3.Size = new System.Drawing.Size(60, 30);
			this.Button3.TabIndex = 12;
			this.Button3.Text = "Button3";
			this.Button3.UseVisualStyleBackColor = true;
			//			
			//Button4			
			//			
			this.Button4.Location = new System.Drawing.Point(647, 313);
			this.Button4.Name = "Button4";
			this.Button4.Size = new System.Drawing.Size(60, 30);
			this.Button4.TabIndex = 13;
			this.Button4.Text = "Button4";
			this.Button4.UseVisualStyleBackColor = true;
			//			
			//Button5			
			//			
			this.Button5.Location = new System.Drawing.Point(647, 349);
			this.Button5.Name = "Button5";
			this.Button5.Size = new System.Drawing.Size(120, 30);
			this.Button5.TabIndex = 14;
			this.Button5.Text = "Button5";
			this.Button5.UseVisualStyleBackColor = true;
			//			
			//OpenFileDialog1			
			//			
			this.OpenFileDialog1.FileName = "OpenFileDialog1";
			//			
			//ListBox1			
			//			
			this.ListBox1.FormattingEnabled = true;
			this.ListBox1.ItemHeight = 12;
			this.ListBox1.Location = new System.Drawing.Point(25, 472);
			this.ListBox1.Name = "ListBox1";
			this.ListBox1.Size = new System.Drawing.Size(600, 88);
			this.ListBox1.TabIndex = 11;
			this.ListBox1.TabStop = false;
			//			
			//Label4			
			//			
			this.Label4.AutoSize = true;
			this.Label4.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.Label4.Location = new System.Drawing.Point(645, 454);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(38, 12);
			this.Label4.TabIndex = 15;
			this.Label4.Text = "Label4";
			this.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight;
			//			
			//Label5			
			//			
			this.Label5.AutoSize = true;
			this.Label5.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.Label5.Location = new System.Drawing.Point(729, 454);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(38, 12);
			this.Label5.TabIndex = 16;
			this.Label5.Text = "Label5";
			this.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight;
			//			
			//Button6			
			//			
			this.Button6.Location = new System.Drawing.Point(647, 385);
			this.Button6.Name = "Button6";
			this.Button6.Size = new System.Drawing.Size(120, 30);
			this.Button6.TabIndex = 15;
			this.Button6.Text = "Button6";
			this.Button6.UseVisualStyleBackColor = true;
			//			
			//CheckBox1			
			//			
			this.CheckBox1.AutoSize = true;
			this.CheckBox1.Location = new System.Drawing.Point(647, 52);
			this.CheckBox1.Name = "CheckBox1";
			this.CheckBox1.Size = new System.Drawing.Size(82, 16);
			this.CheckBox1.TabIndex = 2;
			this.CheckBox1.Text = "CheckBox1";
			this.CheckBox1.UseVisualStyleBackColor = true;
			//			
			//CheckBox2			
			//			
			this.CheckBox2.AutoSize = true;
			this.CheckBox2.Location = new System.Drawing.Point(647, 99);
			this.CheckBox2.Name = "CheckBox2";
			this.CheckBox2.Size = new System.Drawing.Size(82, 16);
			this.CheckBox2.TabIndex = 4;
			this.CheckBox2.Text = "CheckBox2";
			this.CheckBox2.UseVisualStyleBackColor = true;
			//			
			//CheckBox3			
			//			
			this.CheckBox3.AutoSize = true;
			this.CheckBox3.Location = new System.Drawing.Point(647, 146);
			this.CheckBox3.Name = "CheckBox3";
			this.CheckBox3.Size = new System.Drawing.Size(82, 16);
			this.CheckBox3.TabIndex = 6;
			this.CheckBox3.Text = "CheckBox3";
			this.CheckBox3.UseVisualStyleBackColor = true;
			//			
			//CheckBox4			
			//			
			this.CheckBox4.AutoSize = true;
			this.CheckBox4.Location = new System.Drawing.Point(647, 168);
			this.CheckBox4.Name = "CheckBox4";
			this.CheckBox4.Size = new System.Drawing.Size(82, 16);
			this.CheckBox4.TabIndex = 7;
			this.CheckBox4.Text = "CheckBox4";
			this.CheckBox4.UseVisualStyleBackColor = true;
			//			
			//TextBox1			
			//			
			this.TextBox1.Location = new System.Drawing.Point(647, 74);
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.Size = new System.Drawing.Size(120, 19);
			this.TextBox1.TabIndex = 3;
			this.TextBox1.TabStop = false;
			//			
			//TextBox2			
			//			
			this.TextBox2.Location = new System.Drawing.Point(647, 121);
			this.TextBox2.Name = "TextBox2";
			this.TextBox2.Size = new System.Drawing.Size(120, 19);
			this.TextBox2.TabIndex = 5;
			this.TextBox2.TabStop = false;
			//			
			//TextBox4			
			//			
			this.TextBox4.Location = new System.Drawing.Point(647, 227);
			this.TextBox4.Name = "TextBox4";
			this.TextBox4.Size = new System.Drawing.Size(120, 19);
			this.TextBox4.TabIndex = 9;
			//			
			//TextBox5			
			//			
			this.TextBox5.Location = new System.Drawing.Point(647, 252);
			this.TextBox5.Name = "TextBox5";
			this.TextBox5.Size = new System.Drawing.Size(120, 19);
			this.TextBox5.TabIndex = 10;
			//			
			//PictureBox2			
			//			
			this.PictureBox2.BackColor = System.Drawing.SystemColors.Desktop;
			this.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PictureBox2.Location = new System.Drawing.Point(647, 472);
			this.PictureBox2.Name = "PictureBox2";
			this.PictureBox2.Size = new System.Drawing.Size(120, 90);
			this.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox2.TabIndex = 17;
			this.PictureBox2.TabStop = false;
			this.PictureBox2.WaitOnLoad = true;
			//			
			//Button7			
			//			
			this.Button7.Location = new System.Drawing.Point(647, 421);
			this.Button7.Name = "Button7";
			this.Button7.Size = new System.Drawing.Size(120, 30);
			this.Button7.TabIndex = 18;
			this.Button7.Text = "Button7";
			this.Button7.UseVisualStyleBackColor = true;
			//			
			//CheckBox5			
			//			
			this.CheckBox5.AutoSize = true;
			this.CheckBox5.Location = new System.Drawing.Point(774, 546);
			this.CheckBox5.Name = "CheckBox5";
			this.CheckBox5.Size = new System.Drawing.Size(82, 16);
			this.CheckBox5.TabIndex = 19;
			this.CheckBox5.Text = "CheckBox5";
			this.CheckBox5.UseVisualStyleBackColor = true;
			//			
			//PictureBox3			
			//			
			this.PictureBox3.BackColor = System.Drawing.SystemColors.Desktop;
			this.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PictureBox3.Location = new System.Drawing.Point(25, 16);
			this.PictureBox3.Name = "PictureBox3";
			this.PictureBox3.Size = new System.Drawing.Size(600, 450);
			this.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox3.TabIndex = 20;
			this.PictureBox3.TabStop = false;
			this.PictureBox3.WaitOnLoad = true;
			//			
			//PictureBox4			
			//			
			this.PictureBox4.BackColor = System.Drawing.SystemColors.Desktop;
			this.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.PictureBox4.Location = new System.Drawing.Point(647, 472);
			this.PictureBox4.Name = "PictureBox4";
			this.PictureBox4.Size = new System.Drawing.Size(120, 90);
			this.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox4.TabIndex = 21;
			this.PictureBox4.TabStop = false;
			this.PictureBox4.WaitOnLoad = true;
			//			
			//Form1			
			//			
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 12f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(792, 573);
			this.Controls.Add(this.PictureBox2);
			this.Controls.Add(this.PictureBox4);
			this.Controls.Add(this.PictureBox1);
			this.Controls.Add(this.PictureBox3);
			this.Controls.Add(this.CheckBox5);
			this.Controls.Add(this.Button7);
			this.Controls.Add(this.TextBox5);
			this.Controls.Add(this.TextBox4);
			this.Controls.Add(this.TextBox2);
			this.Controls.Add(this.TextBox1);
			this.Controls.Add(this.CheckBox4);
			this.Controls.Add(this.CheckBox3);
			this.Controls.Add(this.CheckBox2);
			this.Controls.Add(this.CheckBox1);
			this.Controls.Add(this.Button6);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.ListBox1);
			this.Controls.Add(this.Button5);
			this.Controls.Add(this.Button4);
			this.Controls.Add(this.Button3);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.Button1);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.TextBox3);
			this.Controls.Add(this.Label1);
			this.Icon = ((System.Drawing.Icon)resources.GetObject("$this.Icon"));
			this.MaximizeBox = false;
			this.Name = "Form1";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Form1";
			((System.ComponentModel.ISupportInitialize)this.PictureBox1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PictureBox2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PictureBox3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PictureBox4).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		private System.Windows.Forms.PictureBox _PictureBox1;

		internal virtual System.Windows.Forms.PictureBox PictureBox1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _PictureBox1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox1 = value;
			}
		}
		private System.Windows.Forms.Label _Label1;

		internal virtual System.Windows.Forms.Label Label1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}
		private System.Windows.Forms.TextBox _TextBox3;

		internal virtual System.Windows.Forms.TextBox TextBox3
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox3;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox3 = value;
			}
		}
		private System.Windows.Forms.Label _Label3;

		internal virtual System.Windows.Forms.Label Label3
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label3;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}
		private System.Windows.Forms.Button _Button1;

		internal virtual System.Windows.Forms.Button Button1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button1_Click;

				if (_Button1 != null)
				{
					_Button1.Click -= eventHandler;
				}
				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button2;

		internal virtual System.Windows.Forms.Button Button2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button2_Click;

				if (_Button2 != null)
				{
					_Button2.Click -= eventHandler;
				}
				_Button2 = value;
				if (_Button2 != null)
				{
					_Button2.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button3;

		internal virtual System.Windows.Forms.Button Button3
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button3;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button3_Click;

				if (_Button3 != null)
				{
					_Button3.Click -= eventHandler;
				}
				_Button3 = value;
				if (_Button3 != null)
				{
					_Button3.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.Button _Button4;

		internal virtual System.Windows.Forms.Button Button4
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button4;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button4_Click;

				if (_Button4 != null)
				{
					_Button4.Click -= eventHandler;
				}
				_Button4 = value;
				if (_Button4 != null)
				{
					_Button4.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.FolderBrowserDialog _FolderBrowserDialog1;

		internal virtual System.Windows.Forms.FolderBrowserDialog FolderBrowserDialog1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _FolderBrowserDialog1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_FolderBrowserDialog1 = value;
			}
		}
		private System.Windows.Forms.Button _Button5;

		internal virtual System.Windows.Forms.Button Button5
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button5;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button5_Click;

				if (_Button5 != null)
				{
					_Button5.Click -= eventHandler;
				}
				_Button5 = value;
				if (_Button5 != null)
				{
					_Button5.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.OpenFileDialog _OpenFileDialog1;

		internal virtual System.Windows.Forms.OpenFileDialog OpenFileDialog1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _OpenFileDialog1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_OpenFileDialog1 = value;
			}
		}
		private System.Windows.Forms.ListBox _ListBox1;

		internal virtual System.Windows.Forms.ListBox ListBox1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _ListBox1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = ListBox1_SelectedIndexChanged;

				if (_ListBox1 != null)
				{
					_ListBox1.SelectedIndexChanged -= eventHandler;
				}
				_ListBox1 = value;
				if (_ListBox1 != null)
				{
					_ListBox1.SelectedIndexChanged += eventHandler;
				}
			}
		}
		private System.Windows.Forms.Label _Label4;

		internal virtual System.Windows.Forms.Label Label4
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label4;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}
		private System.Windows.Forms.Label _Label5;

		internal virtual System.Windows.Forms.Label Label5
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Label5;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}
		private System.Windows.Forms.Button _Button6;

		internal virtual System.Windows.Forms.Button Button6
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button6;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button6_Click;

				if (_Button6 != null)
				{
					_Button6.Click -= eventHandler;
				}
				_Button6 = value;
				if (_Button6 != null)
				{
					_Button6.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.CheckBox _CheckBox1;

		internal virtual System.Windows.Forms.CheckBox CheckBox1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _CheckBox1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = CheckBox1_CheckedChanged;

				if (_CheckBox1 != null)
				{
					_CheckBox1.CheckedChanged -= eventHandler;
				}
				_CheckBox1 = value;
				if (_CheckBox1 != null)
				{
					_CheckBox1.CheckedChanged += eventHandler;
				}
			}
		}
		private System.Windows.Forms.CheckBox _CheckBox2;

		internal virtual System.Windows.Forms.CheckBox CheckBox2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _CheckBox2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = CheckBox2_CheckedChanged;

				if (_CheckBox2 != null)
				{
					_CheckBox2.CheckedChanged -= eventHandler;
				}
				_CheckBox2 = value;
				if (_CheckBox2 != null)
				{
					_CheckBox2.CheckedChanged += eventHandler;
				}
			}
		}
		private System.Windows.Forms.CheckBox _CheckBox3;

		internal virtual System.Windows.Forms.CheckBox CheckBox3
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _CheckBox3;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = CheckBox3_CheckedChanged;

				if (_CheckBox3 != null)
				{
					_CheckBox3.CheckedChanged -= eventHandler;
				}
				_CheckBox3 = value;
				if (_CheckBox3 != null)
				{
					_CheckBox3.CheckedChanged += eventHandler;
				}
			}
		}
		private System.Windows.Forms.CheckBox _CheckBox4;

		internal virtual System.Windows.Forms.CheckBox CheckBox4
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _CheckBox4;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_CheckBox4 = value;
			}
		}
		private System.Windows.Forms.TextBox _TextBox1;

		internal virtual System.Windows.Forms.TextBox TextBox1
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox1;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox1 = value;
			}
		}
		private System.Windows.Forms.TextBox _TextBox2;

		internal virtual System.Windows.Forms.TextBox TextBox2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox2 = value;
			}
		}
		private System.Windows.Forms.TextBox _TextBox4;

		internal virtual System.Windows.Forms.TextBox TextBox4
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox4;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox4 = value;
			}
		}
		private System.Windows.Forms.TextBox _TextBox5;

		internal virtual System.Windows.Forms.TextBox TextBox5
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _TextBox5;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_TextBox5 = value;
			}
		}
		private System.Windows.Forms.PictureBox _PictureBox2;

		internal virtual System.Windows.Forms.PictureBox PictureBox2
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _PictureBox2;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox2 = value;
			}
		}
		private System.Windows.Forms.Button _Button7;

		internal virtual System.Windows.Forms.Button Button7
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _Button7;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = Button7_Click;

				if (_Button7 != null)
				{
					_Button7.Click -= eventHandler;
				}
				_Button7 = value;
				if (_Button7 != null)
				{
					_Button7.Click += eventHandler;
				}
			}
		}
		private System.Windows.Forms.CheckBox _CheckBox5;

		internal virtual System.Windows.Forms.CheckBox CheckBox5
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _CheckBox5;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler eventHandler = CheckBox5_CheckedChanged;

				if (_CheckBox5 != null)
				{
					_CheckBox5.CheckedChanged -= eventHandler;
				}
				_CheckBox5 = value;
				if (_CheckBox5 != null)
				{
					_CheckBox5.CheckedChanged += eventHandler;
				}
			}
		}
		private System.Windows.Forms.PictureBox _PictureBox3;

		internal virtual System.Windows.Forms.PictureBox PictureBox3
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _PictureBox3;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox3 = value;
			}
		}
		private System.Windows.Forms.PictureBox _PictureBox4;

		internal virtual System.Windows.Forms.PictureBox PictureBox4
		{
			[System.Diagnostics.DebuggerNonUserCode()]
			get
			{
				return _PictureBox4;
			}
			[System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_PictureBox4 = value;
			}
		}
		#endregion

	}

}
