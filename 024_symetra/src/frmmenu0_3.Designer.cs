using Microsoft.VisualBasic.CompilerServices;
namespace symetra
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class frmmenu0_3 : System.Windows.Forms.Form
	{
		public frmmenu0_3()
		{
			Load += frmmenu0_3_Load;
			InitializeComponent();
		}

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

		private System.ComponentModel.IContainer components;

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label1 = new System.Windows.Forms.Label();
			this.Button1 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button3 = new System.Windows.Forms.Button();
			this.Label5 = new System.Windows.Forms.Label();
			this.SuspendLayout();
			//
			//Label1
			//
			this.Label1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label1.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Label1.Location = new System.Drawing.Point(172, 20);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(235, 37);
			this.Label1.TabIndex = 4;
			this.Label1.Text = "会社データメニュー";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Button1
			//
			this.Button1.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button1.Location = new System.Drawing.Point(47, 73);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(158, 47);
			this.Button1.TabIndex = 0;
			this.Button1.Text = "会社データの登録";
			this.Button1.UseVisualStyleBackColor = false;
			//
			//Button2
			//
			this.Button2.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button2.Location = new System.Drawing.Point(211, 73);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(158, 47);
			this.Button2.TabIndex = 1;
			this.Button2.TabStop = false;
			this.Button2.Text = "会社データの訂正";
			this.Button2.UseVisualStyleBackColor = false;
			//
			//Button3
			//
			this.Button3.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button3.Location = new System.Drawing.Point(375, 73);
			this.Button3.Name = "Button3";
			this.Button3.Size = new System.Drawing.Size(158, 47);
			this.Button3.TabIndex = 2;
			this.Button3.TabStop = false;
			this.Button3.Text = "終了";
			this.Button3.UseVisualStyleBackColor = false;
			//
			//Label5
			//
			this.Label5.BackColor = System.Drawing.Color.White;
			this.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label5.Location = new System.Drawing.Point(47, 133);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(486, 26);
			this.Label5.TabIndex = 5;
			this.Label5.Text = "解説：矢印キー（→←）で移動しＥＮＴＥＲキー（又はクリック）で選択";
			this.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//frmmenu0_3
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 12f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(580, 180);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Button3);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.Button1);
			this.Controls.Add(this.Label1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Name = "frmmenu0_3";
			this.Text = "会社データメニュー";
			this.ResumeLayout(false);
		}
		internal virtual System.Windows.Forms.Label Label1 {
			get { return _Label1; }
			set { _Label1 = value; }
		}
		private System.Windows.Forms.Label _Label1;

		internal virtual System.Windows.Forms.Button Button1 {
			get { return _Button1; }
			set {
				if (_Button1 != null) {
					_Button1.Click -= Button1_Click;
					_Button1.LostFocus -= Button1_LostFocus;
					_Button1.GotFocus -= Button1_GotFocus;
				}
				_Button1 = value;
				if (_Button1 != null) {
					_Button1.Click += Button1_Click;
					_Button1.LostFocus += Button1_LostFocus;
					_Button1.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button1;

		internal virtual System.Windows.Forms.Button Button2 {
			get { return _Button2; }
			set {
				if (_Button2 != null) {
					_Button2.Click -= Button1_Click;
					_Button2.LostFocus -= Button1_LostFocus;
					_Button2.GotFocus -= Button1_GotFocus;
				}
				_Button2 = value;
				if (_Button2 != null) {
					_Button2.Click += Button1_Click;
					_Button2.LostFocus += Button1_LostFocus;
					_Button2.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button2;

		internal virtual System.Windows.Forms.Button Button3 {
			get { return _Button3; }
			set {
				if (_Button3 != null) {
					_Button3.Click -= Button3_Click;
					_Button3.LostFocus -= Button1_LostFocus;
					_Button3.GotFocus -= Button1_GotFocus;
				}
				_Button3 = value;
				if (_Button3 != null) {
					_Button3.Click += Button3_Click;
					_Button3.LostFocus += Button1_LostFocus;
					_Button3.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button3;
		internal virtual System.Windows.Forms.Label Label5 {
			get { return _Label5; }
			set { _Label5 = value; }
		}
		private System.Windows.Forms.Label _Label5;
	}
}
