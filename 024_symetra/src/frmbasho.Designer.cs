using Microsoft.VisualBasic.CompilerServices;
namespace symetra
{
	[global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
	public partial class frmbasho : System.Windows.Forms.Form
	{
		public frmbasho()
		{
			Load += frmbasho_Load;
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
			this.Label2 = new System.Windows.Forms.Label();
			this.ListBox1 = new System.Windows.Forms.ListBox();
			this.Button1 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.SuspendLayout();
			//
			//Label1
			//
			this.Label1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.Label1.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.Label1.Location = new System.Drawing.Point(110, 20);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(235, 37);
			this.Label1.TabIndex = 3;
			this.Label1.Text = "データの変更";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label2
			//
			this.Label2.BackColor = System.Drawing.Color.White;
			this.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label2.Location = new System.Drawing.Point(47, 70);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(360, 26);
			this.Label2.TabIndex = 4;
			this.Label2.Text = "使用する会社データを選択してください";
			this.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//ListBox1
			//
			this.ListBox1.Font = new System.Drawing.Font("Microsoft Sans Serif", 12f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			this.ListBox1.Location = new System.Drawing.Point(47, 105);
			this.ListBox1.Name = "ListBox1";
			this.ListBox1.Size = new System.Drawing.Size(360, 160);
			this.ListBox1.TabIndex = 0;
			//
			//Button1
			//
			this.Button1.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button1.Location = new System.Drawing.Point(47, 280);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(170, 30);
			this.Button1.TabIndex = 1;
			this.Button1.Text = "はい";
			this.Button1.UseVisualStyleBackColor = false;
			//
			//Button2
			//
			this.Button2.BackColor = System.Drawing.Color.LemonChiffon;
			this.Button2.Location = new System.Drawing.Point(237, 280);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(170, 30);
			this.Button2.TabIndex = 2;
			this.Button2.Text = "中止";
			this.Button2.UseVisualStyleBackColor = false;
			//
			//frmbasho
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 12f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(454, 330);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.Button1);
			this.Controls.Add(this.ListBox1);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label1);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Name = "frmbasho";
			this.Text = "データの変更";
			this.ResumeLayout(false);
		}
		internal System.Windows.Forms.Label Label1;
		internal System.Windows.Forms.Label Label2;
		internal System.Windows.Forms.ListBox ListBox1;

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
