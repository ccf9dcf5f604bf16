using Microsoft.VisualBasic.CompilerServices;
namespace symetra
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class frmansyoukaku : System.Windows.Forms.Form
	{
		public frmansyoukaku()
		{
			Load += frmansyoukaku_Load;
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
			this.Panel1 = new System.Windows.Forms.Panel();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Textmoji1 = new NorraNex.textmoji();
			this.Button1 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Panel1.SuspendLayout();
			this.SuspendLayout();
			//
			//Panel1
			//
			this.Panel1.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Panel1.Controls.Add(this.Button2);
			this.Panel1.Controls.Add(this.Button1);
			this.Panel1.Controls.Add(this.Textmoji1);
			this.Panel1.Controls.Add(this.Label2);
			this.Panel1.Controls.Add(this.Label1);
			this.Panel1.Location = new System.Drawing.Point(138, 72);
			this.Panel1.Name = "Panel1";
			this.Panel1.Size = new System.Drawing.Size(328, 210);
			this.Panel1.TabIndex = 0;
			//
			//Label1
			//
			this.Label1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label1.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Label1.Location = new System.Drawing.Point(61, 28);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(186, 30);
			this.Label1.TabIndex = 3;
			this.Label1.Text = "暗証番号の確認";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label2
			//
			this.Label2.Location = new System.Drawing.Point(36, 77);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(236, 30);
			this.Label2.TabIndex = 4;
			this.Label2.Text = "暗証番号（パスワード）を入力してください";
			this.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Textmoji1
			//
			this.Textmoji1.Location = new System.Drawing.Point(87, 122);
			this.Textmoji1.Name = "Textmoji1";
			this.Textmoji1.PasswordChar = '*';
			this.Textmoji1.Size = new System.Drawing.Size(137, 19);
			this.Textmoji1.TabIndex = 0;
			//
			//Button1
			//
			this.Button1.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button1.Location = new System.Drawing.Point(27, 171);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(133, 25);
			this.Button1.TabIndex = 1;
			this.Button1.Text = "はい";
			this.Button1.UseVisualStyleBackColor = false;
			//
			//Button2
			//
			this.Button2.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button2.Location = new System.Drawing.Point(166, 171);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(133, 25);
			this.Button2.TabIndex = 2;
			this.Button2.Text = "終了";
			this.Button2.UseVisualStyleBackColor = false;
			//
			//frmansyoukaku
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 12f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(604, 358);
			this.Controls.Add(this.Panel1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Name = "frmansyoukaku";
			this.Text = "暗証番号の確認";
			this.Panel1.ResumeLayout(false);
			this.Panel1.PerformLayout();
			this.ResumeLayout(false);
		}
		internal System.Windows.Forms.Panel Panel1;
		internal System.Windows.Forms.Label Label1;
		internal System.Windows.Forms.Label Label2;
		internal NorraNex.textmoji Textmoji1;

		internal virtual System.Windows.Forms.Button Button1 {
			get { return _Button1; }
			set {
				if (_Button1 != null) {
					_Button1.Click -= Button1_Click;
				}
				_Button1 = value;
				if (_Button1 != null) {
					_Button1.Click += Button1_Click;
				}
			}
		}
		private System.Windows.Forms.Button _Button1;

		internal virtual System.Windows.Forms.Button Button2 {
			get { return _Button2; }
			set {
				if (_Button2 != null) {
					_Button2.Click -= Button2_Click;
				}
				_Button2 = value;
				if (_Button2 != null) {
					_Button2.Click += Button2_Click;
				}
			}
		}
		private System.Windows.Forms.Button _Button2;
	}
}
