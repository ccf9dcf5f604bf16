/*
 * Runs a dialog that shows the salary item names held in datateigi.kyuyoteate and lets the user
 * edit them. On Load, the form exits the whole application if another process with the same name
 * is running. It then records its client size before and after maximising, passes both sizes to
 * datateigi.kakudai, and resizes FlowLayoutPanel1 so its cells wrap into five columns. Next it
 * calls a fixed sequence of datateigi and nyusen routines and fills every control tagged "3" from
 * kyuyoteate. The はい button writes the edited names back into the same array and then calls
 * nyusen.datanyusen(3). The 中止 button closes the form without writing anything back.
 */
namespace BkyuKoumoku {
    using System;
    using System.Diagnostics;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using Microsoft.VisualBasic;
    using NorraNex;

	using Microsoft.VisualBasic.CompilerServices;
	
	/// <summary>
	/// FlowLayoutPanel1 holds 75 cells of 134x29, with zero margin, arranged as 5 columns by 15
	/// rows. Because the panel is a flow layout, a cell's position comes from the order it is added
	/// to Controls, not from its Location. Only cells whose Tag is "3" are read or written by
	/// hyoukoumoku: 25 of them, a mix of Labels and Textmoji inputs. Their design-time texts, such
	/// as "Label10", are replaced on Load. Tags "0", "1" and "" are never tested by the code shown
	/// here.
	/// </summary>
	[DesignerGenerated()]
	public class frmkoumoku : System.Windows.Forms.Form
	{
		
		//フォームは、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The finally block makes sure base.Dispose still runs if disposing the component
			// container throws.
			try {
				// components is only disposed when this is a real Dispose call rather than
				// finalisation, and only when the container is not null.
				if (disposing && components != null) {
					components.Dispose();
				}
			} finally {
				base.Dispose(disposing);
			}
		}
		
		//Windows フォーム デザイナで必要です。
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// The Load handler is attached here by hand because InitializeComponent does not wire it.
		/// </summary>
		public frmkoumoku()
		{
			// Load fires when the form is first shown, which is after InitializeComponent has
			// created every control that frmkoumoku_Load reads.
			Load += new System.EventHandler(frmkoumoku_Load);
			InitializeComponent();
		}
		
