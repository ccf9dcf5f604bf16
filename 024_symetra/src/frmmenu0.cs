/*
 * A Windows Forms start menu for a payroll-style program. On load it closes itself if another
 * process with the same name is already running. Otherwise it records the client size before and
 * after maximizing and hands both to datateigi.kakudai, then loads company data through datateigi
 * and shows its folder and name in Label5. Buttons 1 to 5 share one set of Click, GotFocus and
 * LostFocus handlers that branch on the sender's Name: 1 to 4 open other forms from
 * MyProject.Forms, and 5 closes the menu. F3 on Button1 toggles datateigi.menusentaku.menubangou
 * and closes the menu, while Buttons 7 and 9 launch separate executables found under
 * datateigi.Dname. All cross-form state lives in the shared datateigi module, not in this class.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using symetra.My;

namespace symetra
{
	/// <summary>
	/// Designer-style form whose controls are reached through properties, so that assigning a
	/// control also moves its event wiring.
	/// </summary>
	[DesignerGenerated()]
	public class frmmenu0 : System.Windows.Forms.Form
	{

		/// <summary>
		/// Created in InitializeComponent and disposed in Dispose; it is null until
		/// InitializeComponent runs.
		/// </summary>
		private System.ComponentModel.IContainer components;
		[AccessedThroughProperty("Button1")]
		private System.Windows.Forms.Button _Button1;

		/// <summary>
		/// The setter detaches the four handlers from the old button before attaching them to the
		/// new one, so swapping the control never leaves handlers on both. Only Button1 gets
		/// KeyDown, so F3 is seen only while Button1 has focus.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button1
		{
			get
			{
				return _Button1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Fresh delegate instances still remove correctly, because delegate equality
				// compares target and method, not identity.
				System.Windows.Forms.KeyEventHandler KeyDown__KeyDownEventHandler = new System.Windows.Forms.KeyEventHandler(Button1_KeyDown);
				EventHandler LostFocus__EventHandler = new EventHandler(Button1_LostFocus);
				EventHandler Click__EventHandler = new EventHandler(Button1_Click);
				EventHandler GotFocus__EventHandler = new EventHandler(Button1_GotFocus);
				if (_Button1 != null)
				{
					_Button1.KeyDown -= KeyDown__KeyDownEventHandler;
					_Button1.LostFocus -= LostFocus__EventHandler;
					_Button1.Click -= Click__EventHandler;
					_Button1.GotFocus -= GotFocus__EventHandler;
				}
				_Button1 = value;
				if (_Button1 != null)
				{
					_Button1.KeyDown += KeyDown__KeyDownEventHandler;
					_Button1.LostFocus += LostFocus__EventHandler;
					_Button1.Click += Click__EventHandler;
					_Button1.GotFocus += GotFocus__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Button2")]
		private System.Windows.Forms.Button _Button2;

		/// <summary>
		/// Buttons 2 to 4 reuse the Button1_* handlers, which tell the buttons apart by Name; none
		/// of them gets KeyDown.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button2
		{
			get
			{
				return _Button2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler LostFocus__EventHandler = new EventHandler(Button1_LostFocus);
				EventHandler Click__EventHandler = new EventHandler(Button1_Click);
				EventHandler GotFocus__EventHandler = new EventHandler(Button1_GotFocus);
				if (_Button2 != null)
				{
					_Button2.LostFocus -= LostFocus__EventHandler;
					_Button2.Click -= Click__EventHandler;
					_Button2.GotFocus -= GotFocus__EventHandler;
				}
				_Button2 = value;
				if (_Button2 != null)
				{
					_Button2.LostFocus += LostFocus__EventHandler;
					_Button2.Click += Click__EventHandler;
					_Button2.GotFocus += GotFocus__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Button3")]
		private System.Windows.Forms.Button _Button3;

		internal virtual System.Windows.Forms.Button Button3
		{
			get
			{
				return _Button3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler LostFocus__EventHandler = new EventHandler(Button1_LostFocus);
				EventHandler Click__EventHandler = new EventHandler(Button1_Click);
				EventHandler GotFocus__EventHandler = new EventHandler(Button1_GotFocus);
				if (_Button3 != null)
				{
					_Button3.LostFocus -= LostFocus__EventHandler;
					_Button3.Click -= Click__EventHandler;
					_Button3.GotFocus -= GotFocus__EventHandler;
				}
				_Button3 = value;
				if (_Button3 != null)
				{
					_Button3.LostFocus += LostFocus__EventHandler;
					_Button3.Click += Click__EventHandler;
					_Button3.GotFocus += GotFocus__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Button4")]
		private System.Windows.Forms.Button _Button4;

		internal virtual System.Windows.Forms.Button Button4
		{
			get
			{
				return _Button4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler LostFocus__EventHandler = new EventHandler(Button1_LostFocus);
				EventHandler Click__EventHandler = new EventHandler(Button1_Click);
				EventHandler GotFocus__EventHandler = new EventHandler(Button1_GotFocus);
				if (_Button4 != null)
				{
					_Button4.LostFocus -= LostFocus__EventHandler;
					_Button4.Click -= Click__EventHandler;
					_Button4.GotFocus -= GotFocus__EventHandler;
				}
				_Button4 = value;
				if (_Button4 != null)
				{
					_Button4.LostFocus += LostFocus__EventHandler;
					_Button4.Click += Click__EventHandler;
					_Button4.GotFocus += GotFocus__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Button5")]
		private System.Windows.Forms.Button _Button5;

		/// <summary>
		/// Button5 gets no GotFocus handler, so focus never turns it red, and Button1_LostFocus has
		/// no Button5 branch. Only its Click handler recolors it.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button5
		{
			get
			{
				return _Button5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler LostFocus__EventHandler = new EventHandler(Button1_LostFocus);
				EventHandler Click__EventHandler = new EventHandler(Button1_Click);
				if (_Button5 != null)
				{
					_Button5.LostFocus -= LostFocus__EventHandler;
					_Button5.Click -= Click__EventHandler;
				}
				_Button5 = value;
				if (_Button5 != null)
				{
					_Button5.LostFocus += LostFocus__EventHandler;
					_Button5.Click += Click__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Panel1")]
		private System.Windows.Forms.Panel _Panel1;

		internal virtual System.Windows.Forms.Panel Panel1
		{
			get
			{
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		[AccessedThroughProperty("Label2")]
		private System.Windows.Forms.Label _Label2;

		internal virtual System.Windows.Forms.Label Label2
		{
			get
			{
				return _Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label2 = value;
			}
		}

		[AccessedThroughProperty("Label3")]
		private System.Windows.Forms.Label _Label3;

		internal virtual System.Windows.Forms.Label Label3
		{
			get
			{
				return _Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label3 = value;
			}
		}

		[AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;

		internal virtual System.Windows.Forms.Label Label1
		{
			get
			{
				return _Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label1 = value;
			}
		}

		[AccessedThroughProperty("Label4")]
		private System.Windows.Forms.Label _Label4;

		internal virtual System.Windows.Forms.Label Label4
		{
			get
			{
				return _Label4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label4 = value;
			}
		}

		[AccessedThroughProperty("Button7")]
		private System.Windows.Forms.Button _Button7;

		/// <summary>
		/// Like Buttons 6, 8, 9 and 15, this button has its own Click handler and no focus
		/// handlers.
		/// </summary>
		internal virtual System.Windows.Forms.Button Button7
		{
			get
			{
				return _Button7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler Click__EventHandler = new EventHandler(Button7_Click);
				if (_Button7 != null)
				{
					_Button7.Click -= Click__EventHandler;
				}
				_Button7 = value;
				if (_Button7 != null)
				{
					_Button7.Click += Click__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Button6")]
		private System.Windows.Forms.Button _Button6;

		internal virtual System.Windows.Forms.Button Button6
		{
			get
			{
				return _Button6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler Click__EventHandler = new EventHandler(Button6_Click);
				if (_Button6 != null)
				{
					_Button6.Click -= Click__EventHandler;
				}
				_Button6 = value;
				if (_Button6 != null)
				{
					_Button6.Click += Click__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Label5")]
		private System.Windows.Forms.Label _Label5;

		internal virtual System.Windows.Forms.Label Label5
		{
			get
			{
				return _Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label5 = value;
			}
		}

		[AccessedThroughProperty("CsmDocument1")]
		private NorraNex.CsmDocument _CsmDocument1;

		internal virtual NorraNex.CsmDocument CsmDocument1
		{
			get
			{
				return _CsmDocument1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CsmDocument1 = value;
			}
		}

		[AccessedThroughProperty("Label7")]
		private System.Windows.Forms.Label _Label7;

		internal virtual System.Windows.Forms.Label Label7
		{
			get
			{
				return _Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label7 = value;
			}
		}

		[AccessedThroughProperty("Panel2")]
		private System.Windows.Forms.Panel _Panel2;

		internal virtual System.Windows.Forms.Panel Panel2
		{
			get
			{
				return _Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		[AccessedThroughProperty("Button8")]
		private System.Windows.Forms.Button _Button8;

		internal virtual System.Windows.Forms.Button Button8
		{
			get
			{
				return _Button8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler Click__EventHandler = new EventHandler(Button8_Click);
				if (_Button8 != null)
				{
					_Button8.Click -= Click__EventHandler;
				}
				_Button8 = value;
				if (_Button8 != null)
				{
					_Button8.Click += Click__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Button9")]
		private System.Windows.Forms.Button _Button9;

		internal virtual System.Windows.Forms.Button Button9
		{
			get
			{
				return _Button9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler Click__EventHandler = new EventHandler(Button9_Click);
				if (_Button9 != null)
				{
					_Button9.Click -= Click__EventHandler;
				}
				_Button9 = value;
				if (_Button9 != null)
				{
					_Button9.Click += Click__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Panel3")]
		private System.Windows.Forms.Panel _Panel3;

		internal virtual System.Windows.Forms.Panel Panel3
		{
			get
			{
				return _Panel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel3 = value;
			}
		}

		[AccessedThroughProperty("Label11")]
		private System.Windows.Forms.Label _Label11;

		internal virtual System.Windows.Forms.Label Label11
		{
			get
			{
				return _Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label11 = value;
			}
		}

		[AccessedThroughProperty("Label10")]
		private System.Windows.Forms.Label _Label10;

		internal virtual System.Windows.Forms.Label Label10
		{
			get
			{
				return _Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label10 = value;
			}
		}

		[AccessedThroughProperty("Button15")]
		private System.Windows.Forms.Button _Button15;

		internal virtual System.Windows.Forms.Button Button15
		{
			get
			{
				return _Button15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				EventHandler Click__EventHandler = new EventHandler(Button15_Click);
				if (_Button15 != null)
				{
					_Button15.Click -= Click__EventHandler;
				}
				_Button15 = value;
				if (_Button15 != null)
				{
					_Button15.Click += Click__EventHandler;
				}
			}
		}

		[AccessedThroughProperty("Label6")]
		private System.Windows.Forms.Label _Label6;

		internal virtual System.Windows.Forms.Label Label6
		{
			get
			{
				return _Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label6 = value;
			}
		}

		[AccessedThroughProperty("Label8")]
		private System.Windows.Forms.Label _Label8;

		internal virtual System.Windows.Forms.Label Label8
		{
			get
			{
				return _Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label8 = value;
			}
		}

		[AccessedThroughProperty("Label9")]
		private System.Windows.Forms.Label _Label9;

		internal virtual System.Windows.Forms.Label Label9
		{
			get
			{
				return _Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label9 = value;
			}
		}

		/// <summary>
		/// The finally block makes base.Dispose run even if components.Dispose throws; components
		/// is touched only on an explicit dispose (disposing true).
		/// </summary>
		[DebuggerNonUserCode()]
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

		/// <summary>
		/// Panel3 sits inside Panel2, which sits inside Panel1 on the form, and layout is suspended
		/// on all four while properties are set. Panel3 and Button9 start hidden. Assigning through
		/// the properties runs their setters, which is where events get attached. The Name strings
		/// set here are what the shared handlers compare against.
		/// </summary>
		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmmenu0));
			Button1 = new System.Windows.Forms.Button();
			Button2 = new System.Windows.Forms.Button();
			Button3 = new System.Windows.Forms.Button();
			Button4 = new System.Windows.Forms.Button();
			Button5 = new System.Windows.Forms.Button();
			Panel1 = new System.Windows.Forms.Panel();
			Button9 = new System.Windows.Forms.Button();
			Button8 = new System.Windows.Forms.Button();
			Panel2 = new System.Windows.Forms.Panel();
			Panel3 = new System.Windows.Forms.Panel();
			Label11 = new System.Windows.Forms.Label();
			Label10 = new System.Windows.Forms.Label();
			Button15 = new System.Windows.Forms.Button();
			Label6 = new System.Windows.Forms.Label();
			Label8 = new System.Windows.Forms.Label();
			Label9 = new System.Windows.Forms.Label();
			Label1 = new System.Windows.Forms.Label();
			Button6 = new System.Windows.Forms.Button();
			Label7 = new System.Windows.Forms.Label();
			Button7 = new System.Windows.Forms.Button();
			Label5 = new System.Windows.Forms.Label();
			Label4 = new System.Windows.Forms.Label();
			Label3 = new System.Windows.Forms.Label();
			Label2 = new System.Windows.Forms.Label();
			CsmDocument1 = new NorraNex.CsmDocument();
			Panel1.SuspendLayout();
			Panel2.SuspendLayout();
			Panel3.SuspendLayout();
			SuspendLayout();
			Button1.BackColor = System.Drawing.Color.LemonChiffon;
			Button1.Font = new System.Drawing.Font("HGP創英角ﾎﾟｯﾌﾟ体", 20.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Button1.Location = new System.Drawing.Point(33, 56);
			Button1.Name = "Button1";
			Button1.Size = new System.Drawing.Size(278, 65);
			Button1.TabIndex = 0;
			Button1.TabStop = false;
			Button1.Text = "給与計算";
			Button1.UseVisualStyleBackColor = false;
			Button2.BackColor = System.Drawing.Color.LemonChiffon;
			Button2.Font = new System.Drawing.Font("HGS創英角ﾎﾟｯﾌﾟ体", 20.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Button2.Location = new System.Drawing.Point(343, 56);
			Button2.Name = "Button2";
			Button2.Size = new System.Drawing.Size(278, 65);
			Button2.TabIndex = 1;
			Button2.TabStop = false;
			Button2.Text = "賞与計算";
			Button2.UseVisualStyleBackColor = false;
			Button3.BackColor = System.Drawing.Color.LemonChiffon;
			Button3.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 20.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Button3.Location = new System.Drawing.Point(33, 127);
			Button3.Name = "Button3";
			Button3.Size = new System.Drawing.Size(192, 65);
			Button3.TabIndex = 2;
			Button3.TabStop = false;
			Button3.Text = "会社データ";
			Button3.UseVisualStyleBackColor = false;
			Button4.BackColor = System.Drawing.Color.LemonChiffon;
			Button4.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 20.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Button4.Location = new System.Drawing.Point(231, 127);
			Button4.Name = "Button4";
			Button4.Size = new System.Drawing.Size(192, 65);
			Button4.TabIndex = 3;
			Button4.TabStop = false;
			Button4.Text = "その他";
			Button4.UseVisualStyleBackColor = false;
			Button5.BackColor = System.Drawing.Color.LemonChiffon;
			Button5.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 20.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Button5.Location = new System.Drawing.Point(429, 127);
			Button5.Name = "Button5";
			Button5.Size = new System.Drawing.Size(192, 65);
			Button5.TabIndex = 4;
			Button5.TabStop = false;
			Button5.Text = "終了";
			Button5.UseVisualStyleBackColor = false;
			Panel1.AutoSize = true;
			Panel1.Controls.Add(Button9);
			Panel1.Controls.Add(Button8);
			Panel1.Controls.Add(Panel2);
			Panel1.Controls.Add(Button6);
			Panel1.Controls.Add(Label7);
			Panel1.Controls.Add(Button7);
			Panel1.Controls.Add(Label5);
			Panel1.Controls.Add(Label4);
			Panel1.Controls.Add(Label3);
			Panel1.Controls.Add(Label2);
			Panel1.Location = new System.Drawing.Point(0, 0);
			Panel1.Name = "Panel1";
			Panel1.Size = new System.Drawing.Size(806, 440);
			Panel1.TabIndex = 9;
			Button9.BackColor = System.Drawing.Color.Red;
			Button9.Font = new System.Drawing.Font("HG創英角ﾎﾟｯﾌﾟ体", 20.25f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Button9.ForeColor = System.Drawing.Color.White;
			Button9.Location = new System.Drawing.Point(659, 294);
			Button9.Name = "Button9";
			Button9.Size = new System.Drawing.Size(144, 65);
			Button9.TabIndex = 28;
			Button9.TabStop = false;
			Button9.Text = "定額減税";
			Button9.UseVisualStyleBackColor = false;
			Button9.Visible = false;
			Button8.Location = new System.Drawing.Point(457, 372);
			Button8.Name = "Button8";
			Button8.Size = new System.Drawing.Size(52, 31);
			Button8.TabIndex = 27;
			Button8.Text = "表示";
			Button8.UseVisualStyleBackColor = true;
			Panel2.Controls.Add(Panel3);
			Panel2.Controls.Add(Label1);
			Panel2.Controls.Add(Button1);
			Panel2.Controls.Add(Button2);
			Panel2.Controls.Add(Button3);
			Panel2.Controls.Add(Button4);
			Panel2.Controls.Add(Button5);
			Panel2.Location = new System.Drawing.Point(28, 135);
			Panel2.Name = "Panel2";
			Panel2.Size = new System.Drawing.Size(652, 195);
			Panel2.TabIndex = 26;
			Panel3.BackColor = System.Drawing.Color.Yellow;
			Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Panel3.Controls.Add(Label11);
			Panel3.Controls.Add(Label10);
			Panel3.Controls.Add(Button15);
			Panel3.Controls.Add(Label6);
			Panel3.Controls.Add(Label8);
			Panel3.Controls.Add(Label9);
			Panel3.Location = new System.Drawing.Point(209, 13);
			Panel3.Name = "Panel3";
			Panel3.Size = new System.Drawing.Size(272, 182);
			Panel3.TabIndex = 31;
			Panel3.Visible = false;
			Label11.Location = new System.Drawing.Point(75, 126);
			Label11.Name = "Label11";
			Label11.Size = new System.Drawing.Size(138, 19);
			Label11.TabIndex = 7;
			Label11.Text = "をしてください";
			Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Label10.Location = new System.Drawing.Point(43, 104);
			Label10.Name = "Label10";
			Label10.Size = new System.Drawing.Size(138, 19);
			Label10.TabIndex = 6;
			Label10.Text = "会社データの登録";
			Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Button15.BackColor = System.Drawing.Color.FromArgb(128, 255, 255);
			Button15.Location = new System.Drawing.Point(59, 152);
			Button15.Name = "Button15";
			Button15.Size = new System.Drawing.Size(107, 25);
			Button15.TabIndex = 4;
			Button15.Text = "はい";
			Button15.UseVisualStyleBackColor = false;
			Label6.Location = new System.Drawing.Point(28, 73);
			Label6.Name = "Label6";
			Label6.Size = new System.Drawing.Size(138, 27);
			Label6.TabIndex = 3;
			Label6.Text = "データの変更か";
			Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Label8.Location = new System.Drawing.Point(28, 43);
			Label8.Name = "Label8";
			Label8.Size = new System.Drawing.Size(175, 30);
			Label8.TabIndex = 2;
			Label8.Text = "会社データが選択されていません";
			Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Label9.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label9.Location = new System.Drawing.Point(59, 13);
			Label9.Name = "Label9";
			Label9.Size = new System.Drawing.Size(118, 30);
			Label9.TabIndex = 1;
			Label9.Text = "コメント";
			Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Label1.BackColor = System.Drawing.Color.FromArgb(128, 255, 128);
			Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			Label1.Font = new System.Drawing.Font("HGP創英角ｺﾞｼｯｸUB", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Label1.Location = new System.Drawing.Point(200, 0);
			Label1.Name = "Label1";
			Label1.Size = new System.Drawing.Size(235, 37);
			Label1.TabIndex = 1;
			Label1.Text = "令和年度";
			Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Button6.BackColor = System.Drawing.Color.FromArgb(255, 255, 128);
			Button6.Font = new System.Drawing.Font("Microsoft Sans Serif", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Button6.Location = new System.Drawing.Point(552, 90);
			Button6.Name = "Button6";
			Button6.Size = new System.Drawing.Size(128, 34);
			Button6.TabIndex = 6;
			Button6.TabStop = false;
			Button6.Text = "データの変更";
			Button6.UseVisualStyleBackColor = false;
			Label7.BackColor = System.Drawing.Color.White;
			Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label7.Location = new System.Drawing.Point(111, 333);
			Label7.Name = "Label7";
			Label7.Size = new System.Drawing.Size(508, 26);
			Label7.TabIndex = 25;
			Label7.Text = "解説：矢印キー（→←）で移動しＥＮＴＥＲキー（又はクリック）で選択";
			Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Button7.BackColor = System.Drawing.Color.Blue;
			Button7.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Button7.ForeColor = System.Drawing.Color.White;
			Button7.Location = new System.Drawing.Point(44, 352);
			Button7.Name = "Button7";
			Button7.Size = new System.Drawing.Size(61, 37);
			Button7.TabIndex = 11;
			Button7.TabStop = false;
			Button7.Text = "N";
			Button7.UseVisualStyleBackColor = false;
			Label5.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			Label5.Location = new System.Drawing.Point(114, 372);
			Label5.Name = "Label5";
			Label5.Size = new System.Drawing.Size(337, 32);
			Label5.TabIndex = 17;
			Label5.Text = "Label5";
			Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			Label4.BackColor = System.Drawing.Color.White;
			Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			Label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.75f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(128));
			Label4.Location = new System.Drawing.Point(515, 371);
			Label4.Name = "Label4";
			Label4.Size = new System.Drawing.Size(243, 33);
			Label4.TabIndex = 11;
			Label4.Text = "更新：令和\u3000\u3000年\u3000\u3000月日分";
			Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Label3.AutoSize = true;
			Label3.BackColor = System.Drawing.Color.Transparent;
			Label3.Font = new System.Drawing.Font("HGS創英角ﾎﾟｯﾌﾟ体", 15.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Label3.ForeColor = System.Drawing.Color.DarkOrange;
			Label3.Location = new System.Drawing.Point(168, 103);
			Label3.Name = "Label3";
			Label3.Size = new System.Drawing.Size(252, 24);
			Label3.TabIndex = 8;
			Label3.Text = "サンプル会計事務所";
			Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			Label2.BackColor = System.Drawing.Color.Transparent;
			Label2.Font = new System.Drawing.Font("HGS創英角ﾎﾟｯﾌﾟ体", 36f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, Conversions.ToByte(0));
			Label2.ForeColor = System.Drawing.Color.Red;
			Label2.Location = new System.Drawing.Point(190, 33);
			Label2.Name = "Label2";
			Label2.Size = new System.Drawing.Size(319, 60);
			Label2.TabIndex = 8;
			Label2.Text = "給料計算";
			Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			AutoScaleDimensions = new System.Drawing.SizeF(6f, 12f);
			AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			AutoSize = true;
			ClientSize = new System.Drawing.Size(812, 449);
			Controls.Add(Panel1);
			FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow;
			MaximizeBox = false;
			MinimizeBox = false;
			Name = "frmmenu0";
			Text = "給料計算";
			Panel1.ResumeLayout(false);
			Panel1.PerformLayout();
			Panel2.ResumeLayout(false);
			Panel3.ResumeLayout(false);
			ResumeLayout(false);
			PerformLayout();
		}

		/// <summary>
		/// Subscribing Load before InitializeComponent is harmless, because Load fires only when
		/// the form is first shown, after all controls exist.
		/// </summary>
		public frmmenu0()
		{
			Load += new EventHandler(frmmenu0_Load);
			InitializeComponent();
		}

		/// <summary>
		/// Order matters here: the duplicate-instance check runs first, the size capture must
		/// bracket the maximize, and drvkakunin must run before Fname is read.
		/// </summary>
		private void frmmenu0_Load(object sender, EventArgs e)
		{
			string fname;
			Size Cltsize;
			Size Cltsize2;
			Process[] TempProcess;
			string procname;

			// GetProcessesByName includes this process. With two copies running the array has
			// length 2, so UBound is 1 and the form closes; a lone instance gives UBound 0.
			procname = Process.GetCurrentProcess().ProcessName;
			TempProcess = Process.GetProcessesByName(procname);
			if (Information.UBound(TempProcess) > 0)
			{
				// Dispose follows Close and return skips the rest of Load, so no data is loaded
				// for the duplicate instance.
				Close();
				Dispose();
				return;
			}
			// Captured before maximizing, so these are the designed dimensions.
			Cltsize = this.ClientSize;
			datateigi.maeheight = Cltsize.Height;
			datateigi.maewidth = Cltsize.Width;
			// Maximizing changes ClientSize, so the second read gives the maximized area.
			WindowState = FormWindowState.Maximized;
			Cltsize2 = this.ClientSize;
			datateigi.goheight = Cltsize2.Height;
			datateigi.gowidth = Cltsize2.Width;
			Height = datateigi.goheight;
			Width = datateigi.gowidth;
			// Arguments go in before-width, before-height, after-width, after-height order,
			// followed by 0f.
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0f);
			// Same drvkakunin, Fname, kaidatanyusen(1) sequence as in Button8_Click; kaidata is
			// read only after kaidatanyusen fills it.
			datateigi.drvkakunin();
			fname = datateigi.Fname;
			datateigi.kaidatanyusen(1);
			// The name is trimmed first, so an all-space shogo such as "   " has length 0 and gets
			// the fallback text.
			if (Strings.Len(Strings.Trim(datateigi.kaidata.shogo)) >= 1)
			{
				Label5.Text = fname + "\\" + Strings.Trim(datateigi.kaidata.shogo);
			}
			else
			{
				Label5.Text = fname + "\\会社データありません";
			}
			// The year is a fixed literal, not computed from a date.
			Label1.Text = "令和" + " 7 " + "年度分";
			{
				// Reads the version from the executable's file, replacing the placeholder text set
				// in InitializeComponent.
				var withBlock = FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly().Location);
				Label4.Text = "バージョン:" + withBlock.FileVersion;
			}
			// Focusing Button1 fires its GotFocus handler, which turns it red, and routes F3 to
			// Button1_KeyDown.
			Button1.Focus();
		}

		/// <summary>
		/// The sender is cast to Button, so this handler must only be attached to buttons. Changing
		/// a control's Name in InitializeComponent silently breaks its branch here. Forms 1 to 4
		/// are shared default instances from MyProject.Forms.
		/// </summary>
		private void Button1_Click(object sender, EventArgs e)
		{
			System.Windows.Forms.Button button;
			button = (System.Windows.Forms.Button)sender;
			var buttonName = button.Name;
			if ("Button1" == buttonName)
			{
				MyProject.Forms.frmmenu0_1.Show();
			}
			else if ("Button2" == buttonName)
			{
				MyProject.Forms.frmmenu0_2.Show();
			}
			else if ("Button3" == buttonName)
			{
				MyProject.Forms.frmmenu0_3.Show();
			}
			else if ("Button4" == buttonName)
			{
				MyProject.Forms.frmmenu0_4.Show();
			}
			else if ("Button5" == buttonName)
			{
				Button5.BackColor = System.Drawing.Color.Red;
				Close();
				Dispose();
			}
		}

		/// <summary>
		/// Paired with Button1_LostFocus, which restores LemonChiffon, the same BackColor set in
		/// InitializeComponent.
		/// </summary>
		private void Button1_GotFocus(object sender, EventArgs e)
		{
			System.Windows.Forms.Button button;
			button = (System.Windows.Forms.Button)sender;
			var buttonName = button.Name;
			if ("Button1" == buttonName)
			{
				Button1.BackColor = System.Drawing.Color.Red;
			}
			else if ("Button2" == buttonName)
			{
				Button2.BackColor = System.Drawing.Color.Red;
			}
			else if ("Button3" == buttonName)
			{
				Button3.BackColor = System.Drawing.Color.Red;
			}
			else if ("Button4" == buttonName)
			{
				Button4.BackColor = System.Drawing.Color.Red;
			}
		}

		/// <summary>
		/// Every key but F3 returns at once. For F3, menubangou flips 0 to 1, and any nonzero value
		/// (e.g. 2) becomes 0. The form then closes on every F3 path.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
		private void Button1_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if (e.KeyCode != Keys.F3)
			{
				return;
			}
			if (e.KeyCode == Keys.F3)
			{
				if (datateigi.menusentaku.menubangou == 0)
				{
					datateigi.menusentaku.menubangou = 1;
				}
				else
				{
					datateigi.menusentaku.menubangou = 0;
				}
			}
			string fname;
			// Fname is joined with a backslash, so it is expected without a trailing separator.
			fname = datateigi.Fname + "\\" + "kyusettei.kyu";
			// In this branch only ansyounyusen(2) is called when the file exists; the shown code
			// writes nothing back.
			if (Directory.Exists(datateigi.Fname))
			{
				if (File.Exists(fname))
				{
					datateigi.ansyounyusen(2);
				}
			}
			else
			{
				fname = " C:\\Ginkyuyo\\7kyuyo\\kyusettei.kyu";
				if (File.Exists(fname))
				{
					// datashoki(50) runs before the six fields are overwritten from the file.
					datateigi.datashoki(50);
					// Write below must emit the same six fields in the same order, or the next
					// Input sequence will misread the file.
					FileSystem.FileOpen(9, fname, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1);
					FileSystem.Input(9, ref datateigi.menusentaku.passkakunin);
					FileSystem.Input(9, ref datateigi.menusentaku.kyupass);
					FileSystem.Input(9, ref datateigi.menusentaku.tansentaku);
					FileSystem.Input(9, ref datateigi.menusentaku.menubangou);
					FileSystem.Input(9, ref datateigi.menusentaku.henbangou);
					FileSystem.Input(9, ref datateigi.menusentaku.verno);
					FileSystem.FileClose(9);
					// The Input above replaced the earlier toggle, so the flip is applied to the
					// stored value: 0 in the file is written back as 1.
					if (e.KeyCode == Keys.F3)
					{
						if (datateigi.menusentaku.menubangou == 0)
						{
							datateigi.menusentaku.menubangou = 1;
						}
						else
						{
							datateigi.menusentaku.menubangou = 0;
						}
					}
					// The input file is closed before Output mode reopens and truncates it.
					FileSystem.FileOpen(8, fname, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1);
					FileSystem.Write(8, datateigi.menusentaku.passkakunin);
					FileSystem.Write(8, datateigi.menusentaku.kyupass);
					FileSystem.Write(8, datateigi.menusentaku.tansentaku);
					FileSystem.Write(8, datateigi.menusentaku.menubangou);
					FileSystem.Write(8, datateigi.menusentaku.henbangou);
					FileSystem.Write(8, datateigi.menusentaku.verno);
					FileSystem.FileClose(8);
				}
			}
			Close();
			Dispose();
		}

		/// <summary>
		/// Restores the designer color for Buttons 1 to 4. The other buttons do nothing here.
		/// </summary>
		private void Button1_LostFocus(object sender, EventArgs e)
		{
			System.Windows.Forms.Button button;
			button = (System.Windows.Forms.Button)sender;
			var buttonName = button.Name;
			if ("Button1" == buttonName)
			{
				Button1.BackColor = System.Drawing.Color.LemonChiffon;
			}
			else if ("Button2" == buttonName)
			{
				Button2.BackColor = System.Drawing.Color.LemonChiffon;
			}
			else if ("Button3" == buttonName)
			{
				Button3.BackColor = System.Drawing.Color.LemonChiffon;
			}
			else if ("Button4" == buttonName)
			{
				Button4.BackColor = System.Drawing.Color.LemonChiffon;
			}
		}

		/// <summary>
		/// Dname is concatenated directly, so it must end with a separator. Only
		/// FileNotFoundException from Shell is caught and shown; any other exception propagates.
		/// </summary>
		private void Button7_Click(object sender, EventArgs e)
		{
			string strname;
			strname = datateigi.Dname + "Dnenmenu.exe";
			try
			{
				int pid = Interaction.Shell(strname, AppWinStyle.NormalFocus);
			}
			catch (FileNotFoundException ex)
			{
				// SetProjectError/ClearProjectError keep the Visual Basic Err state in step with
				// the caught exception.
				ProjectData.SetProjectError(ex);
				MessageBox.Show("起動ができません。", "エラー");
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Shows the shared default instance, so repeated clicks reuse one form.
		/// </summary>
		private void Button6_Click(object sender, EventArgs e)
		{
			MyProject.Forms.frmbasho.Show();
		}

		/// <summary>
		/// Repeats the Load sequence with nyusen.datanyusen(0) added, so Label5 reflects whatever
		/// Fname and company data are current after the reload.
		/// </summary>
		private void Button8_Click(object sender, EventArgs e)
		{
			string fname;
			datateigi.drvkakunin();
			nyusen.datanyusen(0);
			fname = datateigi.Fname;
			datateigi.kaidatanyusen(1);
			if (Strings.Len(Strings.Trim(datateigi.kaidata.shogo)) >= 1)
			{
				Label5.Text = fname + "\\" + Strings.Trim(datateigi.kaidata.shogo);
			}
			else
			{
				Label5.Text = fname + "\\会社データありません";
			}
		}

		/// <summary>
		/// Same launch and error handling as Button7_Click. Button9 starts hidden, so it can't be
		/// clicked until made visible.
		/// </summary>
		private void Button9_Click(object sender, EventArgs e)
		{
			string strname;
			strname = datateigi.Dname + "Dgenzeimenu.exe";
			try
			{
				int pid = Interaction.Shell(strname, AppWinStyle.NormalFocus);
			}
			catch (FileNotFoundException ex)
			{
				ProjectData.SetProjectError(ex);
				MessageBox.Show("起動ができません。", "エラー");
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Only hides the prompt panel; Panel3 also starts hidden in InitializeComponent.
		/// </summary>
		private void Button15_Click(object sender, EventArgs e)
		{
			Panel3.Visible = false;
		}
	}
}
