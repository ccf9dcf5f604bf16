#pragma warning disable CS0108
namespace symetra
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
	public partial class frmmenu0_1 : global::System.Windows.Forms.Form
	{
		internal virtual global::System.Windows.Forms.Label Label1
		{
			get
			{
				return this._Label1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Button Button1
		{
			get
			{
				return this._Button1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button1 != null)
				{
					this._Button1.Click -= value2;
					this._Button1.LostFocus -= value3;
					this._Button1.GotFocus -= value4;
				}
				this._Button1 = value;
				if (this._Button1 != null)
				{
					this._Button1.Click += value2;
					this._Button1.LostFocus += value3;
					this._Button1.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button2
		{
			get
			{
				return this._Button2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button2 != null)
				{
					this._Button2.Click -= value2;
					this._Button2.LostFocus -= value3;
					this._Button2.GotFocus -= value4;
				}
				this._Button2 = value;
				if (this._Button2 != null)
				{
					this._Button2.Click += value2;
					this._Button2.LostFocus += value3;
					this._Button2.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button3
		{
			get
			{
				return this._Button3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button3 != null)
				{
					this._Button3.Click -= value2;
					this._Button3.LostFocus -= value3;
					this._Button3.GotFocus -= value4;
				}
				this._Button3 = value;
				if (this._Button3 != null)
				{
					this._Button3.Click += value2;
					this._Button3.LostFocus += value3;
					this._Button3.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button4
		{
			get
			{
				return this._Button4;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button4 != null)
				{
					this._Button4.Click -= value2;
					this._Button4.LostFocus -= value3;
					this._Button4.GotFocus -= value4;
				}
				this._Button4 = value;
				if (this._Button4 != null)
				{
					this._Button4.Click += value2;
					this._Button4.LostFocus += value3;
					this._Button4.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button5
		{
			get
			{
				return this._Button5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button5 != null)
				{
					this._Button5.Click -= value2;
					this._Button5.LostFocus -= value3;
					this._Button5.GotFocus -= value4;
				}
				this._Button5 = value;
				if (this._Button5 != null)
				{
					this._Button5.Click += value2;
					this._Button5.LostFocus += value3;
					this._Button5.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button6
		{
			get
			{
				return this._Button6;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button6 != null)
				{
					this._Button6.Click -= value2;
					this._Button6.LostFocus -= value3;
					this._Button6.GotFocus -= value4;
				}
				this._Button6 = value;
				if (this._Button6 != null)
				{
					this._Button6.Click += value2;
					this._Button6.LostFocus += value3;
					this._Button6.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button7
		{
			get
			{
				return this._Button7;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button7 != null)
				{
					this._Button7.Click -= value2;
					this._Button7.LostFocus -= value3;
					this._Button7.GotFocus -= value4;
				}
				this._Button7 = value;
				if (this._Button7 != null)
				{
					this._Button7.Click += value2;
					this._Button7.LostFocus += value3;
					this._Button7.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button8
		{
			get
			{
				return this._Button8;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button8 != null)
				{
					this._Button8.Click -= value2;
					this._Button8.LostFocus -= value3;
					this._Button8.GotFocus -= value4;
				}
				this._Button8 = value;
				if (this._Button8 != null)
				{
					this._Button8.Click += value2;
					this._Button8.LostFocus += value3;
					this._Button8.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button9
		{
			get
			{
				return this._Button9;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button9 != null)
				{
					this._Button9.Click -= value2;
					this._Button9.LostFocus -= value3;
					this._Button9.GotFocus -= value4;
				}
				this._Button9 = value;
				if (this._Button9 != null)
				{
					this._Button9.Click += value2;
					this._Button9.LostFocus += value3;
					this._Button9.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Button Button10
		{
			get
			{
				return this._Button10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button1_Click);
				global::System.EventHandler value3 = new global::System.EventHandler(Button1_LostFocus);
				global::System.EventHandler value4 = new global::System.EventHandler(Button1_GotFocus);
				if (this._Button10 != null)
				{
					this._Button10.Click -= value2;
					this._Button10.LostFocus -= value3;
					this._Button10.GotFocus -= value4;
				}
				this._Button10 = value;
				if (this._Button10 != null)
				{
					this._Button10.Click += value2;
					this._Button10.LostFocus += value3;
					this._Button10.GotFocus += value4;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label5
		{
			get
			{
				return this._Label5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Button Button11
		{
			get
			{
				return this._Button11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler value2 = new global::System.EventHandler(Button11_Click);
				if (this._Button11 != null)
				{
					this._Button11.Click -= value2;
				}
				this._Button11 = value;
				if (this._Button11 != null)
				{
					this._Button11.Click += value2;
				}
			}
		}

		[global::System.Diagnostics.DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing && this.components != null)
				{
					this.components.Dispose();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}

		[global::System.Diagnostics.DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.Label1 = new global::System.Windows.Forms.Label();
			this.Button1 = new global::System.Windows.Forms.Button();
			this.Button2 = new global::System.Windows.Forms.Button();
			this.Button3 = new global::System.Windows.Forms.Button();
			this.Button4 = new global::System.Windows.Forms.Button();
			this.Button5 = new global::System.Windows.Forms.Button();
			this.Button6 = new global::System.Windows.Forms.Button();
			this.Button7 = new global::System.Windows.Forms.Button();
			this.Button8 = new global::System.Windows.Forms.Button();
			this.Button9 = new global::System.Windows.Forms.Button();
			this.Button10 = new global::System.Windows.Forms.Button();
			this.Label5 = new global::System.Windows.Forms.Label();
			this.Button11 = new global::System.Windows.Forms.Button();
			this.SuspendLayout();
			this.Label1.BackColor = global::System.Drawing.Color.FromArgb(128, 255, 128);
			this.Label1.BorderStyle = global::System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label1.Font = new global::System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Label1.Location = new global::System.Drawing.Point(162, 20);
			this.Label1.Name = "Label1";
			this.Label1.Size = new global::System.Drawing.Size(235, 37);
			this.Label1.TabIndex = 12;
			this.Label1.Text = "給料計算メニュー";
			this.Label1.TextAlign = global::System.Drawing.ContentAlignment.MiddleCenter;
			this.Button1.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button1.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button1.Location = new global::System.Drawing.Point(47, 73);
			this.Button1.Name = "Button1";
			this.Button1.Size = new global::System.Drawing.Size(158, 47);
			this.Button1.TabIndex = 0;
			this.Button1.Text = "給料データの入力";
			this.Button1.UseVisualStyleBackColor = false;
			this.Button2.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button2.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button2.Location = new global::System.Drawing.Point(211, 73);
			this.Button2.Name = "Button2";
			this.Button2.Size = new global::System.Drawing.Size(158, 47);
			this.Button2.TabIndex = 1;
			this.Button2.TabStop = false;
			this.Button2.Text = "給料明細書の印刷";
			this.Button2.UseVisualStyleBackColor = false;
			this.Button3.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button3.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button3.Location = new global::System.Drawing.Point(375, 73);
			this.Button3.Name = "Button3";
			this.Button3.Size = new global::System.Drawing.Size(158, 47);
			this.Button3.TabIndex = 2;
			this.Button3.TabStop = false;
			this.Button3.Text = "個人基礎の入力";
			this.Button3.UseVisualStyleBackColor = false;
			this.Button4.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button4.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button4.Location = new global::System.Drawing.Point(47, 126);
			this.Button4.Name = "Button4";
			this.Button4.Size = new global::System.Drawing.Size(158, 47);
			this.Button4.TabIndex = 3;
			this.Button4.TabStop = false;
			this.Button4.Text = "一覧表の印刷";
			this.Button4.UseVisualStyleBackColor = false;
			this.Button5.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button5.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button5.Location = new global::System.Drawing.Point(211, 126);
			this.Button5.Name = "Button5";
			this.Button5.Size = new global::System.Drawing.Size(158, 47);
			this.Button5.TabIndex = 4;
			this.Button5.TabStop = false;
			this.Button5.Text = "手当・控除名の変更";
			this.Button5.UseVisualStyleBackColor = false;
			this.Button6.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button6.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button6.Location = new global::System.Drawing.Point(375, 126);
			this.Button6.Name = "Button6";
			this.Button6.Size = new global::System.Drawing.Size(158, 47);
			this.Button6.TabIndex = 5;
			this.Button6.TabStop = false;
			this.Button6.Text = "伝票科目の設定";
			this.Button6.UseVisualStyleBackColor = false;
			this.Button7.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button7.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button7.Location = new global::System.Drawing.Point(47, 179);
			this.Button7.Name = "Button7";
			this.Button7.Size = new global::System.Drawing.Size(158, 47);
			this.Button7.TabIndex = 6;
			this.Button7.TabStop = false;
			this.Button7.Text = "伝票の印刷";
			this.Button7.UseVisualStyleBackColor = false;
			this.Button8.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button8.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button8.Location = new global::System.Drawing.Point(211, 179);
			this.Button8.Name = "Button8";
			this.Button8.Size = new global::System.Drawing.Size(158, 47);
			this.Button8.TabIndex = 7;
			this.Button8.TabStop = false;
			this.Button8.Text = "基礎データの印刷";
			this.Button8.UseVisualStyleBackColor = false;
			this.Button9.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button9.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button9.Location = new global::System.Drawing.Point(375, 179);
			this.Button9.Name = "Button9";
			this.Button9.Size = new global::System.Drawing.Size(158, 47);
			this.Button9.TabIndex = 8;
			this.Button9.TabStop = false;
			this.Button9.Text = "社員コードの変更";
			this.Button9.UseVisualStyleBackColor = false;
			this.Button10.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button10.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button10.Location = new global::System.Drawing.Point(47, 232);
			this.Button10.Name = "Button10";
			this.Button10.Size = new global::System.Drawing.Size(158, 47);
			this.Button10.TabIndex = 9;
			this.Button10.TabStop = false;
			this.Button10.Text = "個人マイナンバー";
			this.Button10.UseVisualStyleBackColor = false;
			this.Label5.BackColor = global::System.Drawing.Color.White;
			this.Label5.BorderStyle = global::System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label5.Font = new global::System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75f, global::System.Drawing.FontStyle.Regular, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Label5.Location = new global::System.Drawing.Point(47, 293);
			this.Label5.Name = "Label5";
			this.Label5.Size = new global::System.Drawing.Size(486, 26);
			this.Label5.TabIndex = 25;
			this.Label5.Text = "解説：矢印キー（→←）で移動しＥＮＴＥＲキー（又はクリック）で選択";
			this.Label5.TextAlign = global::System.Drawing.ContentAlignment.MiddleCenter;
			this.Button11.BackColor = global::System.Drawing.Color.LemonChiffon;
			this.Button11.Font = new global::System.Drawing.Font("Microsoft Sans Serif", 9.75f, global::System.Drawing.FontStyle.Bold, global::System.Drawing.GraphicsUnit.Point, 128);
			this.Button11.Location = new global::System.Drawing.Point(211, 232);
			this.Button11.Name = "Button11";
			this.Button11.Size = new global::System.Drawing.Size(322, 47);
			this.Button11.TabIndex = 26;
			this.Button11.TabStop = false;
			this.Button11.Text = "終了";
			this.Button11.UseVisualStyleBackColor = false;
			base.AutoScaleDimensions = new global::System.Drawing.SizeF(6f, 12f);
			this.AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
			base.ClientSize = new global::System.Drawing.Size(590, 338);
			base.Controls.Add(this.Button11);
			base.Controls.Add(this.Label5);
			base.Controls.Add(this.Button10);
			base.Controls.Add(this.Button9);
			base.Controls.Add(this.Button8);
			base.Controls.Add(this.Button7);
			base.Controls.Add(this.Button6);
			base.Controls.Add(this.Button5);
			base.Controls.Add(this.Button4);
			base.Controls.Add(this.Button3);
			base.Controls.Add(this.Button2);
			base.Controls.Add(this.Button1);
			base.Controls.Add(this.Label1);
			this.FormBorderStyle = global::System.Windows.Forms.FormBorderStyle.FixedSingle;
			base.Name = "frmmenu0_1";
			this.Text = "給料計算メニュー";
			this.ResumeLayout(false);
		}

		private global::System.Windows.Forms.Label _Label1;

		private global::System.Windows.Forms.Button _Button1;

		private global::System.Windows.Forms.Button _Button2;

		private global::System.Windows.Forms.Button _Button3;

		private global::System.Windows.Forms.Button _Button4;

		private global::System.Windows.Forms.Button _Button5;

		private global::System.Windows.Forms.Button _Button6;

		private global::System.Windows.Forms.Button _Button7;

		private global::System.Windows.Forms.Button _Button8;

		private global::System.Windows.Forms.Button _Button9;

		private global::System.Windows.Forms.Button _Button10;

		private global::System.Windows.Forms.Label _Label5;

		private global::System.Windows.Forms.Button _Button11;

		private global::System.ComponentModel.IContainer components;
	}
}