		//メモ : 以下のプロシージャは、Windows フォーム デザイナで必要です。
		//Windows フォーム デザイナを使用して変更できます。  
		//コード エディタを使って変更しないでください。
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.pickakunin = new System.Windows.Forms.Panel();
			this.Button3 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button1 = new System.Windows.Forms.Button();
			this.Label26 = new System.Windows.Forms.Label();
			this.xLabel1 = new System.Windows.Forms.Label();
			this.shikyuwaku = new System.Windows.Forms.Label();
			this.namaehyouji = new System.Windows.Forms.Label();
			this.midasi0 = new System.Windows.Forms.Label();
			this.FlowLayoutPanel1 = new System.Windows.Forms.FlowLayoutPanel();
			this.kamoku0 = new System.Windows.Forms.Label();
			this.kamoku1 = new System.Windows.Forms.Label();
			this.kamoku2 = new System.Windows.Forms.Label();
			this.Textmoji1 = new NorraNex.textmoji();
			this.Textmoji2 = new NorraNex.textmoji();
			this.Label18 = new System.Windows.Forms.Label();
			this.Label19 = new System.Windows.Forms.Label();
			this.Label20 = new System.Windows.Forms.Label();
			this.Label21 = new System.Windows.Forms.Label();
			this.Label22 = new System.Windows.Forms.Label();
			this.kamoku3 = new System.Windows.Forms.Label();
			this.kamoku4 = new System.Windows.Forms.Label();
			this.kamoku5 = new System.Windows.Forms.Label();
			this.kamoku6 = new System.Windows.Forms.Label();
			this.kamoku7 = new System.Windows.Forms.Label();
			this.Textmoji3 = new NorraNex.textmoji();
			this.Textmoji4 = new NorraNex.textmoji();
			this.Textmoji5 = new NorraNex.textmoji();
			this.kamoku8 = new System.Windows.Forms.Label();
			this.kamoku9 = new System.Windows.Forms.Label();
			this.Label23 = new System.Windows.Forms.Label();
			this.Label24 = new System.Windows.Forms.Label();
			this.Label25 = new System.Windows.Forms.Label();
			this.Label27 = new System.Windows.Forms.Label();
			this.Label28 = new System.Windows.Forms.Label();
			this.Label1 = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.kamoku10 = new System.Windows.Forms.Label();
			this.kamoku11 = new System.Windows.Forms.Label();
			this.kamoku12 = new System.Windows.Forms.Label();
			this.kamoku13 = new System.Windows.Forms.Label();
			this.kamoku14 = new System.Windows.Forms.Label();
			this.Label29 = new System.Windows.Forms.Label();
			this.Label30 = new System.Windows.Forms.Label();
			this.Label31 = new System.Windows.Forms.Label();
			this.Label32 = new System.Windows.Forms.Label();
			this.Label33 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.Label9 = new System.Windows.Forms.Label();
			this.kamoku15 = new System.Windows.Forms.Label();
			this.kamoku16 = new System.Windows.Forms.Label();
			this.kamoku17 = new System.Windows.Forms.Label();
			this.kamoku18 = new System.Windows.Forms.Label();
			this.kamoku19 = new System.Windows.Forms.Label();
			this.Label34 = new System.Windows.Forms.Label();
			this.Label35 = new System.Windows.Forms.Label();
			this.Label36 = new System.Windows.Forms.Label();
			this.Label37 = new System.Windows.Forms.Label();
			this.Label38 = new System.Windows.Forms.Label();
			this.Label10 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label17 = new System.Windows.Forms.Label();
			this.Textmoji6 = new NorraNex.textmoji();
			this.Textmoji7 = new NorraNex.textmoji();
			this.Textmoji8 = new NorraNex.textmoji();
			this.kamoku23 = new System.Windows.Forms.Label();
			this.kamoku24 = new System.Windows.Forms.Label();
			this.Label42 = new System.Windows.Forms.Label();
			this.Label43 = new System.Windows.Forms.Label();
			this.kamoku20 = new System.Windows.Forms.Label();
			this.kamoku21 = new System.Windows.Forms.Label();
			this.Label39 = new System.Windows.Forms.Label();
			this.Label40 = new System.Windows.Forms.Label();
			this.Label41 = new System.Windows.Forms.Label();
			this.kamoku22 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.pickakunin.SuspendLayout();
			this.FlowLayoutPanel1.SuspendLayout();
			this.SuspendLayout();
			//
			//pickakunin
			//
			this.pickakunin.BackColor = System.Drawing.Color.FromArgb(192, 192, 255);
			this.pickakunin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.pickakunin.Controls.Add(this.Button3);
			this.pickakunin.Controls.Add(this.Button2);
			this.pickakunin.Controls.Add(this.Button1);
			this.pickakunin.Controls.Add(this.Label26);
			this.pickakunin.Location = new System.Drawing.Point(407, 527);
			this.pickakunin.Name = "pickakunin";
			this.pickakunin.Size = new System.Drawing.Size(345, 36);
			this.pickakunin.TabIndex = 16;
			//
			//Button3
			//
			this.Button3.BackColor = System.Drawing.Color.FromArgb(255, 128, 128);
			this.Button3.Location = new System.Drawing.Point(261, 7);
			this.Button3.Name = "Button3";
			this.Button3.Size = new System.Drawing.Size(73, 22);
			this.Button3.TabIndex = 10;
			this.Button3.Text = "中止";
			this.Button3.UseVisualStyleBackColor = false;
			//
			//Button2
			//
			this.Button2.BackColor = System.Drawing.Color.Yellow;
			this.Button2.Location = new System.Drawing.Point(182, 7);
			this.Button2.Name = "Button2";
			this.Button2.Size = new System.Drawing.Size(73, 22);
			this.Button2.TabIndex = 9;
			this.Button2.Text = "いいえ";
			this.Button2.UseVisualStyleBackColor = false;
			//
			//Button1
			//
			this.Button1.BackColor = System.Drawing.Color.Lime;
			this.Button1.Location = new System.Drawing.Point(103, 7);
			this.Button1.Name = "Button1";
			this.Button1.Size = new System.Drawing.Size(73, 22);
			this.Button1.TabIndex = 8;
			this.Button1.Text = "はい";
			this.Button1.UseVisualStyleBackColor = false;
			//
			//Label26
			//
			this.Label26.Location = new System.Drawing.Point(17, 7);
			this.Label26.Name = "Label26";
			this.Label26.Size = new System.Drawing.Size(92, 22);
			this.Label26.TabIndex = 8;
			this.Label26.Text = "よろしいですか？";
			this.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			//
			//xLabel1
			//
			this.xLabel1.BackColor = System.Drawing.Color.Cyan;
			this.xLabel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.xLabel1.Font = new System.Drawing.Font("MS UI Gothic", 9.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.xLabel1.ForeColor = System.Drawing.Color.Red;
			this.xLabel1.Location = new System.Drawing.Point(54, 527);
			this.xLabel1.Name = "xLabel1";
			this.xLabel1.Size = new System.Drawing.Size(328, 36);
			this.xLabel1.TabIndex = 15;
			this.xLabel1.Text = "扶養親族は　歳以上（平成　年月日前生まれ）です";
			this.xLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//shikyuwaku
			//
			this.shikyuwaku.BackColor = System.Drawing.Color.Cyan;
			this.shikyuwaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.shikyuwaku.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.shikyuwaku.ForeColor = System.Drawing.Color.Red;
			this.shikyuwaku.Location = new System.Drawing.Point(542, 56);
			this.shikyuwaku.Name = "shikyuwaku";
			this.shikyuwaku.Size = new System.Drawing.Size(210, 29);
			this.shikyuwaku.TabIndex = 14;
			this.shikyuwaku.Text = "支給日：平成　年　月　日";
			this.shikyuwaku.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//namaehyouji
			//
			this.namaehyouji.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.namaehyouji.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.namaehyouji.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.namaehyouji.ForeColor = System.Drawing.Color.Red;
			this.namaehyouji.Location = new System.Drawing.Point(50, 56);
			this.namaehyouji.Name = "namaehyouji";
			this.namaehyouji.Size = new System.Drawing.Size(210, 29);
			this.namaehyouji.TabIndex = 13;
			this.namaehyouji.Text = "氏名";
			this.namaehyouji.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//midasi0
			//
			this.midasi0.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.midasi0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.midasi0.Font = new System.Drawing.Font("ＭＳ 明朝", 12.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.midasi0.ForeColor = System.Drawing.Color.Maroon;
			this.midasi0.Location = new System.Drawing.Point(246, 12);
			this.midasi0.Name = "midasi0";
			this.midasi0.Size = new System.Drawing.Size(316, 40);
			this.midasi0.TabIndex = 12;
			this.midasi0.Text = "平成　年　月分　給料明細";
			this.midasi0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//FlowLayoutPanel1
			//
			this.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.FlowLayoutPanel1.Controls.Add(this.kamoku0);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku1);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku2);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji1);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji2);
            this.FlowLayoutPanel1.Controls.Add(this.Label18);
			this.FlowLayoutPanel1.Controls.Add(this.Label19);
			this.FlowLayoutPanel1.Controls.Add(this.Label20);
			this.FlowLayoutPanel1.Controls.Add(this.Label21);
            this.FlowLayoutPanel1.Controls.Add(this.Label22);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku3);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku4);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku5);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku6);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku7);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji3);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji4);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji5);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku8);
            this.FlowLayoutPanel1.Controls.Add(this.kamoku9);
			this.FlowLayoutPanel1.Controls.Add(this.Label23);
			this.FlowLayoutPanel1.Controls.Add(this.Label24);
			this.FlowLayoutPanel1.Controls.Add(this.Label25);
			this.FlowLayoutPanel1.Controls.Add(this.Label27);
			this.FlowLayoutPanel1.Controls.Add(this.Label28);
            this.FlowLayoutPanel1.Controls.Add(this.Label1);
			this.FlowLayoutPanel1.Controls.Add(this.Label2);
			this.FlowLayoutPanel1.Controls.Add(this.Label3);
			this.FlowLayoutPanel1.Controls.Add(this.Label4);
			this.FlowLayoutPanel1.Controls.Add(this.Label5);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku10);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku11);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku12);
            this.FlowLayoutPanel1.Controls.Add(this.kamoku13);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku14);
			this.FlowLayoutPanel1.Controls.Add(this.Label29);
			this.FlowLayoutPanel1.Controls.Add(this.Label30);
			this.FlowLayoutPanel1.Controls.Add(this.Label31);
			this.FlowLayoutPanel1.Controls.Add(this.Label32);
			this.FlowLayoutPanel1.Controls.Add(this.Label33);
			this.FlowLayoutPanel1.Controls.Add(this.Label13);
			this.FlowLayoutPanel1.Controls.Add(this.Label7);
			this.FlowLayoutPanel1.Controls.Add(this.Label15);
			this.FlowLayoutPanel1.Controls.Add(this.Label8);
			this.FlowLayoutPanel1.Controls.Add(this.Label9);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku15);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku16);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku17);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku18);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku19);
			this.FlowLayoutPanel1.Controls.Add(this.Label34);
            this.FlowLayoutPanel1.Controls.Add(this.Label35);
			this.FlowLayoutPanel1.Controls.Add(this.Label36);
			this.FlowLayoutPanel1.Controls.Add(this.Label37);
			this.FlowLayoutPanel1.Controls.Add(this.Label38);
			this.FlowLayoutPanel1.Controls.Add(this.Label10);
			this.FlowLayoutPanel1.Controls.Add(this.Label11);
			this.FlowLayoutPanel1.Controls.Add(this.Label14);
			this.FlowLayoutPanel1.Controls.Add(this.Label16);
			this.FlowLayoutPanel1.Controls.Add(this.Label17);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji6);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji7);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji8);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku23);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku24);
			this.FlowLayoutPanel1.Controls.Add(this.Label42);
			this.FlowLayoutPanel1.Controls.Add(this.Label43);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku20);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku21);
			this.FlowLayoutPanel1.Controls.Add(this.Label39);
			this.FlowLayoutPanel1.Controls.Add(this.Label40);
			this.FlowLayoutPanel1.Controls.Add(this.Label41);
			this.FlowLayoutPanel1.Controls.Add(this.kamoku22);
			this.FlowLayoutPanel1.Controls.Add(this.Label6);
			this.FlowLayoutPanel1.Controls.Add(this.Label12);
			this.FlowLayoutPanel1.Location = new System.Drawing.Point(54, 88);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new System.Drawing.Size(688, 436);
			this.FlowLayoutPanel1.TabIndex = 0;
			//
			//kamoku0
			//
			this.kamoku0.BackColor = System.Drawing.Color.Cyan;
			this.kamoku0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku0.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku0.Location = new System.Drawing.Point(0, 0);
			this.kamoku0.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku0.Name = "kamoku0";
			this.kamoku0.Size = new System.Drawing.Size(134, 29);
			this.kamoku0.TabIndex = 0;
			this.kamoku0.Tag = "3";
			this.kamoku0.Text = "基本手当（内訳）";
			this.kamoku0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku1
			//
			this.kamoku1.BackColor = System.Drawing.Color.Cyan;
			this.kamoku1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku1.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku1.Location = new System.Drawing.Point(134, 0);
			this.kamoku1.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku1.Name = "kamoku1";
			this.kamoku1.Size = new System.Drawing.Size(134, 29);
			this.kamoku1.TabIndex = 1;
			this.kamoku1.Tag = "3";
			this.kamoku1.Text = "残業手当（内訳）";
			this.kamoku1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku2
			//
			this.kamoku2.BackColor = System.Drawing.Color.Cyan;
			this.kamoku2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku2.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku2.Location = new System.Drawing.Point(268, 0);
			this.kamoku2.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku2.Name = "kamoku2";
			this.kamoku2.Size = new System.Drawing.Size(134, 29);
			this.kamoku2.TabIndex = 2;
			this.kamoku2.Tag = "3";
			this.kamoku2.Text = "休日手当（内訳）";
			this.kamoku2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Textmoji1
			//
			this.Textmoji1.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
            this.Textmoji1.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji1.Location = new System.Drawing.Point(402, 0);
			this.Textmoji1.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji1.Name = "Textmoji1";
			this.Textmoji1.Size = new System.Drawing.Size(134, 29);
			this.Textmoji1.TabEnter = true;
			this.Textmoji1.TabIndex = 0;
			this.Textmoji1.Tag = "3";
			//
			//Textmoji2
			//
			this.Textmoji2.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji2.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji2.Location = new System.Drawing.Point(536, 0);
			this.Textmoji2.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji2.Name = "Textmoji2";
			this.Textmoji2.Size = new System.Drawing.Size(134, 29);
			this.Textmoji2.TabEnter = true;
			this.Textmoji2.TabIndex = 1;
			this.Textmoji2.Tag = "3";
			//
			//Label18
			//
			this.Label18.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label18.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label18.Location = new System.Drawing.Point(0, 29);
			this.Label18.Margin = new System.Windows.Forms.Padding(0);
            this.Label18.Name = "Label18";
            this.Label18.Size = new System.Drawing.Size(134, 29);
			this.Label18.TabIndex = 89;
			this.Label18.Tag = "";
			this.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label19
			//
			this.Label19.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label19.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label19.Location = new System.Drawing.Point(134, 29);
			this.Label19.Margin = new System.Windows.Forms.Padding(0);
			this.Label19.Name = "Label19";
			this.Label19.Size = new System.Drawing.Size(134, 29);
			this.Label19.TabIndex = 90;
			this.Label19.Tag = "";
			this.Label19.Text = " ";
			this.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label20
			//
			this.Label20.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label20.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label20.Location = new System.Drawing.Point(268, 29);
			this.Label20.Margin = new System.Windows.Forms.Padding(0);
			this.Label20.Name = "Label20";
			this.Label20.Size = new System.Drawing.Size(134, 29);
			this.Label20.TabIndex = 91;
			this.Label20.Tag = "0";
			this.Label20.Text = " ";
			this.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label21
			//
			this.Label21.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label21.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label21.Location = new System.Drawing.Point(402, 29);
			this.Label21.Margin = new System.Windows.Forms.Padding(0);
			this.Label21.Name = "Label21";
			this.Label21.Size = new System.Drawing.Size(134, 29);
			this.Label21.TabIndex = 92;
			this.Label21.Tag = "0";
			this.Label21.Text = " ";
			this.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label22
			//
			this.Label22.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label22.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label22.Location = new System.Drawing.Point(536, 29);
			this.Label22.Margin = new System.Windows.Forms.Padding(0);
			this.Label22.Name = "Label22";
			this.Label22.Size = new System.Drawing.Size(134, 29);
			this.Label22.TabIndex = 93;
			this.Label22.Tag = "1";
			this.Label22.Text = " ";
			this.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku3
			//
			this.kamoku3.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.kamoku3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku3.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku3.Location = new System.Drawing.Point(0, 58);
			this.kamoku3.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku3.Name = "kamoku3";
			this.kamoku3.Size = new System.Drawing.Size(134, 29);
			this.kamoku3.TabIndex = 3;
			this.kamoku3.Tag = "0";
			this.kamoku3.Text = " ";
			this.kamoku3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku4
			//
			this.kamoku4.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.kamoku4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku4.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku4.Location = new System.Drawing.Point(134, 58);
			this.kamoku4.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku4.Name = "kamoku4";
			this.kamoku4.Size = new System.Drawing.Size(134, 29);
			this.kamoku4.TabIndex = 4;
			this.kamoku4.Tag = "1";
			this.kamoku4.Text = " ";
			this.kamoku4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku5
			//
			this.kamoku5.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.kamoku5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku5.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku5.Location = new System.Drawing.Point(268, 58);
			this.kamoku5.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku5.Name = "kamoku5";
			this.kamoku5.Size = new System.Drawing.Size(134, 29);
			this.kamoku5.TabIndex = 15;
			this.kamoku5.Tag = "4";
			this.kamoku5.Text = " ";
			this.kamoku5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku6
			//
			this.kamoku6.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.kamoku6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku6.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku6.Location = new System.Drawing.Point(402, 58);
			this.kamoku6.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku6.Name = "kamoku6";
			this.kamoku6.Size = new System.Drawing.Size(134, 29);
			this.kamoku6.TabIndex = 16;
			this.kamoku6.Tag = "1";
			this.kamoku6.Text = " ";
			this.kamoku6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku7
			//
			this.kamoku7.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.kamoku7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku7.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku7.Location = new System.Drawing.Point(536, 58);
			this.kamoku7.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku7.Name = "kamoku7";
			this.kamoku7.Size = new System.Drawing.Size(134, 29);
			this.kamoku7.TabIndex = 17;
			this.kamoku7.Tag = "1";
			this.kamoku7.Text = " ";
			this.kamoku7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Textmoji3
			//
			this.Textmoji3.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji3.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji3.Location = new System.Drawing.Point(0, 87);
			this.Textmoji3.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji3.Name = "Textmoji3";
			this.Textmoji3.Size = new System.Drawing.Size(134, 29);
			this.Textmoji3.TabEnter = true;
			this.Textmoji3.TabIndex = 2;
			this.Textmoji3.Tag = "3";
			//
			//Textmoji4
			//
			this.Textmoji4.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji4.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji4.Location = new System.Drawing.Point(134, 87);
			this.Textmoji4.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji4.Name = "Textmoji4";
			this.Textmoji4.Size = new System.Drawing.Size(134, 29);
			this.Textmoji4.TabEnter = true;
			this.Textmoji4.TabIndex = 3;
			this.Textmoji4.Tag = "3";
			//
			//Textmoji5
			//
			this.Textmoji5.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji5.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji5.Location = new System.Drawing.Point(268, 87);
			this.Textmoji5.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji5.Name = "Textmoji5";
			this.Textmoji5.Size = new System.Drawing.Size(134, 29);
			this.Textmoji5.TabEnter = true;
			this.Textmoji5.TabIndex = 4;
			this.Textmoji5.Tag = "3";
			//
			//kamoku8
			//
			this.kamoku8.BackColor = System.Drawing.Color.Cyan;
			this.kamoku8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku8.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku8.Location = new System.Drawing.Point(402, 87);
			this.kamoku8.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku8.Name = "kamoku8";
			this.kamoku8.Size = new System.Drawing.Size(134, 29);
			this.kamoku8.TabIndex = 18;
			this.kamoku8.Tag = "3";
			this.kamoku8.Text = "通勤費（内訳）";
			this.kamoku8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku9
			//
			this.kamoku9.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku9.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku9.Location = new System.Drawing.Point(536, 87);
			this.kamoku9.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku9.Name = "kamoku9";
			this.kamoku9.Size = new System.Drawing.Size(134, 29);
			this.kamoku9.TabIndex = 19;
			this.kamoku9.Tag = "3";
			this.kamoku9.Text = "Label10";
			this.kamoku9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label23
			//
			this.Label23.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label23.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label23.Location = new System.Drawing.Point(0, 116);
			this.Label23.Margin = new System.Windows.Forms.Padding(0);
			this.Label23.Name = "Label23";
			this.Label23.Size = new System.Drawing.Size(134, 29);
			this.Label23.TabIndex = 94;
			this.Label23.Tag = "1";
			this.Label23.Text = " ";
			this.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label24
			//
			this.Label24.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label24.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label24.Location = new System.Drawing.Point(134, 116);
			this.Label24.Margin = new System.Windows.Forms.Padding(0);
			this.Label24.Name = "Label24";
			this.Label24.Size = new System.Drawing.Size(134, 29);
			this.Label24.TabIndex = 95;
			this.Label24.Tag = "1";
			this.Label24.Text = " ";
			this.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label25
			//
			this.Label25.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label25.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label25.Location = new System.Drawing.Point(268, 116);
			this.Label25.Margin = new System.Windows.Forms.Padding(0);
			this.Label25.Name = "Label25";
			this.Label25.Size = new System.Drawing.Size(134, 29);
			this.Label25.TabIndex = 96;
			this.Label25.Tag = "1";
			this.Label25.Text = " ";
			this.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label27
			//
			this.Label27.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label27.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label27.Location = new System.Drawing.Point(402, 116);
			this.Label27.Margin = new System.Windows.Forms.Padding(0);
			this.Label27.Name = "Label27";
			this.Label27.Size = new System.Drawing.Size(134, 29);
			this.Label27.TabIndex = 97;
			this.Label27.Tag = "1";
			this.Label27.Text = " ";
			this.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label28
			//
			this.Label28.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label28.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label28.Location = new System.Drawing.Point(536, 116);
			this.Label28.Margin = new System.Windows.Forms.Padding(0);
			this.Label28.Name = "Label28";
			this.Label28.Size = new System.Drawing.Size(134, 29);
			this.Label28.TabIndex = 98;
			this.Label28.Tag = "1";
			this.Label28.Text = " ";
			this.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label1
			//
			this.Label1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label1.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label1.Location = new System.Drawing.Point(0, 145);
			this.Label1.Margin = new System.Windows.Forms.Padding(0);
			this.Label1.Name = "Label1";
			this.Label1.Size = new System.Drawing.Size(134, 29);
			this.Label1.TabIndex = 72;
			this.Label1.Tag = "1";
			this.Label1.Text = " ";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label2
			//
			this.Label2.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label2.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label2.Location = new System.Drawing.Point(134, 145);
			this.Label2.Margin = new System.Windows.Forms.Padding(0);
			this.Label2.Name = "Label2";
			this.Label2.Size = new System.Drawing.Size(134, 29);
			this.Label2.TabIndex = 73;
			this.Label2.Tag = "1";
			this.Label2.Text = " ";
			this.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label3
			//
			this.Label3.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label3.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label3.Location = new System.Drawing.Point(268, 145);
			this.Label3.Margin = new System.Windows.Forms.Padding(0);
			this.Label3.Name = "Label3";
			this.Label3.Size = new System.Drawing.Size(134, 29);
			this.Label3.TabIndex = 74;
			this.Label3.Tag = "1";
			this.Label3.Text = " ";
			this.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label4
			//
			this.Label4.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label4.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label4.Location = new System.Drawing.Point(402, 145);
			this.Label4.Margin = new System.Windows.Forms.Padding(0);
			this.Label4.Name = "Label4";
			this.Label4.Size = new System.Drawing.Size(134, 29);
			this.Label4.TabIndex = 75;
			this.Label4.Tag = "1";
			this.Label4.Text = " ";
			this.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label5
			//
			this.Label5.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label5.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label5.Location = new System.Drawing.Point(536, 145);
			this.Label5.Margin = new System.Windows.Forms.Padding(0);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(134, 29);
			this.Label5.TabIndex = 76;
			this.Label5.Tag = "1";
			this.Label5.Text = " ";
			this.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku10
			//
			this.kamoku10.BackColor = System.Drawing.Color.Cyan;
			this.kamoku10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku10.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku10.Location = new System.Drawing.Point(0, 174);
			this.kamoku10.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku10.Name = "kamoku10";
			this.kamoku10.Size = new System.Drawing.Size(134, 29);
			this.kamoku10.TabIndex = 30;
			this.kamoku10.Tag = "3";
			this.kamoku10.Text = "非課税（内訳）";
			this.kamoku10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku11
			//
			this.kamoku11.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku11.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku11.Location = new System.Drawing.Point(134, 174);
			this.kamoku11.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku11.Name = "kamoku11";
			this.kamoku11.Size = new System.Drawing.Size(134, 29);
			this.kamoku11.TabIndex = 31;
			this.kamoku11.Tag = "3";
			this.kamoku11.Text = "Label12";
			this.kamoku11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku12
			//
			this.kamoku12.BackColor = System.Drawing.Color.Cyan;
			this.kamoku12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku12.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku12.Location = new System.Drawing.Point(268, 174);
			this.kamoku12.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku12.Name = "kamoku12";
			this.kamoku12.Size = new System.Drawing.Size(134, 29);
			this.kamoku12.TabIndex = 32;
			this.kamoku12.Tag = "3";
			this.kamoku12.Text = "健康保険（表示）";
			this.kamoku12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku13
			//
			this.kamoku13.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku13.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku13.Location = new System.Drawing.Point(402, 174);
			this.kamoku13.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku13.Name = "kamoku13";
			this.kamoku13.Size = new System.Drawing.Size(134, 29);
			this.kamoku13.TabIndex = 33;
			this.kamoku13.Tag = "3";
			this.kamoku13.Text = "Label14";
			this.kamoku13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku14
			//
			this.kamoku14.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku14.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku14.Location = new System.Drawing.Point(536, 174);
			this.kamoku14.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku14.Name = "kamoku14";
			this.kamoku14.Size = new System.Drawing.Size(134, 29);
			this.kamoku14.TabIndex = 34;
			this.kamoku14.Tag = "3";
			this.kamoku14.Text = "Label15";
			this.kamoku14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label29
			//
			this.Label29.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label29.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label29.Location = new System.Drawing.Point(0, 203);
			this.Label29.Margin = new System.Windows.Forms.Padding(0);
			this.Label29.Name = "Label29";
			this.Label29.Size = new System.Drawing.Size(134, 29);
			this.Label29.TabIndex = 99;
			this.Label29.Tag = "1";
			this.Label29.Text = " ";
			this.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label30
			//
			this.Label30.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label30.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label30.Location = new System.Drawing.Point(134, 203);
			this.Label30.Margin = new System.Windows.Forms.Padding(0);
			this.Label30.Name = "Label30";
			this.Label30.Size = new System.Drawing.Size(134, 29);
			this.Label30.TabIndex = 100;
			this.Label30.Tag = "1";
			this.Label30.Text = " ";
			this.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label31
			//
			this.Label31.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label31.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label31.Location = new System.Drawing.Point(268, 203);
			this.Label31.Margin = new System.Windows.Forms.Padding(0);
			this.Label31.Name = "Label31";
			this.Label31.Size = new System.Drawing.Size(134, 29);
			this.Label31.TabIndex = 101;
			this.Label31.Tag = "1";
			this.Label31.Text = " ";
			this.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label32
			//
			this.Label32.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label32.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label32.Location = new System.Drawing.Point(402, 203);
			this.Label32.Margin = new System.Windows.Forms.Padding(0);
			this.Label32.Name = "Label32";
			this.Label32.Size = new System.Drawing.Size(134, 29);
			this.Label32.TabIndex = 102;
			this.Label32.Tag = "1";
			this.Label32.Text = " ";
			this.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label33
			//
			this.Label33.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label33.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label33.Location = new System.Drawing.Point(536, 203);
			this.Label33.Margin = new System.Windows.Forms.Padding(0);
			this.Label33.Name = "Label33";
			this.Label33.Size = new System.Drawing.Size(134, 29);
			this.Label33.TabIndex = 103;
			this.Label33.Tag = "1";
			this.Label33.Text = " ";
			this.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label13
			//
			this.Label13.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label13.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label13.Location = new System.Drawing.Point(0, 232);
			this.Label13.Margin = new System.Windows.Forms.Padding(0);
			this.Label13.Name = "Label13";
			this.Label13.Size = new System.Drawing.Size(134, 29);
			this.Label13.TabIndex = 84;
			this.Label13.Tag = "1";
			this.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label7
			//
			this.Label7.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label7.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label7.Location = new System.Drawing.Point(134, 232);
			this.Label7.Margin = new System.Windows.Forms.Padding(0);
			this.Label7.Name = "Label7";
			this.Label7.Size = new System.Drawing.Size(134, 29);
			this.Label7.TabIndex = 78;
			this.Label7.Tag = "1";
			this.Label7.Text = " ";
			this.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label15
			//
			this.Label15.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label15.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label15.Location = new System.Drawing.Point(268, 232);
			this.Label15.Margin = new System.Windows.Forms.Padding(0);
			this.Label15.Name = "Label15";
			this.Label15.Size = new System.Drawing.Size(134, 29);
			this.Label15.TabIndex = 86;
			this.Label15.Tag = "1";
			this.Label15.Text = " ";
			this.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label8
			//
			this.Label8.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label8.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label8.Location = new System.Drawing.Point(402, 232);
			this.Label8.Margin = new System.Windows.Forms.Padding(0);
			this.Label8.Name = "Label8";
			this.Label8.Size = new System.Drawing.Size(134, 29);
			this.Label8.TabIndex = 79;
			this.Label8.Tag = "1";
			this.Label8.Text = " ";
			this.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label9
			//
			this.Label9.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label9.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label9.Location = new System.Drawing.Point(536, 232);
			this.Label9.Margin = new System.Windows.Forms.Padding(0);
			this.Label9.Name = "Label9";
			this.Label9.Size = new System.Drawing.Size(134, 29);
			this.Label9.TabIndex = 80;
			this.Label9.Tag = "1";
			this.Label9.Text = " ";
			this.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku15
			//
			this.kamoku15.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku15.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku15.Location = new System.Drawing.Point(0, 261);
			this.kamoku15.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku15.Name = "kamoku15";
			this.kamoku15.Size = new System.Drawing.Size(134, 29);
			this.kamoku15.TabIndex = 45;
			this.kamoku15.Tag = "3";
			this.kamoku15.Text = "Label16";
			this.kamoku15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku16
			//
			this.kamoku16.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku16.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku16.Location = new System.Drawing.Point(134, 261);
			this.kamoku16.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku16.Name = "kamoku16";
			this.kamoku16.Size = new System.Drawing.Size(134, 29);
			this.kamoku16.TabIndex = 46;
			this.kamoku16.Tag = "3";
			this.kamoku16.Text = "Label17";
			this.kamoku16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku17
			//
			this.kamoku17.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku17.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku17.Location = new System.Drawing.Point(268, 261);
			this.kamoku17.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku17.Name = "kamoku17";
			this.kamoku17.Size = new System.Drawing.Size(134, 29);
			this.kamoku17.TabIndex = 47;
			this.kamoku17.Tag = "3";
			this.kamoku17.Text = "Label18";
			this.kamoku17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku18
			//
			this.kamoku18.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku18.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku18.Location = new System.Drawing.Point(402, 261);
			this.kamoku18.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku18.Name = "kamoku18";
			this.kamoku18.Size = new System.Drawing.Size(134, 29);
			this.kamoku18.TabIndex = 48;
			this.kamoku18.Tag = "3";
			this.kamoku18.Text = "Label19";
			this.kamoku18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku19
			//
			this.kamoku19.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku19.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku19.Location = new System.Drawing.Point(536, 261);
			this.kamoku19.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku19.Name = "kamoku19";
			this.kamoku19.Size = new System.Drawing.Size(134, 29);
			this.kamoku19.TabIndex = 49;
			this.kamoku19.Tag = "3";
			this.kamoku19.Text = "Label20";
			this.kamoku19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label34
			//
			this.Label34.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label34.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label34.Location = new System.Drawing.Point(0, 290);
			this.Label34.Margin = new System.Windows.Forms.Padding(0);
			this.Label34.Name = "Label34";
			this.Label34.Size = new System.Drawing.Size(134, 29);
			this.Label34.TabIndex = 104;
			this.Label34.Tag = "1";
			this.Label34.Text = " ";
			this.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label35
			//
			this.Label35.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label35.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label35.Location = new System.Drawing.Point(134, 290);
			this.Label35.Margin = new System.Windows.Forms.Padding(0);
			this.Label35.Name = "Label35";
			this.Label35.Size = new System.Drawing.Size(134, 29);
			this.Label35.TabIndex = 105;
			this.Label35.Tag = "1";
			this.Label35.Text = " ";
			this.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label36
			//
			this.Label36.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label36.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label36.Location = new System.Drawing.Point(268, 290);
			this.Label36.Margin = new System.Windows.Forms.Padding(0);
			this.Label36.Name = "Label36";
			this.Label36.Size = new System.Drawing.Size(134, 29);
			this.Label36.TabIndex = 106;
			this.Label36.Tag = "1";
			this.Label36.Text = " ";
			this.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label37
			//
			this.Label37.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label37.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label37.Location = new System.Drawing.Point(402, 290);
			this.Label37.Margin = new System.Windows.Forms.Padding(0);
			this.Label37.Name = "Label37";
			this.Label37.Size = new System.Drawing.Size(134, 29);
			this.Label37.TabIndex = 107;
			this.Label37.Tag = "1";
			this.Label37.Text = " ";
			this.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label38
			//
			this.Label38.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label38.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label38.Location = new System.Drawing.Point(536, 290);
			this.Label38.Margin = new System.Windows.Forms.Padding(0);
			this.Label38.Name = "Label38";
			this.Label38.Size = new System.Drawing.Size(134, 29);
			this.Label38.TabIndex = 108;
			this.Label38.Tag = "1";
			this.Label38.Text = " ";
			this.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label10
			//
			this.Label10.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label10.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label10.Location = new System.Drawing.Point(0, 319);
			this.Label10.Margin = new System.Windows.Forms.Padding(0);
			this.Label10.Name = "Label10";
			this.Label10.Size = new System.Drawing.Size(134, 29);
			this.Label10.TabIndex = 81;
			this.Label10.Tag = "1";
			this.Label10.Text = " ";
			this.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label11
			//
			this.Label11.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label11.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label11.Location = new System.Drawing.Point(134, 319);
			this.Label11.Margin = new System.Windows.Forms.Padding(0);
			this.Label11.Name = "Label11";
			this.Label11.Size = new System.Drawing.Size(134, 29);
			this.Label11.TabIndex = 82;
			this.Label11.Tag = "1";
			this.Label11.Text = " ";
			this.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label14
			//
			this.Label14.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label14.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label14.Location = new System.Drawing.Point(268, 319);
			this.Label14.Margin = new System.Windows.Forms.Padding(0);
			this.Label14.Name = "Label14";
			this.Label14.Size = new System.Drawing.Size(134, 29);
			this.Label14.TabIndex = 85;
			this.Label14.Tag = "1";
			this.Label14.Text = " ";
			this.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label16
			//
			this.Label16.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label16.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label16.Location = new System.Drawing.Point(402, 319);
			this.Label16.Margin = new System.Windows.Forms.Padding(0);
			this.Label16.Name = "Label16";
			this.Label16.Size = new System.Drawing.Size(134, 29);
			this.Label16.TabIndex = 87;
			this.Label16.Tag = "1";
			this.Label16.Text = " ";
			this.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label17
			//
			this.Label17.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label17.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label17.Location = new System.Drawing.Point(536, 319);
			this.Label17.Margin = new System.Windows.Forms.Padding(0);
			this.Label17.Name = "Label17";
			this.Label17.Size = new System.Drawing.Size(134, 29);
			this.Label17.TabIndex = 88;
			this.Label17.Tag = "1";
			this.Label17.Text = " ";
			this.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Textmoji6
			//
			this.Textmoji6.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji6.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji6.Location = new System.Drawing.Point(0, 348);
			this.Textmoji6.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji6.Name = "Textmoji6";
			this.Textmoji6.Size = new System.Drawing.Size(134, 29);
			this.Textmoji6.TabEnter = true;
			this.Textmoji6.TabIndex = 5;
			this.Textmoji6.Tag = "3";
			//
			//Textmoji7
			//
			this.Textmoji7.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji7.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji7.Location = new System.Drawing.Point(134, 348);
			this.Textmoji7.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji7.Name = "Textmoji7";
			this.Textmoji7.Size = new System.Drawing.Size(134, 29);
			this.Textmoji7.TabEnter = true;
			this.Textmoji7.TabIndex = 6;
			this.Textmoji7.Tag = "3";
			//
			//Textmoji8
			//
			this.Textmoji8.Font = new System.Drawing.Font("MS UI Gothic", 11.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Textmoji8.ImeMode = System.Windows.Forms.ImeMode.Hiragana;
			this.Textmoji8.Location = new System.Drawing.Point(268, 348);
			this.Textmoji8.Margin = new System.Windows.Forms.Padding(0);
			this.Textmoji8.Name = "Textmoji8";
			this.Textmoji8.Size = new System.Drawing.Size(134, 29);
			this.Textmoji8.TabEnter = true;
			this.Textmoji8.TabIndex = 7;
			this.Textmoji8.Tag = "3";
			//
			//kamoku23
			//
			this.kamoku23.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku23.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku23.Location = new System.Drawing.Point(402, 348);
			this.kamoku23.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku23.Name = "kamoku23";
			this.kamoku23.Size = new System.Drawing.Size(134, 29);
			this.kamoku23.TabIndex = 63;
			this.kamoku23.Tag = "3";
			this.kamoku23.Text = "Label24";
			this.kamoku23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku24
			//
			this.kamoku24.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			this.kamoku24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku24.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku24.Location = new System.Drawing.Point(536, 348);
			this.kamoku24.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku24.Name = "kamoku24";
			this.kamoku24.Size = new System.Drawing.Size(134, 29);
			this.kamoku24.TabIndex = 64;
			this.kamoku24.Tag = "3";
			this.kamoku24.Text = "Label25";
			this.kamoku24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label42
			//
			this.Label42.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label42.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label42.Location = new System.Drawing.Point(0, 377);
			this.Label42.Margin = new System.Windows.Forms.Padding(0);
			this.Label42.Name = "Label42";
			this.Label42.Size = new System.Drawing.Size(134, 29);
			this.Label42.TabIndex = 112;
			this.Label42.Tag = "1";
			this.Label42.Text = " ";
			this.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label43
			//
			this.Label43.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label43.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label43.Location = new System.Drawing.Point(134, 377);
			this.Label43.Margin = new System.Windows.Forms.Padding(0);
			this.Label43.Name = "Label43";
			this.Label43.Size = new System.Drawing.Size(134, 29);
			this.Label43.TabIndex = 113;
			this.Label43.Tag = "1";
			this.Label43.Text = " ";
			this.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku20
			//
			this.kamoku20.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.kamoku20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku20.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku20.Location = new System.Drawing.Point(268, 377);
			this.kamoku20.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku20.Name = "kamoku20";
			this.kamoku20.Size = new System.Drawing.Size(134, 29);
			this.kamoku20.TabIndex = 60;
			this.kamoku20.Tag = "1";
			this.kamoku20.Text = " ";
			this.kamoku20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku21
			//
			this.kamoku21.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.kamoku21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku21.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku21.Location = new System.Drawing.Point(402, 377);
			this.kamoku21.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku21.Name = "kamoku21";
			this.kamoku21.Size = new System.Drawing.Size(134, 29);
			this.kamoku21.TabIndex = 61;
			this.kamoku21.Tag = "1";
			this.kamoku21.Text = " ";
			this.kamoku21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label39
			//
			this.Label39.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			this.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label39.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label39.Location = new System.Drawing.Point(536, 377);
			this.Label39.Margin = new System.Windows.Forms.Padding(0);
			this.Label39.Name = "Label39";
			this.Label39.Size = new System.Drawing.Size(134, 29);
			this.Label39.TabIndex = 109;
			this.Label39.Tag = "1";
			this.Label39.Text = " ";
			this.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label40
			//
			this.Label40.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label40.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label40.Location = new System.Drawing.Point(0, 406);
			this.Label40.Margin = new System.Windows.Forms.Padding(0);
			this.Label40.Name = "Label40";
			this.Label40.Size = new System.Drawing.Size(134, 29);
			this.Label40.TabIndex = 110;
			this.Label40.Tag = "1";
			this.Label40.Text = " ";
			this.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label41
			//
			this.Label41.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label41.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label41.Location = new System.Drawing.Point(134, 406);
			this.Label41.Margin = new System.Windows.Forms.Padding(0);
			this.Label41.Name = "Label41";
			this.Label41.Size = new System.Drawing.Size(134, 29);
			this.Label41.TabIndex = 111;
			this.Label41.Tag = "1";
			this.Label41.Text = " ";
			this.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//kamoku22
			//
			this.kamoku22.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.kamoku22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.kamoku22.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.kamoku22.Location = new System.Drawing.Point(268, 406);
			this.kamoku22.Margin = new System.Windows.Forms.Padding(0);
			this.kamoku22.Name = "kamoku22";
			this.kamoku22.Size = new System.Drawing.Size(134, 29);
			this.kamoku22.TabIndex = 62;
			this.kamoku22.Tag = "1";
			this.kamoku22.Text = " ";
			this.kamoku22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label6
			//
			this.Label6.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label6.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label6.Location = new System.Drawing.Point(402, 406);
			this.Label6.Margin = new System.Windows.Forms.Padding(0);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(134, 29);
			this.Label6.TabIndex = 77;
			this.Label6.Tag = "1";
			this.Label6.Text = " ";
			this.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label12
			//
			this.Label12.BackColor = System.Drawing.Color.FromArgb(224, 224, 224);
			this.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.Label12.Font = new System.Drawing.Font("MS UI Gothic", 9.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Convert.ToByte(128));
			this.Label12.Location = new System.Drawing.Point(536, 406);
			this.Label12.Margin = new System.Windows.Forms.Padding(0);
			this.Label12.Name = "Label12";
			this.Label12.Size = new System.Drawing.Size(134, 29);
			this.Label12.TabIndex = 83;
			this.Label12.Tag = "1";
			this.Label12.Text = " ";
			this.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//frmkoumoku
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 12.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(816, 572);
			this.Controls.Add(this.FlowLayoutPanel1);
			this.Controls.Add(this.pickakunin);
			this.Controls.Add(this.xLabel1);
			this.Controls.Add(this.shikyuwaku);
			this.Controls.Add(this.namaehyouji);
			this.Controls.Add(this.midasi0);
			this.Name = "frmkoumoku";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "給料項目の変更";
			this.pickakunin.ResumeLayout(false);
			this.FlowLayoutPanel1.ResumeLayout(false);
			this.ResumeLayout(false);

		}
		private System.Windows.Forms.Panel _pickakunin;
		internal virtual System.Windows.Forms.Panel pickakunin
		{
			get { return _pickakunin; }
			// Synchronized makes each setter lock on the form instance, so two threads cannot
			// assign the same control at the same time.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _pickakunin = value; }
		}
		private System.Windows.Forms.Button _Button3;
		
		/// <summary>
		/// This setter keeps Button3_Click attached to whichever Button is currently stored. It
		/// detaches the handler from the old instance and attaches it to the new one, so replacing
		/// the button never leaves the handler attached twice or on a stale control.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button3
		{
			get { return _Button3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// A new EventHandler built on the same target and method compares equal to the one
				// subscribed earlier, so the -= below removes the earlier subscription.
				System.EventHandler obj = new System.EventHandler(this.Button3_Click);
				if (_Button3 != null) {
					_Button3.Click -= obj;
				}
				_Button3 = value;
				// Assigning null only unsubscribes, and leaves the field empty.
				if (_Button3 != null) {
					_Button3.Click += obj;
				}
			}
		}
		private System.Windows.Forms.Button _Button2;
		
		/// <summary>
		/// Uses the same detach-then-attach pattern as Button3, for Button2_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button2
		{
			get { return _Button2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj = new System.EventHandler(this.Button2_Click);
				if (_Button2 != null) {
					_Button2.Click -= obj;
				}
				_Button2 = value;
				if (_Button2 != null) {
					_Button2.Click += obj;
				}
			}
		}
		private System.Windows.Forms.Button _Button1;
		
		/// <summary>
		/// Uses the same detach-then-attach pattern as Button3, for Button1_Click.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button1
		{
			get { return _Button1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj = new System.EventHandler(this.Button1_Click);
				if (_Button1 != null) {
					_Button1.Click -= obj;
				}
				_Button1 = value;
				if (_Button1 != null) {
					_Button1.Click += obj;
				}
			}
		}
		private System.Windows.Forms.Label _Label26;
		
		internal virtual System.Windows.Forms.Label Label26
		{
			get { return _Label26; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label26 = value; }
		}
		private System.Windows.Forms.Label _xLabel1;
		
		internal virtual System.Windows.Forms.Label xLabel1
		{
			get { return _xLabel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _xLabel1 = value; }
		}
		private System.Windows.Forms.Label _shikyuwaku;
		
		internal virtual System.Windows.Forms.Label shikyuwaku
		{
			get { return _shikyuwaku; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _shikyuwaku = value; }
		}
		private System.Windows.Forms.Label _namaehyouji;
		
		internal virtual System.Windows.Forms.Label namaehyouji
		{
			get { return _namaehyouji; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _namaehyouji = value; }
		}
		private System.Windows.Forms.Label _midasi0;
		
		internal virtual System.Windows.Forms.Label midasi0
		{
			get { return _midasi0; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _midasi0 = value; }
		}
		private System.Windows.Forms.FlowLayoutPanel _FlowLayoutPanel1;
		
		internal virtual System.Windows.Forms.FlowLayoutPanel FlowLayoutPanel1
		{
			get { return _FlowLayoutPanel1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _FlowLayoutPanel1 = value; }
		}
		private System.Windows.Forms.Label _kamoku0;
		
		internal virtual System.Windows.Forms.Label kamoku0
		{
			get { return _kamoku0; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku0 = value; }
		}
		private System.Windows.Forms.Label _kamoku1;
		
		internal virtual System.Windows.Forms.Label kamoku1
		{
			get { return _kamoku1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku1 = value; }
		}
		private System.Windows.Forms.Label _kamoku2;
		
		internal virtual System.Windows.Forms.Label kamoku2
		{
			get { return _kamoku2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku2 = value; }
		}
		private System.Windows.Forms.Label _kamoku3;
		
		internal virtual System.Windows.Forms.Label kamoku3
		{
			get { return _kamoku3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku3 = value; }
		}
		private System.Windows.Forms.Label _kamoku4;
		
		internal virtual System.Windows.Forms.Label kamoku4
		{
			get { return _kamoku4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku4 = value; }
		}
		private System.Windows.Forms.Label _kamoku5;
		
		internal virtual System.Windows.Forms.Label kamoku5
		{
			get { return _kamoku5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku5 = value; }
		}
		private System.Windows.Forms.Label _kamoku6;
		
		internal virtual System.Windows.Forms.Label kamoku6
		{
			get { return _kamoku6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku6 = value; }
		}
		private System.Windows.Forms.Label _kamoku7;
		
		internal virtual System.Windows.Forms.Label kamoku7
		{
			get { return _kamoku7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku7 = value; }
		}
		private System.Windows.Forms.Label _kamoku8;
		
		internal virtual System.Windows.Forms.Label kamoku8
		{
			get { return _kamoku8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku8 = value; }
		}
		private System.Windows.Forms.Label _kamoku9;
		
		internal virtual System.Windows.Forms.Label kamoku9
		{
			get { return _kamoku9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku9 = value; }
		}
		private System.Windows.Forms.Label _kamoku10;
		
		internal virtual System.Windows.Forms.Label kamoku10
		{
			get { return _kamoku10; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler obj = new System.EventHandler(this.kamoku10_Click);
				if (_kamoku10 != null) {
					_kamoku10.Click -= obj;
				}
				_kamoku10 = value;
				if (_kamoku10 != null) {
					_kamoku10.Click += obj;
				}
			}
		}
		private System.Windows.Forms.Label _kamoku11;
		
		internal virtual System.Windows.Forms.Label kamoku11
		{
			get { return _kamoku11; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku11 = value; }
		}
		private System.Windows.Forms.Label _kamoku12;
		
		internal virtual System.Windows.Forms.Label kamoku12
		{
			get { return _kamoku12; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku12 = value; }
		}
		private System.Windows.Forms.Label _kamoku13;
		
		internal virtual System.Windows.Forms.Label kamoku13
		{
			get { return _kamoku13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku13 = value; }
		}
		private System.Windows.Forms.Label _kamoku14;
		
		internal virtual System.Windows.Forms.Label kamoku14
		{
			get { return _kamoku14; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku14 = value; }
		}
		private System.Windows.Forms.Label _kamoku15;
		
		internal virtual System.Windows.Forms.Label kamoku15
		{
			get { return _kamoku15; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku15 = value; }
		}
		private System.Windows.Forms.Label _kamoku16;
		
		internal virtual System.Windows.Forms.Label kamoku16
		{
			get { return _kamoku16; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku16 = value; }
		}
		private System.Windows.Forms.Label _kamoku17;
		
		internal virtual System.Windows.Forms.Label kamoku17
		{
			get { return _kamoku17; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku17 = value; }
		}
		private System.Windows.Forms.Label _kamoku18;
		
		internal virtual System.Windows.Forms.Label kamoku18
		{
			get { return _kamoku18; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku18 = value; }
		}
		private System.Windows.Forms.Label _kamoku19;
		
		internal virtual System.Windows.Forms.Label kamoku19
		{
			get { return _kamoku19; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku19 = value; }
		}
		private System.Windows.Forms.Label _kamoku20;
		
		internal virtual System.Windows.Forms.Label kamoku20
		{
			get { return _kamoku20; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku20 = value; }
		}
		private System.Windows.Forms.Label _kamoku21;
		
		internal virtual System.Windows.Forms.Label kamoku21
		{
			get { return _kamoku21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku21 = value; }
		}
		private System.Windows.Forms.Label _kamoku22;
		
		internal virtual System.Windows.Forms.Label kamoku22
		{
			get { return _kamoku22; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku22 = value; }
		}
		private System.Windows.Forms.Label _kamoku23;
		
		internal virtual System.Windows.Forms.Label kamoku23
		{
			get { return _kamoku23; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku23 = value; }
		}
		private System.Windows.Forms.Label _kamoku24;
		
		internal virtual System.Windows.Forms.Label kamoku24
		{
			get { return _kamoku24; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _kamoku24 = value; }
		}
		private NorraNex.textmoji _Textmoji1;
		
		internal virtual NorraNex.textmoji Textmoji1
		{
			get { return _Textmoji1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji1 = value; }
		}
		private NorraNex.textmoji _Textmoji2;
		
		internal virtual NorraNex.textmoji Textmoji2
		{
			get { return _Textmoji2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji2 = value; }
		}
		private NorraNex.textmoji _Textmoji3;
		
		internal virtual NorraNex.textmoji Textmoji3
		{
			get { return _Textmoji3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji3 = value; }
		}
		private NorraNex.textmoji _Textmoji4;
		
		internal virtual NorraNex.textmoji Textmoji4
		{
			get { return _Textmoji4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji4 = value; }
		}
		private NorraNex.textmoji _Textmoji5;
		
		internal virtual NorraNex.textmoji Textmoji5
		{
			get { return _Textmoji5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji5 = value; }
		}
		private System.Windows.Forms.Label _Label1;
		
		internal virtual System.Windows.Forms.Label Label1
		{
			get { return _Label1; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label1 = value; }
		}
		private System.Windows.Forms.Label _Label2;
		
		internal virtual System.Windows.Forms.Label Label2
		{
			get { return _Label2; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label2 = value; }
		}
		private System.Windows.Forms.Label _Label3;
		
		internal virtual System.Windows.Forms.Label Label3
		{
			get { return _Label3; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label3 = value; }
		}
		private System.Windows.Forms.Label _Label4;
		
		internal virtual System.Windows.Forms.Label Label4
		{
			get { return _Label4; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label4 = value; }
		}
		private System.Windows.Forms.Label _Label5;
		
		internal virtual System.Windows.Forms.Label Label5
		{
			get { return _Label5; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label5 = value; }
		}
		private System.Windows.Forms.Label _Label13;
		
		internal virtual System.Windows.Forms.Label Label13
		{
			get { return _Label13; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label13 = value; }
		}
		private System.Windows.Forms.Label _Label7;
		
		internal virtual System.Windows.Forms.Label Label7
		{
			get { return _Label7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label7 = value; }
		}
		private System.Windows.Forms.Label _Label15;
		
		internal virtual System.Windows.Forms.Label Label15
		{
			get { return _Label15; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label15 = value; }
		}
		private System.Windows.Forms.Label _Label8;
		
		internal virtual System.Windows.Forms.Label Label8
		{
			get { return _Label8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label8 = value; }
		}
		private System.Windows.Forms.Label _Label9;
		
		internal virtual System.Windows.Forms.Label Label9
		{
			get { return _Label9; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label9 = value; }
		}
		private System.Windows.Forms.Label _Label10;
		
		internal virtual System.Windows.Forms.Label Label10
		{
			get { return _Label10; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label10 = value; }
		}
		private System.Windows.Forms.Label _Label11;
		
		internal virtual System.Windows.Forms.Label Label11
		{
			get { return _Label11; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label11 = value; }
		}
		private System.Windows.Forms.Label _Label14;
		
		internal virtual System.Windows.Forms.Label Label14
		{
			get { return _Label14; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label14 = value; }
		}
		private System.Windows.Forms.Label _Label16;
		
		internal virtual System.Windows.Forms.Label Label16
		{
			get { return _Label16; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label16 = value; }
		}
		private System.Windows.Forms.Label _Label17;
		
		internal virtual System.Windows.Forms.Label Label17
		{
			get { return _Label17; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label17 = value; }
		}
		private NorraNex.textmoji _Textmoji6;
		
		internal virtual NorraNex.textmoji Textmoji6
		{
			get { return _Textmoji6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji6 = value; }
		}
		private NorraNex.textmoji _Textmoji7;
		
		internal virtual NorraNex.textmoji Textmoji7
		{
			get { return _Textmoji7; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji7 = value; }
		}
		private NorraNex.textmoji _Textmoji8;
		
		internal virtual NorraNex.textmoji Textmoji8
		{
			get { return _Textmoji8; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Textmoji8 = value; }
		}
		private System.Windows.Forms.Label _Label6;
		
		internal virtual System.Windows.Forms.Label Label6
		{
			get { return _Label6; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label6 = value; }
		}
		private System.Windows.Forms.Label _Label12;
		
		internal virtual System.Windows.Forms.Label Label12
		{
			get { return _Label12; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label12 = value; }
		}
		private System.Windows.Forms.Label _Label18;
		
		internal virtual System.Windows.Forms.Label Label18
		{
			get { return _Label18; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label18 = value; }
		}
		private System.Windows.Forms.Label _Label19;
		
		internal virtual System.Windows.Forms.Label Label19
		{
			get { return _Label19; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label19 = value; }
		}
		private System.Windows.Forms.Label _Label20;
		
		internal virtual System.Windows.Forms.Label Label20
		{
			get { return _Label20; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label20 = value; }
		}
		private System.Windows.Forms.Label _Label21;
		
		internal virtual System.Windows.Forms.Label Label21
		{
			get { return _Label21; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label21 = value; }
		}
		private System.Windows.Forms.Label _Label22;
		
		internal virtual System.Windows.Forms.Label Label22
		{
			get { return _Label22; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label22 = value; }
		}
		private System.Windows.Forms.Label _Label23;
		
		internal virtual System.Windows.Forms.Label Label23
		{
			get { return _Label23; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label23 = value; }
		}
		private System.Windows.Forms.Label _Label24;
		
		internal virtual System.Windows.Forms.Label Label24
		{
			get { return _Label24; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label24 = value; }
		}
		private System.Windows.Forms.Label _Label25;
		
		internal virtual System.Windows.Forms.Label Label25
		{
			get { return _Label25; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label25 = value; }
		}
		private System.Windows.Forms.Label _Label27;
		
		internal virtual System.Windows.Forms.Label Label27
		{
			get { return _Label27; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label27 = value; }
		}
		private System.Windows.Forms.Label _Label28;
		
		internal virtual System.Windows.Forms.Label Label28
		{
			get { return _Label28; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label28 = value; }
		}
		private System.Windows.Forms.Label _Label29;
		
		internal virtual System.Windows.Forms.Label Label29
		{
			get { return _Label29; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label29 = value; }
		}
		private System.Windows.Forms.Label _Label30;
		
		internal virtual System.Windows.Forms.Label Label30
		{
			get { return _Label30; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label30 = value; }
		}
		private System.Windows.Forms.Label _Label31;
		
		internal virtual System.Windows.Forms.Label Label31
		{
			get { return _Label31; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label31 = value; }
		}
		private System.Windows.Forms.Label _Label32;
		
		internal virtual System.Windows.Forms.Label Label32
		{
			get { return _Label32; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label32 = value; }
		}
		private System.Windows.Forms.Label _Label33;
		
		internal virtual System.Windows.Forms.Label Label33
		{
			get { return _Label33; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label33 = value; }
		}
		private System.Windows.Forms.Label _Label34;
		
		internal virtual System.Windows.Forms.Label Label34
		{
			get { return _Label34; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label34 = value; }
		}
		private System.Windows.Forms.Label _Label35;
		
		internal virtual System.Windows.Forms.Label Label35
		{
			get { return _Label35; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label35 = value; }
		}
		private System.Windows.Forms.Label _Label36;
		
		internal virtual System.Windows.Forms.Label Label36
		{
			get { return _Label36; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label36 = value; }
		}
		private System.Windows.Forms.Label _Label37;
		
		internal virtual System.Windows.Forms.Label Label37
		{
			get { return _Label37; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label37 = value; }
		}
		private System.Windows.Forms.Label _Label38;
		
		internal virtual System.Windows.Forms.Label Label38
		{
			get { return _Label38; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label38 = value; }
		}
		private System.Windows.Forms.Label _Label42;
		
		internal virtual System.Windows.Forms.Label Label42
		{
			get { return _Label42; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label42 = value; }
		}
		private System.Windows.Forms.Label _Label43;
		
		internal virtual System.Windows.Forms.Label Label43
		{
			get { return _Label43; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label43 = value; }
		}
		private System.Windows.Forms.Label _Label39;
		
		internal virtual System.Windows.Forms.Label Label39
		{
			get { return _Label39; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label39 = value; }
		}
		private System.Windows.Forms.Label _Label40;
		
		internal virtual System.Windows.Forms.Label Label40
		{
			get { return _Label40; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label40 = value; }
		}
		private System.Windows.Forms.Label _Label41;
		
		internal virtual System.Windows.Forms.Label Label41
		{
			get { return _Label41; }
			[MethodImpl(MethodImplOptions.Synchronized)]
			set { _Label41 = value; }
		}
		
		/// <summary>
		/// Handles the はい button. It copies the texts of the tagged cells back into
		/// datateigi.kyuyoteate at indexes 1 to 25, then calls nyusen.datanyusen(3), then closes
		/// the form.
		/// </summary>
		private void Button1_Click(System.Object sender, System.EventArgs e)
		{
			//給与項目名を「教あてjぇｔ」の項目名にセットして終了
			hyoukoumoku(2);
			// Runs only after hyoukoumoku(2) has finished, so the array already holds the edited
			// names when this call is made.
			nyusen.datanyusen(3);
			
			// Close ends the dialog, and the explicit Dispose then releases the form and its
			// controls at once.
			this.Close();
			this.Dispose();
		}
		
		/// <summary>
		/// These flags stop the JIT from inlining or optimising this handler.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
		private void frmkoumoku_Load(object sender, System.EventArgs e)
		{
			// Looks up every running process whose name matches this program's process name; the
			// current process is included in the result.
			Process[] pr = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName);
			// UBound returns the highest index, which is the count minus one. With one instance
			// the array has 1 element, UBound is 0 and execution continues. With two instances
			// UBound is 1, so the form closes and the application ends.
			if (Microsoft.VisualBasic.Information.UBound(pr, 1) > 0) {
				Close();
				Dispose();
				// EndApp terminates the program here, so none of the setup below runs for a second
				// instance.
				Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
			}
			
			// The client size is read before maximising so that datateigi.kakudai receives the
			// size the controls were designed for.
			Size kijyun;
			//初期時の大きさを記憶する
			kijyun = this.ClientSize;
			//記憶
			datateigi.maeheight = kijyun.Height;
			// The pre-maximise width and height are kept in datateigi's shared fields rather than
			// in locals.
			datateigi.maewidth = kijyun.Width;
						
			// 最大化して、ウインドウの大きさを把握する
			WindowState = FormWindowState.Maximized;
			
			// After WindowState becomes Maximized, ClientSize reports the maximised client area,
			// and that size is stored as the target size.
			kijyun = this.ClientSize;
			// 大きさを記憶する
			datateigi.goheight = kijyun.Height;
			datateigi.gowidth = kijyun.Width;
			
			// The form's outer Height and Width are set to the client-area values just read.
			this.Height = datateigi.goheight;
			this.Width = datateigi.gowidth;
			
			//「最大化した大きさ」に合わせて、フォーム上のすべてのコントロールの大きさを拡大する。
			//（小さくすると、ウインドウロジックの関係で見えない部分が出来るので）
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 20f);
			
			// Five cell widths plus 2 pixels for the FixedSingle border leave room for exactly
			// five cells per row before the flow wraps. Unscaled, that is 134 × 5 + 2 = 672. A
			// narrower panel would wrap after four cells and break the grid. checked makes an
			// overflow throw instead of wrapping around.
			FlowLayoutPanel1.Width = checked(kamoku0.Width * 5 + 2);
			// Adds one cell height from each of three row types and multiplies by 5, which gives
			// 15 rows; 2 pixels are added for the border. Unscaled, that is (29 + 29 + 29) × 5 + 2
			// = 437. The widths and heights are read after kakudai has run, so the panel matches
			// the scaled cells.
			FlowLayoutPanel1.Height = checked((kamoku0.Height + Label18.Height + kamoku3.Height) * 5 + 2);
			
			// These four calls run in this fixed order before keisannen is read, and before the
			// names are shown.
			datateigi.drvkakunin();
			datateigi.ansyounyusen(1);
			datateigi.kaidatanyusen(1);
			nyusen.datanyusen(6);
			// Copies kaidata.nen into keisannen, so this line must run after kaidatanyusen(1) has
			// executed.
			datateigi.keisannen = datateigi.kaidata.nen;
			
			// Fills the tagged cells as the last step of Load, once every datateigi and nyusen
			// call above has run.
			hyoukoumoku(1);
		}
		
		//給与項目の表示:1 に　給与項目（１）～給与項目（３０）の項目名を表示
		//給与項目の表示:2 から　給与項目（１）～給与項目（３０）の項目名　を変更
		
		private void hyoukoumoku(int b)
		{
			// koumokuno counts the tagged controls in the order they appear in
			// FlowLayoutPanel1.Controls. It is raised before each use, so the first tagged control
			// maps to index 1, and index 0 is never touched.
			int koumokuno;
			koumokuno = 0;
			// Mode 1 copies the array into the controls, and mode 2 copies the controls into the
			// array. Any other value of b leaves both unchanged.
			switch (b) {
				case 1:
					// The 25 tagged controls receive kyuyoteate[1] through kyuyoteate[25], so the
					// array must accept index 25. For example, kamoku0 gets index 1, Textmoji1
					// gets index 4, and kamoku24 gets index 25.
					foreach (Control ctr in FlowLayoutPanel1.Controls) {
						// The text comparison treats a null Tag as an empty string, so untagged
						// controls and Label18, whose Tag is "", never match "3".
						if (Operators.ConditionalCompareObjectEqual(ctr.Tag, "3", false)) {
							// checked raises OverflowException instead of wrapping, although 25
							// matches come nowhere near the int limit.
							koumokuno = checked(koumokuno + 1);
							ctr.Text = datateigi.kyuyoteate[koumokuno];
						}
					}
					break;
				case 2:
					// Walks the same controls in the same order as mode 1, so each name is written
					// back to the index it was read from. Any text the user typed, including an
					// empty string, replaces the stored value.
					foreach (Control ctr in FlowLayoutPanel1.Controls) {
						if (Operators.ConditionalCompareObjectEqual(ctr.Tag, "3", false)) {
							koumokuno = checked(koumokuno + 1);
							datateigi.kyuyoteate[koumokuno] = ctr.Text;
						}
					}
					break;
			}
		}
		
		/// <summary>
		/// Handles the 中止 button. It closes and disposes the form without calling hyoukoumoku(2),
		/// so edits in the cells are discarded.
		/// </summary>
		private void Button3_Click(System.Object sender, System.EventArgs e)
		{
			this.Close();
			this.Dispose();
		}
		
		/// <summary>
		/// Handles the いいえ button. The dialog stays open and focus returns to Textmoji1, the first
		/// input, so the user can keep editing.
		/// </summary>
		private void Button2_Click(System.Object sender, System.EventArgs e)
		{
			Textmoji1.Focus();
		}
		
		private void kamoku10_Click(System.Object sender, System.EventArgs e)
		{
		}
	}
}
