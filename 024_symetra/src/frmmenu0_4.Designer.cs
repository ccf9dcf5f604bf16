using Microsoft.VisualBasic.CompilerServices;
namespace symetra
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class frmmenu0_4 : System.Windows.Forms.Form
	{
		#region フォーム開く閉じる

		public frmmenu0_4()
		{
			Load += frmmenu0_4_Load;
			InitializeComponent();
		}

		#endregion
		//Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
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

		//MEMO: 以下のプロシージャは Windows フォーム デザイナで必要です。
		//Windows フォーム デザイナを使って変更できます。  
		//コード エディタを使って変更しないでください。
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.Label1 = new System.Windows.Forms.Label();
			this.Button1 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button3 = new System.Windows.Forms.Button();
			this.Button4 = new System.Windows.Forms.Button();
			this.Button5 = new System.Windows.Forms.Button();
			this.Button6 = new System.Windows.Forms.Button();
			this.Button7 = new System.Windows.Forms.Button();
			this.Button8 = new System.Windows.Forms.Button();
			this.Button9 = new System.Windows.Forms.Button();
			this.Label5 = new System.Windows.Forms.Label();
			this.Button10 = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			//Label1
			//
			this.Label1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label1.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Label1.Location = new System.Drawing.Point(192, 24);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(235, 37);
			this.Label1.TabIndex = 3;
			this.Label1.Text = "その他メニュー";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Button1
			//
			this.Button1.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button1.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button1.Location = new System.Drawing.Point(56, 81);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(243, 47);
			this.Button1.TabIndex = 5;
			this.Button1.TabStop = false;
			this.Button1.Text = "賃金台帳の印刷";
			this.Button1.UseVisualStyleBackColor = false;
			//
			//Button2
			//
			this.Button2.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button2.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button2.Location = new System.Drawing.Point(316, 81);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(243, 47);
			this.Button2.TabIndex = 6;
			this.Button2.TabStop = false;
			this.Button2.Text = "源泉徴収票の印刷";
			this.Button2.UseVisualStyleBackColor = false;
			//
			//Button3
			//
			this.Button3.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button3.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button3.Location = new System.Drawing.Point(56, 134);
			this.Button3.Name = "Button3";
			this.Button3.Size = new System.Drawing.Size(243, 47);
			this.Button3.TabIndex = 7;
			this.Button3.TabStop = false;
			this.Button3.Text = "源泉徴収簿の印刷";
			this.Button3.UseVisualStyleBackColor = false;
			//
			//Button4
			//
			this.Button4.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button4.Location = new System.Drawing.Point(316, 134);
			this.Button4.Name = "Button4";
			this.Button4.Size = new System.Drawing.Size(243, 47);
			this.Button4.TabIndex = 9;
			this.Button4.TabStop = false;
			this.Button4.Text = "源泉税納付書の印刷";
			this.Button4.UseVisualStyleBackColor = false;
			//
			//Button5
			//
			this.Button5.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button5.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button5.Location = new System.Drawing.Point(56, 187);
			this.Button5.Name = "Button5";
			this.Button5.Size = new System.Drawing.Size(243, 47);
			this.Button5.TabIndex = 10;
			this.Button5.TabStop = false;
			this.Button5.Text = "社会保険料率の変更";
			this.Button5.UseVisualStyleBackColor = false;
			//
			//Button6
			//
			this.Button6.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button6.Location = new System.Drawing.Point(316, 187);
			this.Button6.Name = "Button6";
			this.Button6.Size = new System.Drawing.Size(243, 47);
			this.Button6.TabIndex = 11;
			this.Button6.TabStop = false;
			this.Button6.Text = "個人標準報酬月額の変更";
			this.Button6.UseVisualStyleBackColor = false;
			//
			//Button7
			//
			this.Button7.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button7.Location = new System.Drawing.Point(56, 240);
			this.Button7.Name = "Button7";
			this.Button7.Size = new System.Drawing.Size(243, 47);
			this.Button7.TabIndex = 12;
			this.Button7.TabStop = false;
			this.Button7.Text = "労働保険の算定基礎の印刷";
			this.Button7.UseVisualStyleBackColor = false;
			//
			//Button8
			//
			this.Button8.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button8.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button8.Location = new System.Drawing.Point(316, 240);
			this.Button8.Name = "Button8";
			this.Button8.Size = new System.Drawing.Size(243, 47);
			this.Button8.TabIndex = 13;
			this.Button8.TabStop = false;
			this.Button8.Text = "次年度繰越";
			this.Button8.UseVisualStyleBackColor = false;
			//
			//Button9
			//
			this.Button9.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button9.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button9.Location = new System.Drawing.Point(56, 293);
			this.Button9.Name = "Button9";
			this.Button9.Size = new System.Drawing.Size(243, 47);
			this.Button9.TabIndex = 14;
			this.Button9.TabStop = false;
			this.Button9.Text = "法定調書合計表";
			this.Button9.UseVisualStyleBackColor = false;
			//
			//Label5
			//
			this.Label5.BackColor = System.Drawing.Color.White;
			this.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label5.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 9.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Label5.Location = new System.Drawing.Point(56, 352);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(503, 26);
			this.Label5.TabIndex = 25;
			this.Label5.Text = "解説：矢印キー（→←）で移動しＥＮＴＥＲキー（又はクリック）で選択";
			this.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Button10
			//
			this.Button10.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button10.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Button10.Location = new System.Drawing.Point(316, 293);
			this.Button10.Name = "Button10";
			this.Button10.Size = new System.Drawing.Size(243, 47);
			this.Button10.TabIndex = 26;
			this.Button10.TabStop = false;
			this.Button10.Text = "終了";
			this.Button10.UseVisualStyleBackColor = false;
			//
			//frmmenu0_4
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 12f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(671, 387);
			this.Controls.Add(this.Button10);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.Button9);
			this.Controls.Add(this.Button8);
			this.Controls.Add(this.Button7);
			this.Controls.Add(this.Button6);
			this.Controls.Add(this.Button5);
			this.Controls.Add(this.Button4);
			this.Controls.Add(this.Button3);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.Button1);
			this.Controls.Add(this.Label1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Name = "frmmenu0_4";
			this.Text = "その他のメニュー";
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
					_Button3.Click -= Button1_Click;
					_Button3.LostFocus -= Button1_LostFocus;
					_Button3.GotFocus -= Button1_GotFocus;
				}
				_Button3 = value;
				if (_Button3 != null) {
					_Button3.Click += Button1_Click;
					_Button3.LostFocus += Button1_LostFocus;
					_Button3.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button3;

		internal virtual System.Windows.Forms.Button Button4 {
			get { return _Button4; }
			set {
				if (_Button4 != null) {
					_Button4.Click -= Button1_Click;
					_Button4.LostFocus -= Button1_LostFocus;
					_Button4.GotFocus -= Button1_GotFocus;
				}
				_Button4 = value;
				if (_Button4 != null) {
					_Button4.Click += Button1_Click;
					_Button4.LostFocus += Button1_LostFocus;
					_Button4.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button4;

		internal virtual System.Windows.Forms.Button Button5 {
			get { return _Button5; }
			set {
				if (_Button5 != null) {
					_Button5.Click -= Button1_Click;
					_Button5.LostFocus -= Button1_LostFocus;
					_Button5.GotFocus -= Button1_GotFocus;
				}
				_Button5 = value;
				if (_Button5 != null) {
					_Button5.Click += Button1_Click;
					_Button5.LostFocus += Button1_LostFocus;
					_Button5.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button5;

		internal virtual System.Windows.Forms.Button Button6 {
			get { return _Button6; }
			set {
				if (_Button6 != null) {
					_Button6.Click -= Button1_Click;
					_Button6.LostFocus -= Button1_LostFocus;
					_Button6.GotFocus -= Button1_GotFocus;
				}
				_Button6 = value;
				if (_Button6 != null) {
					_Button6.Click += Button1_Click;
					_Button6.LostFocus += Button1_LostFocus;
					_Button6.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button6;

		internal virtual System.Windows.Forms.Button Button7 {
			get { return _Button7; }
			set {
				if (_Button7 != null) {
					_Button7.Click -= Button1_Click;
					_Button7.LostFocus -= Button1_LostFocus;
					_Button7.GotFocus -= Button1_GotFocus;
				}
				_Button7 = value;
				if (_Button7 != null) {
					_Button7.Click += Button1_Click;
					_Button7.LostFocus += Button1_LostFocus;
					_Button7.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button7;

		internal virtual System.Windows.Forms.Button Button8 {
			get { return _Button8; }
			set {
				if (_Button8 != null) {
					_Button8.Click -= Button1_Click;
					_Button8.LostFocus -= Button1_LostFocus;
					_Button8.GotFocus -= Button1_GotFocus;
				}
				_Button8 = value;
				if (_Button8 != null) {
					_Button8.Click += Button1_Click;
					_Button8.LostFocus += Button1_LostFocus;
					_Button8.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button8;

		internal virtual System.Windows.Forms.Button Button9 {
			get { return _Button9; }
			set {
				if (_Button9 != null) {
					_Button9.Click -= Button1_Click;
					_Button9.LostFocus -= Button1_LostFocus;
					_Button9.GotFocus -= Button1_GotFocus;
				}
				_Button9 = value;
				if (_Button9 != null) {
					_Button9.Click += Button1_Click;
					_Button9.LostFocus += Button1_LostFocus;
					_Button9.GotFocus += Button1_GotFocus;
				}
			}
		}
		private System.Windows.Forms.Button _Button9;
		internal virtual System.Windows.Forms.Label Label5 {
			get { return _Label5; }
			set { _Label5 = value; }
		}
		private System.Windows.Forms.Label _Label5;

		internal virtual System.Windows.Forms.Button Button10 {
			get { return _Button10; }
			set {
				if (_Button10 != null) {
					_Button10.LostFocus -= Button1_LostFocus;
					_Button10.GotFocus -= Button1_GotFocus;
					_Button10.Click -= Button10_Click;
				}
				_Button10 = value;
				if (_Button10 != null) {
					_Button10.LostFocus += Button1_LostFocus;
					_Button10.GotFocus += Button1_GotFocus;
					_Button10.Click += Button10_Click;
				}
			}
		}
		private System.Windows.Forms.Button _Button10;
	}
}
