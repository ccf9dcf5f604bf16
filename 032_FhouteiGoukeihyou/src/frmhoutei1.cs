/*
 * Windows Forms screen that gathers the figures and filer details for a summary return of employee
 * withholding slips, lets the user load and save the company part of it, and prints everything as
 * text laid over a bitmap of the paper form. On Load the form maximizes and rescales itself and
 * loads shared data through the datateigi, nyusen and houteinyusen modules. It then calls
 * okikae(0), which loops over every employee record to total head counts, paid amounts and
 * withheld tax into houteinyusen's arrays, and copies those totals and the firm's office details
 * into the text boxes. The Load button runs okikae(1) to fill the company fields from
 * houteinyusen.houteikaisha, and the Save button runs okikae(2) to copy them back and store them.
 * The Print button shows a print dialog, and the PrintPage handler draws the background and calls
 * printsyousai to place each control's value at fixed page coordinates. All calculated state lives
 * in those shared modules, so the order of calls in Load matters.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Windows.Forms;

namespace FhouteiGoukeihyou
{
	/// <summary>
	/// Each control field below is reached through a same-named property. Only CsmDocument1 and
	/// Button1 to Button4 have setters that attach event handlers, so replacing any other control
	/// through its property wires nothing.
	/// </summary>
	[DesignerGenerated]
	public class frmhoutei1 : Form
	{
		/// <summary>
		/// Dispose disposes this container only when it is non-null, and nothing in this class
		/// assigns it.
		/// </summary>
		private IContainer components;

		/// <summary>
		/// Copy of datateigi.shano1 taken on the first PrintPage and kept for the life of the form.
		/// Later prints do not refresh it.
		/// </summary>
		private int printShano;

		/// <summary>
		/// Guard for the one-time capture of printShano: State 0 means not yet captured, 2 means
		/// capture in progress and 1 means done. PrintPage also locks on this object, so it must
		/// exist before any print starts.
		/// </summary>
		private StaticLocalInitFlag printShanoInit;

		/// <summary>
		/// Print document whose PrintPage event is bound to CsmDocument1_PrintPage through the
		/// property setter. It also supplies the setfont, setsuumoji, hyoujitext and hyoujinum
		/// calls that printsyousai draws with.
		/// </summary>
		[AccessedThroughProperty("CsmDocument1")]
		private NorraNex.CsmDocument _CsmDocument1;

		[AccessedThroughProperty("Button1")]
		private Button _Button1;

		[AccessedThroughProperty("PrintDialog1")]
		private PrintDialog _PrintDialog1;

		[AccessedThroughProperty("Textex1")]
		private NorraNex.textex _Textex1;

		[AccessedThroughProperty("Textex2")]
		private NorraNex.textex _Textex2;

		[AccessedThroughProperty("Textex3")]
		private NorraNex.textex _Textex3;

		[AccessedThroughProperty("Textex4")]
		private NorraNex.textex _Textex4;

		[AccessedThroughProperty("Textmoji1")]
		private NorraNex.textmoji _Textmoji1;

		[AccessedThroughProperty("Textmoji2")]
		private NorraNex.textmoji _Textmoji2;

		[AccessedThroughProperty("Button2")]
		private Button _Button2;

		[AccessedThroughProperty("Textmoji3")]
		private NorraNex.textmoji _Textmoji3;

		[AccessedThroughProperty("Textmoji4")]
		private NorraNex.textmoji _Textmoji4;

		[AccessedThroughProperty("Textmoji5")]
		private NorraNex.textmoji _Textmoji5;

		[AccessedThroughProperty("Textmoji6")]
		private NorraNex.textmoji _Textmoji6;

		[AccessedThroughProperty("Textmoji7")]
		private NorraNex.textmoji _Textmoji7;

		[AccessedThroughProperty("Textex5")]
		private NorraNex.textex _Textex5;

		[AccessedThroughProperty("Textmoji8")]
		private NorraNex.textmoji _Textmoji8;

		[AccessedThroughProperty("Textmoji9")]
		private NorraNex.textmoji _Textmoji9;

		[AccessedThroughProperty("Textmoji10")]
		private NorraNex.textmoji _Textmoji10;

		[AccessedThroughProperty("ComboBox1")]
		private ComboBox _ComboBox1;

		[AccessedThroughProperty("ComboBox2")]
		private ComboBox _ComboBox2;

		[AccessedThroughProperty("ComboBox3")]
		private ComboBox _ComboBox3;

		[AccessedThroughProperty("ComboBox4")]
		private ComboBox _ComboBox4;

		[AccessedThroughProperty("ComboBox5")]
		private ComboBox _ComboBox5;

		[AccessedThroughProperty("ComboBox6")]
		private ComboBox _ComboBox6;

		[AccessedThroughProperty("ComboBox7")]
		private ComboBox _ComboBox7;

		[AccessedThroughProperty("CheckBox1")]
		private CheckBox _CheckBox1;

		[AccessedThroughProperty("CheckBox2")]
		private CheckBox _CheckBox2;

		[AccessedThroughProperty("Textex6")]
		private NorraNex.textex _Textex6;

		[AccessedThroughProperty("Textex7")]
		private NorraNex.textex _Textex7;

		[AccessedThroughProperty("Textex8")]
		private NorraNex.textex _Textex8;

		[AccessedThroughProperty("Textex9")]
		private NorraNex.textex _Textex9;

		[AccessedThroughProperty("Textex10")]
		private NorraNex.textex _Textex10;

		[AccessedThroughProperty("Textex11")]
		private NorraNex.textex _Textex11;

		[AccessedThroughProperty("Textex12")]
		private NorraNex.textex _Textex12;

		[AccessedThroughProperty("Textex13")]
		private NorraNex.textex _Textex13;

		[AccessedThroughProperty("Textex14")]
		private NorraNex.textex _Textex14;

		[AccessedThroughProperty("Textmoji11")]
		private NorraNex.textmoji _Textmoji11;

		[AccessedThroughProperty("FlowLayoutPanel1")]
		private FlowLayoutPanel _FlowLayoutPanel1;

		[AccessedThroughProperty("FlowLayoutPanel2")]
		private FlowLayoutPanel _FlowLayoutPanel2;

		[AccessedThroughProperty("FlowLayoutPanel3")]
		private FlowLayoutPanel _FlowLayoutPanel3;

		[AccessedThroughProperty("TextBox36")]
		private TextBox _TextBox36;

		[AccessedThroughProperty("TextBox37")]
		private TextBox _TextBox37;

		[AccessedThroughProperty("TextBox38")]
		private TextBox _TextBox38;

		[AccessedThroughProperty("TextBox39")]
		private TextBox _TextBox39;

		[AccessedThroughProperty("TextBox40")]
		private TextBox _TextBox40;

		[AccessedThroughProperty("FlowLayoutPanel4")]
		private FlowLayoutPanel _FlowLayoutPanel4;

		[AccessedThroughProperty("Textmoji12")]
		private NorraNex.textmoji _Textmoji12;

		[AccessedThroughProperty("Textmoji13")]
		private NorraNex.textmoji _Textmoji13;

		[AccessedThroughProperty("FlowLayoutPanel5")]
		private FlowLayoutPanel _FlowLayoutPanel5;

		[AccessedThroughProperty("FlowLayoutPanel6")]
		private FlowLayoutPanel _FlowLayoutPanel6;

		[AccessedThroughProperty("FlowLayoutPanel7")]
		private FlowLayoutPanel _FlowLayoutPanel7;

		[AccessedThroughProperty("Button3")]
		private Button _Button3;

		[AccessedThroughProperty("Button4")]
		private Button _Button4;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("Label8")]
		private Label _Label8;

		[AccessedThroughProperty("Label15")]
		private Label _Label15;

		[AccessedThroughProperty("Label14")]
		private Label _Label14;

		[AccessedThroughProperty("Label13")]
		private Label _Label13;

		[AccessedThroughProperty("Label12")]
		private Label _Label12;

		[AccessedThroughProperty("Label11")]
		private Label _Label11;

		[AccessedThroughProperty("Label10")]
		private Label _Label10;

		[AccessedThroughProperty("Label9")]
		private Label _Label9;

		[AccessedThroughProperty("Label34")]
		private Label _Label34;

		[AccessedThroughProperty("Label33")]
		private Label _Label33;

		[AccessedThroughProperty("Label32")]
		private Label _Label32;

		[AccessedThroughProperty("Label31")]
		private Label _Label31;

		[AccessedThroughProperty("Label29")]
		private Label _Label29;

		[AccessedThroughProperty("Label30")]
		private Label _Label30;

		[AccessedThroughProperty("Label35")]
		private Label _Label35;

		[AccessedThroughProperty("Label39")]
		private Label _Label39;

		[AccessedThroughProperty("Label38")]
		private Label _Label38;

		[AccessedThroughProperty("Label37")]
		private Label _Label37;

		[AccessedThroughProperty("Label36")]
		private Label _Label36;

		[AccessedThroughProperty("Label25")]
		private Label _Label25;

		[AccessedThroughProperty("Label24")]
		private Label _Label24;

		[AccessedThroughProperty("Label26")]
		private Label _Label26;

		[AccessedThroughProperty("Label27")]
		private Label _Label27;

		[AccessedThroughProperty("Label28")]
		private Label _Label28;

		[AccessedThroughProperty("Label22")]
		private Label _Label22;

		[AccessedThroughProperty("Label21")]
		private Label _Label21;

		[AccessedThroughProperty("Label19")]
		private Label _Label19;

		[AccessedThroughProperty("Label23")]
		private Label _Label23;

		[AccessedThroughProperty("Label18")]
		private Label _Label18;

		[AccessedThroughProperty("Label17")]
		private Label _Label17;

		[AccessedThroughProperty("Label16")]
		private Label _Label16;

		[AccessedThroughProperty("Label1")]
		private Label _Label1;

		[AccessedThroughProperty("Label20")]
		private Label _Label20;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		internal virtual NorraNex.CsmDocument CsmDocument1
		{
			get
			{
				return this._CsmDocument1;
			}
			// Synchronized locks the form instance for the whole set, so two swaps cannot
			// interleave their unhook and hook steps.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The delegate is rebuilt on each set, and removal still works because delegates
				// to the same method on the same instance compare equal. The old document is
				// unhooked before the new one is hooked, so no document ever holds the handler
				// twice.
				PrintPageEventHandler printPageEventHandler = new PrintPageEventHandler(this.CsmDocument1_PrintPage);
				if (this._CsmDocument1 != null)
				{
					this._CsmDocument1.PrintPage -= printPageEventHandler;
				}
				this._CsmDocument1 = value;
				if (this._CsmDocument1 != null)
				{
					this._CsmDocument1.PrintPage += printPageEventHandler;
				}
			}
		}

		internal virtual Button Button1
		{
			get
			{
				return this._Button1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Same swap pattern as CsmDocument1: the old button loses Button1_Click before the
				// new one gains it, so assigning null simply detaches printing from the button.
				EventHandler eventHandler = new EventHandler(this.Button1_Click);
				if (this._Button1 != null)
				{
					this._Button1.Click -= eventHandler;
				}
				this._Button1 = value;
				if (this._Button1 != null)
				{
					this._Button1.Click += eventHandler;
				}
			}
		}

		internal virtual PrintDialog PrintDialog1
		{
			get
			{
				return this._PrintDialog1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._PrintDialog1 = value;
			}
		}

		internal virtual NorraNex.textex Textex1
		{
			get
			{
				return this._Textex1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex1 = value;
			}
		}

		internal virtual NorraNex.textex Textex2
		{
			get
			{
				return this._Textex2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex2 = value;
			}
		}

		internal virtual NorraNex.textex Textex3
		{
			get
			{
				return this._Textex3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex3 = value;
			}
		}

		internal virtual NorraNex.textex Textex4
		{
			get
			{
				return this._Textex4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex4 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji1
		{
			get
			{
				return this._Textmoji1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji1 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji2
		{
			get
			{
				return this._Textmoji2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji2 = value;
			}
		}

		internal virtual Button Button2
		{
			get
			{
				return this._Button2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Rewires Button2_Click, which reloads the saved company fields through okikae(1).
				EventHandler eventHandler = new EventHandler(this.Button2_Click);
				if (this._Button2 != null)
				{
					this._Button2.Click -= eventHandler;
				}
				this._Button2 = value;
				if (this._Button2 != null)
				{
					this._Button2.Click += eventHandler;
				}
			}
		}

		internal virtual NorraNex.textmoji Textmoji3
		{
			get
			{
				return this._Textmoji3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji3 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji4
		{
			get
			{
				return this._Textmoji4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji4 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji5
		{
			get
			{
				return this._Textmoji5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji5 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji6
		{
			get
			{
				return this._Textmoji6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji6 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji7
		{
			get
			{
				return this._Textmoji7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji7 = value;
			}
		}

		internal virtual NorraNex.textex Textex5
		{
			get
			{
				return this._Textex5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex5 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji8
		{
			get
			{
				return this._Textmoji8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji8 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji9
		{
			get
			{
				return this._Textmoji9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji9 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji10
		{
			get
			{
				return this._Textmoji10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji10 = value;
			}
		}

		internal virtual ComboBox ComboBox1
		{
			get
			{
				return this._ComboBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox1 = value;
			}
		}

		internal virtual ComboBox ComboBox2
		{
			get
			{
				return this._ComboBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox2 = value;
			}
		}

		internal virtual ComboBox ComboBox3
		{
			get
			{
				return this._ComboBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox3 = value;
			}
		}

		internal virtual ComboBox ComboBox4
		{
			get
			{
				return this._ComboBox4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox4 = value;
			}
		}

		internal virtual ComboBox ComboBox5
		{
			get
			{
				return this._ComboBox5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox5 = value;
			}
		}

		internal virtual ComboBox ComboBox6
		{
			get
			{
				return this._ComboBox6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox6 = value;
			}
		}

		internal virtual ComboBox ComboBox7
		{
			get
			{
				return this._ComboBox7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._ComboBox7 = value;
			}
		}

		internal virtual CheckBox CheckBox1
		{
			get
			{
				return this._CheckBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._CheckBox1 = value;
			}
		}

		internal virtual CheckBox CheckBox2
		{
			get
			{
				return this._CheckBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._CheckBox2 = value;
			}
		}

		internal virtual NorraNex.textex Textex6
		{
			get
			{
				return this._Textex6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex6 = value;
			}
		}

		internal virtual NorraNex.textex Textex7
		{
			get
			{
				return this._Textex7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex7 = value;
			}
		}

		internal virtual NorraNex.textex Textex8
		{
			get
			{
				return this._Textex8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex8 = value;
			}
		}

		internal virtual NorraNex.textex Textex9
		{
			get
			{
				return this._Textex9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex9 = value;
			}
		}

		internal virtual NorraNex.textex Textex10
		{
			get
			{
				return this._Textex10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex10 = value;
			}
		}

		internal virtual NorraNex.textex Textex11
		{
			get
			{
				return this._Textex11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex11 = value;
			}
		}

		internal virtual NorraNex.textex Textex12
		{
			get
			{
				return this._Textex12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex12 = value;
			}
		}

		internal virtual NorraNex.textex Textex13
		{
			get
			{
				return this._Textex13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex13 = value;
			}
		}

		internal virtual NorraNex.textex Textex14
		{
			get
			{
				return this._Textex14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textex14 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji11
		{
			get
			{
				return this._Textmoji11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji11 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel1
		{
			get
			{
				return this._FlowLayoutPanel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel1 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel2
		{
			get
			{
				return this._FlowLayoutPanel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel2 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel3
		{
			get
			{
				return this._FlowLayoutPanel3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel3 = value;
			}
		}

		internal virtual TextBox TextBox36
		{
			get
			{
				return this._TextBox36;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox36 = value;
			}
		}

		internal virtual TextBox TextBox37
		{
			get
			{
				return this._TextBox37;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox37 = value;
			}
		}

		internal virtual TextBox TextBox38
		{
			get
			{
				return this._TextBox38;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox38 = value;
			}
		}

		internal virtual TextBox TextBox39
		{
			get
			{
				return this._TextBox39;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox39 = value;
			}
		}

		internal virtual TextBox TextBox40
		{
			get
			{
				return this._TextBox40;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._TextBox40 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel4
		{
			get
			{
				return this._FlowLayoutPanel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel4 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji12
		{
			get
			{
				return this._Textmoji12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji12 = value;
			}
		}

		internal virtual NorraNex.textmoji Textmoji13
		{
			get
			{
				return this._Textmoji13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Textmoji13 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel5
		{
			get
			{
				return this._FlowLayoutPanel5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel5 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel6
		{
			get
			{
				return this._FlowLayoutPanel6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel6 = value;
			}
		}

		internal virtual FlowLayoutPanel FlowLayoutPanel7
		{
			get
			{
				return this._FlowLayoutPanel7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._FlowLayoutPanel7 = value;
			}
		}

		internal virtual Button Button3
		{
			get
			{
				return this._Button3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Rewires Button3_Click, which copies the company fields back and saves them
				// through okikae(2).
				EventHandler eventHandler = new EventHandler(this.Button3_Click);
				if (this._Button3 != null)
				{
					this._Button3.Click -= eventHandler;
				}
				this._Button3 = value;
				if (this._Button3 != null)
				{
					this._Button3.Click += eventHandler;
				}
			}
		}

		internal virtual Button Button4
		{
			get
			{
				return this._Button4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Rewires Button4_Click, which closes the form.
				EventHandler eventHandler = new EventHandler(this.Button4_Click);
				if (this._Button4 != null)
				{
					this._Button4.Click -= eventHandler;
				}
				this._Button4 = value;
				if (this._Button4 != null)
				{
					this._Button4.Click += eventHandler;
				}
			}
		}

		internal virtual Label Label6
		{
			get
			{
				return this._Label6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label6 = value;
			}
		}

		internal virtual Label Label7
		{
			get
			{
				return this._Label7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label7 = value;
			}
		}

		internal virtual Label Label8
		{
			get
			{
				return this._Label8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label8 = value;
			}
		}

		internal virtual Label Label15
		{
			get
			{
				return this._Label15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label15 = value;
			}
		}

		internal virtual Label Label14
		{
			get
			{
				return this._Label14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label14 = value;
			}
		}

		internal virtual Label Label13
		{
			get
			{
				return this._Label13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label13 = value;
			}
		}

		internal virtual Label Label12
		{
			get
			{
				return this._Label12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label12 = value;
			}
		}

		internal virtual Label Label11
		{
			get
			{
				return this._Label11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label11 = value;
			}
		}

		internal virtual Label Label10
		{
			get
			{
				return this._Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label10 = value;
			}
		}

		internal virtual Label Label9
		{
			get
			{
				return this._Label9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label9 = value;
			}
		}

		internal virtual Label Label34
		{
			get
			{
				return this._Label34;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label34 = value;
			}
		}

		internal virtual Label Label33
		{
			get
			{
				return this._Label33;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label33 = value;
			}
		}

		internal virtual Label Label32
		{
			get
			{
				return this._Label32;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label32 = value;
			}
		}

		internal virtual Label Label31
		{
			get
			{
				return this._Label31;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label31 = value;
			}
		}

		internal virtual Label Label29
		{
			get
			{
				return this._Label29;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label29 = value;
			}
		}

		internal virtual Label Label30
		{
			get
			{
				return this._Label30;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label30 = value;
			}
		}

		internal virtual Label Label35
		{
			get
			{
				return this._Label35;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label35 = value;
			}
		}

		internal virtual Label Label39
		{
			get
			{
				return this._Label39;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label39 = value;
			}
		}

		internal virtual Label Label38
		{
			get
			{
				return this._Label38;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label38 = value;
			}
		}

		internal virtual Label Label37
		{
			get
			{
				return this._Label37;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label37 = value;
			}
		}

		internal virtual Label Label36
		{
			get
			{
				return this._Label36;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label36 = value;
			}
		}

		internal virtual Label Label25
		{
			get
			{
				return this._Label25;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label25 = value;
			}
		}

		internal virtual Label Label24
		{
			get
			{
				return this._Label24;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label24 = value;
			}
		}

		internal virtual Label Label26
		{
			get
			{
				return this._Label26;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label26 = value;
			}
		}

		internal virtual Label Label27
		{
			get
			{
				return this._Label27;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label27 = value;
			}
		}

		internal virtual Label Label28
		{
			get
			{
				return this._Label28;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label28 = value;
			}
		}

		internal virtual Label Label22
		{
			get
			{
				return this._Label22;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label22 = value;
			}
		}

		internal virtual Label Label21
		{
			get
			{
				return this._Label21;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label21 = value;
			}
		}

		internal virtual Label Label19
		{
			get
			{
				return this._Label19;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label19 = value;
			}
		}

		internal virtual Label Label23
		{
			get
			{
				return this._Label23;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label23 = value;
			}
		}

		internal virtual Label Label18
		{
			get
			{
				return this._Label18;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label18 = value;
			}
		}

		internal virtual Label Label17
		{
			get
			{
				return this._Label17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label17 = value;
			}
		}

		internal virtual Label Label16
		{
			get
			{
				return this._Label16;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label16 = value;
			}
		}

		internal virtual Label Label1
		{
			get
			{
				return this._Label1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label1 = value;
			}
		}

		internal virtual Label Label20
		{
			get
			{
				return this._Label20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label20 = value;
			}
		}

		internal virtual Label Label2
		{
			get
			{
				return this._Label2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label2 = value;
			}
		}

		internal virtual Label Label3
		{
			get
			{
				return this._Label3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label3 = value;
			}
		}

		internal virtual Label Label5
		{
			get
			{
				return this._Label5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				this._Label5 = value;
			}
		}

		/// <summary>
		/// Load is subscribed before InitializeComponent so the handler is in place before the form
		/// is shown. printShanoInit is created here because CsmDocument1_PrintPage locks on it, and
		/// Monitor.Enter throws ArgumentNullException on a null object.
		/// </summary>
		public frmhoutei1()
		{
			base.Load += new EventHandler(this.frmhoutei1_Load);
			this.printShanoInit = new StaticLocalInitFlag();
			this.InitializeComponent();
		}

		/// <summary>
		/// The finally block makes the base Form disposal run even if disposing the components
		/// container throws.
		/// </summary>
		[DebuggerNonUserCode]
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

		/// <summary>
		/// Builds every control and sets its text, size, position and tab order. The combo boxes
		/// get no items here; frmhoutei1_Load adds them. The numeric Textex boxes limit input with
		/// MaxLength: 2 for Textex1 and the count boxes Textex6, Textex7 and Textex12, 6 for
		/// Textex4, and 16 for the amount boxes. Each group of labels and inputs sits in a
		/// FlowLayoutPanel whose layout is suspended while children are added and resumed at the
		/// end.
		/// </summary>
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			this.CsmDocument1 = new NorraNex.CsmDocument();
			this.Button1 = new Button();
			this.PrintDialog1 = new PrintDialog();
			this.Textex1 = new NorraNex.textex();
			this.Textex2 = new NorraNex.textex();
			this.Textex3 = new NorraNex.textex();
			this.Textex4 = new NorraNex.textex();
			this.Textmoji1 = new NorraNex.textmoji();
			this.Textmoji2 = new NorraNex.textmoji();
			this.Button2 = new Button();
			this.Textmoji3 = new NorraNex.textmoji();
			this.Textmoji4 = new NorraNex.textmoji();
			this.Textmoji5 = new NorraNex.textmoji();
			this.Textmoji6 = new NorraNex.textmoji();
			this.Textmoji7 = new NorraNex.textmoji();
			this.Textex5 = new NorraNex.textex();
			this.Textmoji8 = new NorraNex.textmoji();
			this.Textmoji9 = new NorraNex.textmoji();
			this.Textmoji10 = new NorraNex.textmoji();
			this.ComboBox1 = new ComboBox();
			this.ComboBox2 = new ComboBox();
			this.ComboBox3 = new ComboBox();
			this.ComboBox4 = new ComboBox();
			this.ComboBox5 = new ComboBox();
			this.ComboBox6 = new ComboBox();
			this.ComboBox7 = new ComboBox();
			this.CheckBox1 = new CheckBox();
			this.CheckBox2 = new CheckBox();
			this.Textex6 = new NorraNex.textex();
			this.Textex7 = new NorraNex.textex();
			this.Textex8 = new NorraNex.textex();
			this.Textex9 = new NorraNex.textex();
			this.Textex10 = new NorraNex.textex();
			this.Textex11 = new NorraNex.textex();
			this.Textex12 = new NorraNex.textex();
			this.Textex13 = new NorraNex.textex();
			this.Textex14 = new NorraNex.textex();
			this.Textmoji11 = new NorraNex.textmoji();
			this.FlowLayoutPanel1 = new FlowLayoutPanel();
			this.Label6 = new Label();
			this.Label7 = new Label();
			this.Label8 = new Label();
			this.FlowLayoutPanel2 = new FlowLayoutPanel();
			this.Label15 = new Label();
			this.Label14 = new Label();
			this.Label13 = new Label();
			this.Label12 = new Label();
			this.Label11 = new Label();
			this.Label10 = new Label();
			this.Label9 = new Label();
			this.FlowLayoutPanel3 = new FlowLayoutPanel();
			this.Label34 = new Label();
			this.Label33 = new Label();
			this.Label32 = new Label();
			this.Label31 = new Label();
			this.Label29 = new Label();
			this.Label30 = new Label();
			this.Label35 = new Label();
			this.Label39 = new Label();
			this.TextBox36 = new TextBox();
			this.TextBox37 = new TextBox();
			this.Label38 = new Label();
			this.TextBox38 = new TextBox();
			this.Label37 = new Label();
			this.TextBox39 = new TextBox();
			this.TextBox40 = new TextBox();
			this.Label36 = new Label();
			this.FlowLayoutPanel4 = new FlowLayoutPanel();
			this.Label25 = new Label();
			this.Label24 = new Label();
			this.Label26 = new Label();
			this.Textmoji12 = new NorraNex.textmoji();
			this.Label27 = new Label();
			this.Textmoji13 = new NorraNex.textmoji();
			this.FlowLayoutPanel5 = new FlowLayoutPanel();
			this.Label28 = new Label();
			this.FlowLayoutPanel6 = new FlowLayoutPanel();
			this.Label22 = new Label();
			this.Label21 = new Label();
			this.Label19 = new Label();
			this.Label23 = new Label();
			this.Label18 = new Label();
			this.Label17 = new Label();
			this.Label16 = new Label();
			this.Label1 = new Label();
			this.Label20 = new Label();
			this.FlowLayoutPanel7 = new FlowLayoutPanel();
			this.Label2 = new Label();
			this.Label3 = new Label();
			this.Label5 = new Label();
			this.Button3 = new Button();
			this.Button4 = new Button();
			this.FlowLayoutPanel1.SuspendLayout();
			this.FlowLayoutPanel2.SuspendLayout();
			this.FlowLayoutPanel3.SuspendLayout();
			this.FlowLayoutPanel4.SuspendLayout();
			this.FlowLayoutPanel5.SuspendLayout();
			this.FlowLayoutPanel6.SuspendLayout();
			this.FlowLayoutPanel7.SuspendLayout();
			base.SuspendLayout();
			this.Button1.BackColor = Color.FromArgb(128, 255, 128);
			this.Button1.Location = new Point(64, 538);
			this.Button1.Name = "Button1";
			this.Button1.Size = new Size(132, 32);
			this.Button1.TabIndex = 0;
			this.Button1.Text = "印刷";
			this.Button1.UseVisualStyleBackColor = false;
			this.PrintDialog1.UseEXDialog = true;
			this.Textex1.BorderStyle = BorderStyle.FixedSingle;
			this.Textex1.Canma = false;
			this.Textex1.Font = new Font("ＭＳ 明朝", 12f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Textex1.hyozero = false;
			this.Textex1.Location = new Point(71, 3);
			this.Textex1.MaxLength = 2;
			this.Textex1.Name = "Textex1";
			this.Textex1.shoketa = 0;
			this.Textex1.Shosu = false;
			this.Textex1.Size = new Size(52, 20);
			this.Textex1.TabEnter = true;
			this.Textex1.TabIndex = 1;
			this.Textex1.TextAlign = HorizontalAlignment.Right;
			this.Textex1.Value = "0";
			this.Textex1.zeroketa = 2;
			this.Textex2.BorderStyle = BorderStyle.FixedSingle;
			this.Textex2.Canma = false;
			this.Textex2.Font = new Font("ＭＳ 明朝", 12f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Textex2.hyozero = true;
			this.Textex2.Location = new Point(546, 3);
			this.Textex2.Name = "Textex2";
			this.Textex2.shoketa = 0;
			this.Textex2.Shosu = false;
			this.Textex2.Size = new Size(91, 20);
			this.Textex2.TabEnter = true;
			this.Textex2.TabIndex = 4;
			this.Textex2.TextAlign = HorizontalAlignment.Right;
			this.Textex2.Value = " 0";
			this.Textex2.zeroketa = 4;
			this.Textex3.BorderStyle = BorderStyle.FixedSingle;
			this.Textex3.Canma = false;
			this.Textex3.hyozero = true;
			this.Textex3.Location = new Point(547, 3);
			this.Textex3.Name = "Textex3";
			this.Textex3.shoketa = 0;
			this.Textex3.Shosu = false;
			this.Textex3.Size = new Size(106, 20);
			this.Textex3.TabEnter = true;
			this.Textex3.TabIndex = 5;
			this.Textex3.TextAlign = HorizontalAlignment.Right;
			this.Textex3.Value = " 0";
			this.Textex3.zeroketa = 8;
			this.Textex4.BorderStyle = BorderStyle.FixedSingle;
			this.Textex4.Canma = false;
			this.Textex4.hyozero = true;
			this.Textex4.Location = new Point(86, 47);
			this.Textex4.MaxLength = 6;
			this.Textex4.Name = "Textex4";
			this.Textex4.shoketa = 0;
			this.Textex4.Shosu = false;
			this.Textex4.Size = new Size(84, 20);
			this.Textex4.TabEnter = true;
			this.Textex4.TabIndex = 6;
			this.Textex4.TextAlign = HorizontalAlignment.Right;
			this.Textex4.Value = " 0";
			this.Textex4.zeroketa = 6;
			this.Textmoji1.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji1.ImeMode = ImeMode.Hiragana;
			this.Textmoji1.Location = new Point(3, 3);
			this.Textmoji1.Name = "Textmoji1";
			this.Textmoji1.Size = new Size(54, 22);
			this.Textmoji1.TabEnter = true;
			this.Textmoji1.TabIndex = 7;
			this.Textmoji2.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji2.ImeMode = ImeMode.Hiragana;
			this.Textmoji2.Location = new Point(251, 3);
			this.Textmoji2.Name = "Textmoji2";
			this.Textmoji2.Size = new Size(222, 22);
			this.Textmoji2.TabEnter = true;
			this.Textmoji2.TabIndex = 10;
			this.Button2.BackColor = Color.Yellow;
			this.Button2.Location = new Point(232, 538);
			this.Button2.Name = "Button2";
			this.Button2.Size = new Size(125, 32);
			this.Button2.TabIndex = 18;
			this.Button2.Text = "読み込み";
			this.Button2.UseVisualStyleBackColor = false;
			this.Textmoji3.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji3.ImeMode = ImeMode.Hiragana;
			this.Textmoji3.Location = new Point(71, 3);
			this.Textmoji3.Name = "Textmoji3";
			this.Textmoji3.Size = new Size(274, 22);
			this.Textmoji3.TabEnter = true;
			this.Textmoji3.TabIndex = 19;
			this.Textmoji4.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji4.ImeMode = ImeMode.KatakanaHalf;
			this.Textmoji4.Location = new Point(71, 59);
			this.Textmoji4.Name = "Textmoji4";
			this.Textmoji4.Size = new Size(274, 22);
			this.Textmoji4.TabEnter = true;
			this.Textmoji4.TabIndex = 20;
			this.Textmoji5.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji5.ImeMode = ImeMode.Hiragana;
			this.Textmoji5.Location = new Point(71, 87);
			this.Textmoji5.Name = "Textmoji5";
			this.Textmoji5.Size = new Size(274, 22);
			this.Textmoji5.TabEnter = true;
			this.Textmoji5.TabIndex = 21;
			this.Textmoji6.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji6.ImeMode = ImeMode.KatakanaHalf;
			this.Textmoji6.Location = new Point(71, 141);
			this.Textmoji6.Name = "Textmoji6";
			this.Textmoji6.Size = new Size(274, 22);
			this.Textmoji6.TabEnter = true;
			this.Textmoji6.TabIndex = 22;
			this.Textmoji7.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji7.ImeMode = ImeMode.Hiragana;
			this.Textmoji7.Location = new Point(71, 169);
			this.Textmoji7.Name = "Textmoji7";
			this.Textmoji7.Size = new Size(274, 22);
			this.Textmoji7.TabEnter = true;
			this.Textmoji7.TabIndex = 23;
			this.Textex5.BorderStyle = BorderStyle.FixedSingle;
			this.Textex5.Canma = false;
			this.Textex5.hyozero = true;
			this.Textex5.Location = new Point(71, 115);
			this.Textex5.Name = "Textex5";
			this.Textex5.shoketa = 0;
			this.Textex5.Shosu = false;
			this.Textex5.Size = new Size(274, 20);
			this.Textex5.TabEnter = true;
			this.Textex5.TabIndex = 24;
			this.Textex5.TextAlign = HorizontalAlignment.Right;
			this.Textex5.Value = " 0";
			this.Textex5.zeroketa = 0;
			this.Textmoji8.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji8.ImeMode = ImeMode.KatakanaHalf;
			this.Textmoji8.Location = new Point(71, 3);
			this.Textmoji8.Name = "Textmoji8";
			this.Textmoji8.Size = new Size(149, 22);
			this.Textmoji8.TabEnter = true;
			this.Textmoji8.TabIndex = 26;
			this.Textmoji9.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji9.ImeMode = ImeMode.Hiragana;
			this.Textmoji9.Location = new Point(71, 31);
			this.Textmoji9.Name = "Textmoji9";
			this.Textmoji9.Size = new Size(153, 21);
			this.Textmoji9.TabEnter = true;
			this.Textmoji9.TabIndex = 29;
			this.Textmoji10.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji10.ImeMode = ImeMode.Hiragana;
			this.Textmoji10.Location = new Point(71, 31);
			this.Textmoji10.Name = "Textmoji10";
			this.Textmoji10.Size = new Size(274, 22);
			this.Textmoji10.TabEnter = true;
			this.Textmoji10.TabIndex = 32;
			this.ComboBox1.DisplayMember = "1";
			this.ComboBox1.FormattingEnabled = true;
			this.ComboBox1.Location = new Point(3, 27);
			this.ComboBox1.Name = "ComboBox1";
			this.ComboBox1.Size = new Size(70, 20);
			this.ComboBox1.TabIndex = 33;
			this.ComboBox2.FormattingEnabled = true;
			this.ComboBox2.Location = new Point(112, 27);
			this.ComboBox2.Name = "ComboBox2";
			this.ComboBox2.Size = new Size(70, 20);
			this.ComboBox2.TabIndex = 41;
			this.ComboBox3.FormattingEnabled = true;
			this.ComboBox3.Location = new Point(188, 27);
			this.ComboBox3.Name = "ComboBox3";
			this.ComboBox3.Size = new Size(70, 20);
			this.ComboBox3.TabIndex = 42;
			this.ComboBox4.FormattingEnabled = true;
			this.ComboBox4.Location = new Point(264, 27);
			this.ComboBox4.Name = "ComboBox4";
			this.ComboBox4.Size = new Size(70, 20);
			this.ComboBox4.TabIndex = 43;
			this.ComboBox5.FormattingEnabled = true;
			this.ComboBox5.Location = new Point(340, 27);
			this.ComboBox5.Name = "ComboBox5";
			this.ComboBox5.Size = new Size(70, 20);
			this.ComboBox5.TabIndex = 44;
			this.ComboBox6.FormattingEnabled = true;
			this.ComboBox6.Location = new Point(416, 27);
			this.ComboBox6.Name = "ComboBox6";
			this.ComboBox6.Size = new Size(70, 20);
			this.ComboBox6.TabIndex = 45;
			this.ComboBox7.FormattingEnabled = true;
			this.ComboBox7.Location = new Point(492, 27);
			this.ComboBox7.Name = "ComboBox7";
			this.ComboBox7.Size = new Size(70, 20);
			this.ComboBox7.TabIndex = 46;
			this.CheckBox1.AutoSize = true;
			this.CheckBox1.Location = new Point(3, 3);
			this.CheckBox1.Name = "CheckBox1";
			this.CheckBox1.Size = new Size(128, 16);
			this.CheckBox1.TabIndex = 49;
			this.CheckBox1.Text = "本店等一括提出　有";
			this.CheckBox1.UseVisualStyleBackColor = true;
			this.CheckBox2.AutoSize = true;
			this.CheckBox2.Checked = true;
			this.CheckBox2.CheckState = CheckState.Checked;
			this.CheckBox2.Location = new Point(3, 25);
			this.CheckBox2.Name = "CheckBox2";
			this.CheckBox2.Size = new Size(116, 16);
			this.CheckBox2.TabIndex = 50;
			this.CheckBox2.Text = "翼期以降送付　否";
			this.CheckBox2.UseVisualStyleBackColor = true;
			this.Textex6.BorderStyle = BorderStyle.FixedSingle;
			this.Textex6.Canma = false;
			this.Textex6.hyozero = false;
			this.Textex6.Location = new Point(115, 51);
			this.Textex6.MaxLength = 2;
			this.Textex6.Name = "Textex6";
			this.Textex6.shoketa = 0;
			this.Textex6.Shosu = false;
			this.Textex6.Size = new Size(52, 20);
			this.Textex6.TabEnter = true;
			this.Textex6.TabIndex = 61;
			this.Textex6.TextAlign = HorizontalAlignment.Right;
			this.Textex6.Value = "0";
			this.Textex6.zeroketa = 2;
			this.Textex7.BorderStyle = BorderStyle.FixedSingle;
			this.Textex7.Canma = false;
			this.Textex7.hyozero = false;
			this.Textex7.Location = new Point(173, 51);
			this.Textex7.MaxLength = 2;
			this.Textex7.Name = "Textex7";
			this.Textex7.shoketa = 0;
			this.Textex7.Shosu = false;
			this.Textex7.Size = new Size(80, 20);
			this.Textex7.TabEnter = true;
			this.Textex7.TabIndex = 62;
			this.Textex7.TextAlign = HorizontalAlignment.Right;
			this.Textex7.Value = "0";
			this.Textex7.zeroketa = 2;
			this.Textex8.BorderStyle = BorderStyle.FixedSingle;
			this.Textex8.Canma = true;
			this.Textex8.hyozero = false;
			this.Textex8.Location = new Point(259, 51);
			this.Textex8.MaxLength = 16;
			this.Textex8.Name = "Textex8";
			this.Textex8.shoketa = 0;
			this.Textex8.Shosu = false;
			this.Textex8.Size = new Size(142, 20);
			this.Textex8.TabEnter = true;
			this.Textex8.TabIndex = 63;
			this.Textex8.TextAlign = HorizontalAlignment.Right;
			this.Textex8.Value = "0";
			this.Textex8.zeroketa = 2;
			this.Textex9.BorderStyle = BorderStyle.FixedSingle;
			this.Textex9.Canma = true;
			this.Textex9.hyozero = false;
			this.Textex9.Location = new Point(407, 51);
			this.Textex9.MaxLength = 16;
			this.Textex9.Name = "Textex9";
			this.Textex9.shoketa = 0;
			this.Textex9.Shosu = false;
			this.Textex9.Size = new Size(134, 20);
			this.Textex9.TabEnter = true;
			this.Textex9.TabIndex = 64;
			this.Textex9.TextAlign = HorizontalAlignment.Right;
			this.Textex9.Value = "0";
			this.Textex9.zeroketa = 2;
			this.Textex10.BorderStyle = BorderStyle.FixedSingle;
			this.Textex10.Canma = true;
			this.Textex10.hyozero = false;
			this.Textex10.Location = new Point(259, 77);
			this.Textex10.MaxLength = 16;
			this.Textex10.Name = "Textex10";
			this.Textex10.shoketa = 0;
			this.Textex10.Shosu = false;
			this.Textex10.Size = new Size(142, 20);
			this.Textex10.TabEnter = true;
			this.Textex10.TabIndex = 65;
			this.Textex10.TextAlign = HorizontalAlignment.Right;
			this.Textex10.Value = "0";
			this.Textex10.zeroketa = 2;
			this.Textex11.BorderStyle = BorderStyle.FixedSingle;
			this.Textex11.Canma = true;
			this.Textex11.hyozero = false;
			this.Textex11.Location = new Point(407, 103);
			this.Textex11.MaxLength = 16;
			this.Textex11.Name = "Textex11";
			this.Textex11.shoketa = 0;
			this.Textex11.Shosu = false;
			this.Textex11.Size = new Size(134, 20);
			this.Textex11.TabEnter = true;
			this.Textex11.TabIndex = 66;
			this.Textex11.TextAlign = HorizontalAlignment.Right;
			this.Textex11.Value = "0";
			this.Textex11.zeroketa = 2;
			this.Textex12.BorderStyle = BorderStyle.FixedSingle;
			this.Textex12.Canma = false;
			this.Textex12.hyozero = false;
			this.Textex12.Location = new Point(115, 103);
			this.Textex12.MaxLength = 2;
			this.Textex12.Name = "Textex12";
			this.Textex12.shoketa = 0;
			this.Textex12.Shosu = false;
			this.Textex12.Size = new Size(56, 20);
			this.Textex12.TabEnter = true;
			this.Textex12.TabIndex = 67;
			this.Textex12.TextAlign = HorizontalAlignment.Right;
			this.Textex12.Value = "0";
			this.Textex12.zeroketa = 2;
			this.Textex13.BorderStyle = BorderStyle.FixedSingle;
			this.Textex13.Canma = true;
			this.Textex13.hyozero = false;
			this.Textex13.Location = new Point(259, 103);
			this.Textex13.MaxLength = 16;
			this.Textex13.Name = "Textex13";
			this.Textex13.shoketa = 0;
			this.Textex13.Shosu = false;
			this.Textex13.Size = new Size(142, 20);
			this.Textex13.TabEnter = true;
			this.Textex13.TabIndex = 68;
			this.Textex13.TextAlign = HorizontalAlignment.Right;
			this.Textex13.Value = "0";
			this.Textex13.zeroketa = 2;
			this.Textex14.BorderStyle = BorderStyle.FixedSingle;
			this.Textex14.Canma = true;
			this.Textex14.hyozero = false;
			this.Textex14.Location = new Point(407, 77);
			this.Textex14.MaxLength = 16;
			this.Textex14.Name = "Textex14";
			this.Textex14.shoketa = 0;
			this.Textex14.Shosu = false;
			this.Textex14.Size = new Size(134, 20);
			this.Textex14.TabEnter = true;
			this.Textex14.TabIndex = 69;
			this.Textex14.TextAlign = HorizontalAlignment.Right;
			this.Textex14.Value = "0";
			this.Textex14.zeroketa = 2;
			this.Textmoji11.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji11.ImeMode = ImeMode.Hiragana;
			this.Textmoji11.Location = new Point(317, 129);
			this.Textmoji11.Name = "Textmoji11";
			this.Textmoji11.Size = new Size(218, 22);
			this.Textmoji11.TabEnter = true;
			this.Textmoji11.TabIndex = 70;
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji1);
			this.FlowLayoutPanel1.Controls.Add(this.Label6);
			this.FlowLayoutPanel1.Controls.Add(this.Label7);
			this.FlowLayoutPanel1.Controls.Add(this.Textmoji2);
			this.FlowLayoutPanel1.Controls.Add(this.Label8);
			this.FlowLayoutPanel1.Controls.Add(this.Textex3);
			this.FlowLayoutPanel1.Location = new Point(22, 71);
			this.FlowLayoutPanel1.Name = "FlowLayoutPanel1";
			this.FlowLayoutPanel1.Size = new Size(720, 31);
			this.FlowLayoutPanel1.TabIndex = 73;
			this.Label6.BackColor = Color.FromArgb(128, 255, 128);
			this.Label6.BorderStyle = BorderStyle.FixedSingle;
			this.Label6.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label6.Location = new Point(63, 0);
			this.Label6.Name = "Label6";
			this.Label6.Size = new Size(101, 24);
			this.Label6.TabIndex = 86;
			this.Label6.Text = "税務署長　殿";
			this.Label6.TextAlign = ContentAlignment.MiddleLeft;
			this.Label7.BackColor = Color.FromArgb(128, 255, 128);
			this.Label7.BorderStyle = BorderStyle.FixedSingle;
			this.Label7.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label7.Location = new Point(170, 0);
			this.Label7.Name = "Label7";
			this.Label7.Size = new Size(75, 24);
			this.Label7.TabIndex = 87;
			this.Label7.Text = "事業内容";
			this.Label7.TextAlign = ContentAlignment.MiddleCenter;
			this.Label8.BackColor = Color.FromArgb(128, 255, 128);
			this.Label8.BorderStyle = BorderStyle.FixedSingle;
			this.Label8.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label8.Location = new Point(479, 0);
			this.Label8.Name = "Label8";
			this.Label8.Size = new Size(62, 24);
			this.Label8.TabIndex = 88;
			this.Label8.Text = "整理番号";
			this.Label8.TextAlign = ContentAlignment.MiddleCenter;
			this.FlowLayoutPanel2.BorderStyle = BorderStyle.FixedSingle;
			this.FlowLayoutPanel2.Controls.Add(this.Label15);
			this.FlowLayoutPanel2.Controls.Add(this.Textmoji3);
			this.FlowLayoutPanel2.Controls.Add(this.Label14);
			this.FlowLayoutPanel2.Controls.Add(this.Textmoji10);
			this.FlowLayoutPanel2.Controls.Add(this.Label13);
			this.FlowLayoutPanel2.Controls.Add(this.Textmoji4);
			this.FlowLayoutPanel2.Controls.Add(this.Label12);
			this.FlowLayoutPanel2.Controls.Add(this.Textmoji5);
			this.FlowLayoutPanel2.Controls.Add(this.Label11);
			this.FlowLayoutPanel2.Controls.Add(this.Textex5);
			this.FlowLayoutPanel2.Controls.Add(this.Label10);
			this.FlowLayoutPanel2.Controls.Add(this.Textmoji6);
			this.FlowLayoutPanel2.Controls.Add(this.Label9);
			this.FlowLayoutPanel2.Controls.Add(this.Textmoji7);
			this.FlowLayoutPanel2.Location = new Point(17, 125);
			this.FlowLayoutPanel2.Name = "FlowLayoutPanel2";
			this.FlowLayoutPanel2.Size = new Size(360, 205);
			this.FlowLayoutPanel2.TabIndex = 74;
			this.Label15.BackColor = Color.FromArgb(128, 255, 255);
			this.Label15.BorderStyle = BorderStyle.FixedSingle;
			this.Label15.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label15.Location = new Point(3, 0);
			this.Label15.Name = "Label15";
			this.Label15.Size = new Size(62, 24);
			this.Label15.TabIndex = 92;
			this.Label15.Text = "住所";
			this.Label15.TextAlign = ContentAlignment.MiddleLeft;
			this.Label14.BackColor = Color.FromArgb(128, 255, 255);
			this.Label14.BorderStyle = BorderStyle.FixedSingle;
			this.Label14.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label14.Location = new Point(3, 28);
			this.Label14.Name = "Label14";
			this.Label14.Size = new Size(62, 24);
			this.Label14.TabIndex = 91;
			this.Label14.Text = "電話番号";
			this.Label14.TextAlign = ContentAlignment.MiddleLeft;
			this.Label13.BackColor = Color.FromArgb(128, 255, 255);
			this.Label13.BorderStyle = BorderStyle.FixedSingle;
			this.Label13.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label13.Location = new Point(3, 56);
			this.Label13.Name = "Label13";
			this.Label13.Size = new Size(62, 24);
			this.Label13.TabIndex = 90;
			this.Label13.Text = "フリガナ";
			this.Label13.TextAlign = ContentAlignment.MiddleLeft;
			this.Label12.BackColor = Color.FromArgb(128, 255, 255);
			this.Label12.BorderStyle = BorderStyle.FixedSingle;
			this.Label12.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label12.Location = new Point(3, 84);
			this.Label12.Name = "Label12";
			this.Label12.Size = new Size(62, 24);
			this.Label12.TabIndex = 89;
			this.Label12.Text = "会社名";
			this.Label12.TextAlign = ContentAlignment.MiddleLeft;
			this.Label11.BackColor = Color.FromArgb(128, 255, 255);
			this.Label11.BorderStyle = BorderStyle.FixedSingle;
			this.Label11.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label11.Location = new Point(3, 112);
			this.Label11.Name = "Label11";
			this.Label11.Size = new Size(62, 24);
			this.Label11.TabIndex = 88;
			this.Label11.Text = "法人番号";
			this.Label11.TextAlign = ContentAlignment.MiddleLeft;
			this.Label10.BackColor = Color.FromArgb(128, 255, 255);
			this.Label10.BorderStyle = BorderStyle.FixedSingle;
			this.Label10.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label10.Location = new Point(3, 138);
			this.Label10.Name = "Label10";
			this.Label10.Size = new Size(62, 24);
			this.Label10.TabIndex = 87;
			this.Label10.Text = "フリガナ";
			this.Label10.TextAlign = ContentAlignment.MiddleLeft;
			this.Label9.BackColor = Color.FromArgb(128, 255, 255);
			this.Label9.BorderStyle = BorderStyle.FixedSingle;
			this.Label9.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label9.Location = new Point(3, 166);
			this.Label9.Name = "Label9";
			this.Label9.Size = new Size(62, 24);
			this.Label9.TabIndex = 86;
			this.Label9.Text = "代表者";
			this.Label9.TextAlign = ContentAlignment.MiddleLeft;
			this.FlowLayoutPanel3.BorderStyle = BorderStyle.FixedSingle;
			this.FlowLayoutPanel3.Controls.Add(this.Label34);
			this.FlowLayoutPanel3.Controls.Add(this.Label33);
			this.FlowLayoutPanel3.Controls.Add(this.Label32);
			this.FlowLayoutPanel3.Controls.Add(this.Label31);
			this.FlowLayoutPanel3.Controls.Add(this.Label29);
			this.FlowLayoutPanel3.Controls.Add(this.Label30);
			this.FlowLayoutPanel3.Controls.Add(this.Label35);
			this.FlowLayoutPanel3.Controls.Add(this.Textex6);
			this.FlowLayoutPanel3.Controls.Add(this.Textex7);
			this.FlowLayoutPanel3.Controls.Add(this.Textex8);
			this.FlowLayoutPanel3.Controls.Add(this.Textex9);
			this.FlowLayoutPanel3.Controls.Add(this.Label39);
			this.FlowLayoutPanel3.Controls.Add(this.TextBox36);
			this.FlowLayoutPanel3.Controls.Add(this.TextBox37);
			this.FlowLayoutPanel3.Controls.Add(this.Textex10);
			this.FlowLayoutPanel3.Controls.Add(this.Textex14);
			this.FlowLayoutPanel3.Controls.Add(this.Label38);
			this.FlowLayoutPanel3.Controls.Add(this.Textex12);
			this.FlowLayoutPanel3.Controls.Add(this.TextBox38);
			this.FlowLayoutPanel3.Controls.Add(this.Textex13);
			this.FlowLayoutPanel3.Controls.Add(this.Textex11);
			this.FlowLayoutPanel3.Controls.Add(this.Label37);
			this.FlowLayoutPanel3.Controls.Add(this.TextBox39);
			this.FlowLayoutPanel3.Controls.Add(this.TextBox40);
			this.FlowLayoutPanel3.Controls.Add(this.Label36);
			this.FlowLayoutPanel3.Controls.Add(this.Textmoji11);
			this.FlowLayoutPanel3.Location = new Point(118, 349);
			this.FlowLayoutPanel3.Name = "FlowLayoutPanel3";
			this.FlowLayoutPanel3.Size = new Size(563, 168);
			this.FlowLayoutPanel3.TabIndex = 75;
			this.Label34.BackColor = Color.FromArgb(128, 128, 255);
			this.Label34.BorderStyle = BorderStyle.FixedSingle;
			this.Label34.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label34.Location = new Point(3, 0);
			this.Label34.Name = "Label34";
			this.Label34.Size = new Size(536, 24);
			this.Label34.TabIndex = 91;
			this.Label34.Text = "給与所得の源泉徴収票合計表";
			this.Label34.TextAlign = ContentAlignment.MiddleCenter;
			this.Label33.BackColor = Color.FromArgb(255, 255, 128);
			this.Label33.BorderStyle = BorderStyle.FixedSingle;
			this.Label33.Font = new Font("ＭＳ Ｐ明朝", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 0);
			this.Label33.Location = new Point(3, 24);
			this.Label33.Name = "Label33";
			this.Label33.Size = new Size(106, 24);
			this.Label33.TabIndex = 90;
			this.Label33.Text = "区分";
			this.Label33.TextAlign = ContentAlignment.MiddleCenter;
			this.Label32.BackColor = Color.FromArgb(255, 255, 128);
			this.Label32.BorderStyle = BorderStyle.FixedSingle;
			this.Label32.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label32.Location = new Point(115, 24);
			this.Label32.Name = "Label32";
			this.Label32.Size = new Size(52, 24);
			this.Label32.TabIndex = 89;
			this.Label32.Text = "人員";
			this.Label32.TextAlign = ContentAlignment.MiddleCenter;
			this.Label31.BackColor = Color.FromArgb(255, 255, 128);
			this.Label31.BorderStyle = BorderStyle.FixedSingle;
			this.Label31.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label31.Location = new Point(173, 24);
			this.Label31.Name = "Label31";
			this.Label31.Size = new Size(82, 24);
			this.Label31.TabIndex = 88;
			this.Label31.Text = "左のうち";
			this.Label31.TextAlign = ContentAlignment.MiddleCenter;
			this.Label29.BackColor = Color.FromArgb(255, 255, 128);
			this.Label29.BorderStyle = BorderStyle.FixedSingle;
			this.Label29.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label29.Location = new Point(261, 24);
			this.Label29.Name = "Label29";
			this.Label29.Size = new Size(140, 24);
			this.Label29.TabIndex = 86;
			this.Label29.Text = "源泉徴収税額";
			this.Label29.TextAlign = ContentAlignment.MiddleCenter;
			this.Label30.BackColor = Color.FromArgb(255, 255, 128);
			this.Label30.BorderStyle = BorderStyle.FixedSingle;
			this.Label30.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label30.Location = new Point(407, 24);
			this.Label30.Name = "Label30";
			this.Label30.Size = new Size(134, 24);
			this.Label30.TabIndex = 87;
			this.Label30.Text = "支払金額";
			this.Label30.TextAlign = ContentAlignment.MiddleCenter;
			this.Label35.BackColor = Color.FromArgb(255, 255, 128);
			this.Label35.BorderStyle = BorderStyle.FixedSingle;
			this.Label35.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label35.Location = new Point(3, 48);
			this.Label35.Name = "Label35";
			this.Label35.Size = new Size(106, 24);
			this.Label35.TabIndex = 92;
			this.Label35.Text = "賃金の総額";
			this.Label35.TextAlign = ContentAlignment.MiddleLeft;
			this.Label39.BackColor = Color.FromArgb(255, 255, 128);
			this.Label39.BorderStyle = BorderStyle.FixedSingle;
			this.Label39.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label39.Location = new Point(3, 74);
			this.Label39.Name = "Label39";
			this.Label39.Size = new Size(106, 24);
			this.Label39.TabIndex = 89;
			this.Label39.Text = "丙欄適用の賃金";
			this.Label39.TextAlign = ContentAlignment.MiddleLeft;
			this.TextBox36.BackColor = Color.Silver;
			this.TextBox36.BorderStyle = BorderStyle.FixedSingle;
			this.TextBox36.Location = new Point(115, 77);
			this.TextBox36.Name = "TextBox36";
			this.TextBox36.Size = new Size(56, 19);
			this.TextBox36.TabIndex = 76;
			this.TextBox37.BackColor = Color.Silver;
			this.TextBox37.BorderStyle = BorderStyle.FixedSingle;
			this.TextBox37.Location = new Point(177, 77);
			this.TextBox37.Name = "TextBox37";
			this.TextBox37.Size = new Size(76, 19);
			this.TextBox37.TabIndex = 77;
			this.Label38.BackColor = Color.FromArgb(255, 255, 128);
			this.Label38.BorderStyle = BorderStyle.FixedSingle;
			this.Label38.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label38.Location = new Point(3, 100);
			this.Label38.Name = "Label38";
			this.Label38.Size = new Size(106, 24);
			this.Label38.TabIndex = 88;
			this.Label38.Text = "提出する者";
			this.Label38.TextAlign = ContentAlignment.MiddleLeft;
			this.TextBox38.BackColor = Color.Silver;
			this.TextBox38.BorderStyle = BorderStyle.FixedSingle;
			this.TextBox38.Location = new Point(177, 103);
			this.TextBox38.Name = "TextBox38";
			this.TextBox38.Size = new Size(76, 19);
			this.TextBox38.TabIndex = 78;
			this.Label37.BackColor = Color.FromArgb(255, 255, 128);
			this.Label37.BorderStyle = BorderStyle.FixedSingle;
			this.Label37.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label37.Location = new Point(3, 126);
			this.Label37.Name = "Label37";
			this.Label37.Size = new Size(106, 24);
			this.Label37.TabIndex = 87;
			this.Label37.Text = "徴収猶予";
			this.Label37.TextAlign = ContentAlignment.MiddleLeft;
			this.TextBox39.BackColor = Color.Silver;
			this.TextBox39.BorderStyle = BorderStyle.FixedSingle;
			this.TextBox39.Location = new Point(115, 129);
			this.TextBox39.Name = "TextBox39";
			this.TextBox39.Size = new Size(56, 19);
			this.TextBox39.TabIndex = 79;
			this.TextBox40.BackColor = Color.Silver;
			this.TextBox40.BorderStyle = BorderStyle.FixedSingle;
			this.TextBox40.Location = new Point(177, 129);
			this.TextBox40.Name = "TextBox40";
			this.TextBox40.Size = new Size(76, 19);
			this.TextBox40.TabIndex = 80;
			this.Label36.BackColor = Color.FromArgb(255, 255, 128);
			this.Label36.BorderStyle = BorderStyle.FixedSingle;
			this.Label36.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label36.Location = new Point(259, 126);
			this.Label36.Name = "Label36";
			this.Label36.Size = new Size(52, 24);
			this.Label36.TabIndex = 86;
			this.Label36.Text = "摘要";
			this.Label36.TextAlign = ContentAlignment.MiddleCenter;
			this.FlowLayoutPanel4.BorderStyle = BorderStyle.FixedSingle;
			this.FlowLayoutPanel4.Controls.Add(this.Label25);
			this.FlowLayoutPanel4.Controls.Add(this.Textmoji8);
			this.FlowLayoutPanel4.Controls.Add(this.Label24);
			this.FlowLayoutPanel4.Controls.Add(this.Textmoji9);
			this.FlowLayoutPanel4.Controls.Add(this.Label26);
			this.FlowLayoutPanel4.Controls.Add(this.Textmoji12);
			this.FlowLayoutPanel4.Controls.Add(this.Label27);
			this.FlowLayoutPanel4.Controls.Add(this.Textmoji13);
			this.FlowLayoutPanel4.Location = new Point(394, 206);
			this.FlowLayoutPanel4.Name = "FlowLayoutPanel4";
			this.FlowLayoutPanel4.Size = new Size(250, 124);
			this.FlowLayoutPanel4.TabIndex = 76;
			this.Label25.BackColor = Color.FromArgb(128, 255, 255);
			this.Label25.BorderStyle = BorderStyle.FixedSingle;
			this.Label25.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label25.Location = new Point(3, 0);
			this.Label25.Name = "Label25";
			this.Label25.Size = new Size(62, 24);
			this.Label25.TabIndex = 87;
			this.Label25.Text = "フリガナ";
			this.Label25.TextAlign = ContentAlignment.MiddleLeft;
			this.Label24.BackColor = Color.FromArgb(128, 255, 255);
			this.Label24.BorderStyle = BorderStyle.FixedSingle;
			this.Label24.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label24.Location = new Point(3, 28);
			this.Label24.Name = "Label24";
			this.Label24.Size = new Size(62, 24);
			this.Label24.TabIndex = 86;
			this.Label24.Text = "作成担当";
			this.Label24.TextAlign = ContentAlignment.MiddleLeft;
			this.Label26.BackColor = Color.FromArgb(128, 255, 255);
			this.Label26.BorderStyle = BorderStyle.FixedSingle;
			this.Label26.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label26.Location = new Point(3, 55);
			this.Label26.Name = "Label26";
			this.Label26.Size = new Size(62, 24);
			this.Label26.TabIndex = 88;
			this.Label26.Text = "税理士名";
			this.Label26.TextAlign = ContentAlignment.MiddleLeft;
			this.Textmoji12.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji12.ImeMode = ImeMode.Hiragana;
			this.Textmoji12.Location = new Point(71, 58);
			this.Textmoji12.Name = "Textmoji12";
			this.Textmoji12.Size = new Size(153, 22);
			this.Textmoji12.TabEnter = true;
			this.Textmoji12.TabIndex = 30;
			this.Label27.BackColor = Color.FromArgb(128, 255, 255);
			this.Label27.BorderStyle = BorderStyle.FixedSingle;
			this.Label27.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label27.Location = new Point(3, 83);
			this.Label27.Name = "Label27";
			this.Label27.Size = new Size(62, 24);
			this.Label27.TabIndex = 86;
			this.Label27.Text = "電話番号";
			this.Label27.TextAlign = ContentAlignment.MiddleLeft;
			this.Textmoji13.BorderStyle = BorderStyle.FixedSingle;
			this.Textmoji13.ImeMode = ImeMode.NoControl;
			this.Textmoji13.Location = new Point(71, 86);
			this.Textmoji13.Name = "Textmoji13";
			this.Textmoji13.Size = new Size(125, 22);
			this.Textmoji13.TabEnter = true;
			this.Textmoji13.TabIndex = 33;
			this.FlowLayoutPanel5.BorderStyle = BorderStyle.FixedSingle;
			this.FlowLayoutPanel5.Controls.Add(this.CheckBox1);
			this.FlowLayoutPanel5.Controls.Add(this.CheckBox2);
			this.FlowLayoutPanel5.Controls.Add(this.Label28);
			this.FlowLayoutPanel5.Controls.Add(this.Textex4);
			this.FlowLayoutPanel5.Location = new Point(683, 259);
			this.FlowLayoutPanel5.Name = "FlowLayoutPanel5";
			this.FlowLayoutPanel5.Size = new Size(185, 71);
			this.FlowLayoutPanel5.TabIndex = 77;
			this.Label28.BackColor = Color.FromArgb(128, 255, 255);
			this.Label28.BorderStyle = BorderStyle.FixedSingle;
			this.Label28.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label28.Location = new Point(3, 44);
			this.Label28.Name = "Label28";
			this.Label28.Size = new Size(77, 24);
			this.Label28.TabIndex = 90;
			this.Label28.Text = "税理士番号";
			this.Label28.TextAlign = ContentAlignment.MiddleLeft;
			this.FlowLayoutPanel6.BorderStyle = BorderStyle.FixedSingle;
			this.FlowLayoutPanel6.Controls.Add(this.Label22);
			this.FlowLayoutPanel6.Controls.Add(this.Label21);
			this.FlowLayoutPanel6.Controls.Add(this.Label19);
			this.FlowLayoutPanel6.Controls.Add(this.Label23);
			this.FlowLayoutPanel6.Controls.Add(this.Label18);
			this.FlowLayoutPanel6.Controls.Add(this.Label17);
			this.FlowLayoutPanel6.Controls.Add(this.Label16);
			this.FlowLayoutPanel6.Controls.Add(this.Label1);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox1);
			this.FlowLayoutPanel6.Controls.Add(this.Label20);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox2);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox3);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox4);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox5);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox6);
			this.FlowLayoutPanel6.Controls.Add(this.ComboBox7);
			this.FlowLayoutPanel6.Location = new Point(394, 125);
			this.FlowLayoutPanel6.Name = "FlowLayoutPanel6";
			this.FlowLayoutPanel6.Size = new Size(574, 61);
			this.FlowLayoutPanel6.TabIndex = 78;
			this.Label22.BackColor = Color.FromArgb(128, 255, 128);
			this.Label22.BorderStyle = BorderStyle.FixedSingle;
			this.Label22.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label22.Location = new Point(3, 0);
			this.Label22.Name = "Label22";
			this.Label22.Size = new Size(70, 24);
			this.Label22.TabIndex = 93;
			this.Label22.Text = "提出区分";
			this.Label22.TextAlign = ContentAlignment.MiddleCenter;
			this.Label21.BackColor = Color.FromArgb(255, 128, 128);
			this.Label21.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label21.Location = new Point(79, 0);
			this.Label21.Name = "Label21";
			this.Label21.Size = new Size(27, 24);
			this.Label21.TabIndex = 92;
			this.Label21.Text = "媒";
			this.Label21.TextAlign = ContentAlignment.MiddleCenter;
			this.Label19.BackColor = Color.FromArgb(128, 255, 128);
			this.Label19.BorderStyle = BorderStyle.FixedSingle;
			this.Label19.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label19.Location = new Point(112, 0);
			this.Label19.Name = "Label19";
			this.Label19.Size = new Size(70, 24);
			this.Label19.TabIndex = 90;
			this.Label19.Text = "給与";
			this.Label19.TextAlign = ContentAlignment.MiddleCenter;
			this.Label23.BackColor = Color.FromArgb(128, 255, 128);
			this.Label23.BorderStyle = BorderStyle.FixedSingle;
			this.Label23.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label23.Location = new Point(188, 0);
			this.Label23.Name = "Label23";
			this.Label23.Size = new Size(62, 24);
			this.Label23.TabIndex = 86;
			this.Label23.Text = "退職";
			this.Label23.TextAlign = ContentAlignment.MiddleCenter;
			this.Label18.BackColor = Color.FromArgb(128, 255, 128);
			this.Label18.BorderStyle = BorderStyle.FixedSingle;
			this.Label18.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label18.Location = new Point(256, 0);
			this.Label18.Name = "Label18";
			this.Label18.Size = new Size(65, 24);
			this.Label18.TabIndex = 89;
			this.Label18.Text = "報酬";
			this.Label18.TextAlign = ContentAlignment.MiddleCenter;
			this.Label17.BackColor = Color.FromArgb(128, 255, 128);
			this.Label17.BorderStyle = BorderStyle.FixedSingle;
			this.Label17.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label17.Location = new Point(327, 0);
			this.Label17.Name = "Label17";
			this.Label17.Size = new Size(78, 24);
			this.Label17.TabIndex = 88;
			this.Label17.Text = "使用";
			this.Label17.TextAlign = ContentAlignment.MiddleCenter;
			this.Label16.BackColor = Color.FromArgb(128, 255, 128);
			this.Label16.BorderStyle = BorderStyle.FixedSingle;
			this.Label16.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label16.Location = new Point(411, 0);
			this.Label16.Name = "Label16";
			this.Label16.Size = new Size(75, 24);
			this.Label16.TabIndex = 87;
			this.Label16.Text = "譲受";
			this.Label16.TextAlign = ContentAlignment.MiddleCenter;
			this.Label1.BackColor = Color.FromArgb(128, 255, 128);
			this.Label1.BorderStyle = BorderStyle.FixedSingle;
			this.Label1.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label1.Location = new Point(492, 0);
			this.Label1.Name = "Label1";
			this.Label1.Size = new Size(70, 24);
			this.Label1.TabIndex = 86;
			this.Label1.Text = "斡旋";
			this.Label1.TextAlign = ContentAlignment.MiddleCenter;
			this.Label20.BackColor = Color.FromArgb(255, 128, 128);
			this.Label20.Font = new Font("ＭＳ 明朝", 9f, FontStyle.Regular, GraphicsUnit.Point, 128);
			this.Label20.Location = new Point(79, 24);
			this.Label20.Name = "Label20";
			this.Label20.Size = new Size(27, 24);
			this.Label20.TabIndex = 91;
			this.Label20.Text = "体";
			this.Label20.TextAlign = ContentAlignment.MiddleCenter;
			this.FlowLayoutPanel7.Controls.Add(this.Label2);
			this.FlowLayoutPanel7.Controls.Add(this.Textex1);
			this.FlowLayoutPanel7.Controls.Add(this.Label3);
			this.FlowLayoutPanel7.Controls.Add(this.Label5);
			this.FlowLayoutPanel7.Controls.Add(this.Textex2);
			this.FlowLayoutPanel7.Location = new Point(21, 27);
			this.FlowLayoutPanel7.Name = "FlowLayoutPanel7";
			this.FlowLayoutPanel7.Size = new Size(721, 26);
			this.FlowLayoutPanel7.TabIndex = 79;
			this.Label2.BackColor = Color.Yellow;
			this.Label2.BorderStyle = BorderStyle.FixedSingle;
			this.Label2.Font = new Font("ＭＳ 明朝", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label2.Location = new Point(3, 0);
			this.Label2.Name = "Label2";
			this.Label2.Size = new Size(62, 26);
			this.Label2.TabIndex = 83;
			this.Label2.Text = "平成";
			this.Label2.TextAlign = ContentAlignment.MiddleLeft;
			this.Label3.BackColor = Color.Yellow;
			this.Label3.BorderStyle = BorderStyle.FixedSingle;
			this.Label3.Font = new Font("ＭＳ 明朝", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label3.Location = new Point(129, 0);
			this.Label3.Name = "Label3";
			this.Label3.Size = new Size(343, 26);
			this.Label3.TabIndex = 84;
			this.Label3.Text = "年分　給与所得の源泉徴収票の法定調書合計表";
			this.Label3.TextAlign = ContentAlignment.MiddleLeft;
			this.Label5.BackColor = Color.FromArgb(128, 255, 128);
			this.Label5.BorderStyle = BorderStyle.FixedSingle;
			this.Label5.Font = new Font("ＭＳ 明朝", 9.75f, FontStyle.Bold, GraphicsUnit.Point, 128);
			this.Label5.Location = new Point(478, 0);
			this.Label5.Name = "Label5";
			this.Label5.Size = new Size(62, 23);
			this.Label5.TabIndex = 86;
			this.Label5.Text = "署番号";
			this.Label5.TextAlign = ContentAlignment.MiddleLeft;
			this.Button3.BackColor = Color.FromArgb(255, 255, 128);
			this.Button3.Location = new Point(385, 538);
			this.Button3.Name = "Button3";
			this.Button3.Size = new Size(137, 32);
			this.Button3.TabIndex = 80;
			this.Button3.Text = "保存";
			this.Button3.UseVisualStyleBackColor = false;
			this.Button4.BackColor = Color.FromArgb(192, 255, 255);
			this.Button4.Location = new Point(556, 538);
			this.Button4.Name = "Button4";
			this.Button4.Size = new Size(125, 32);
			this.Button4.TabIndex = 81;
			this.Button4.Text = "終了";
			this.Button4.UseVisualStyleBackColor = false;
			this.AutoScaleDimensions = new SizeF(6f, 12f);
			this.AutoScaleMode = AutoScaleMode.Font;
			base.ClientSize = new Size(1028, 582);
			base.Controls.Add(this.Button4);
			base.Controls.Add(this.Button3);
			base.Controls.Add(this.FlowLayoutPanel7);
			base.Controls.Add(this.FlowLayoutPanel6);
			base.Controls.Add(this.FlowLayoutPanel5);
			base.Controls.Add(this.FlowLayoutPanel4);
			base.Controls.Add(this.FlowLayoutPanel2);
			base.Controls.Add(this.FlowLayoutPanel1);
			base.Controls.Add(this.FlowLayoutPanel3);
			base.Controls.Add(this.Button2);
			base.Controls.Add(this.Button1);
			base.Name = "frmhoutei1";
			this.Text = "法定調書合計表";
			this.FlowLayoutPanel1.ResumeLayout(false);
			this.FlowLayoutPanel2.ResumeLayout(false);
			this.FlowLayoutPanel3.ResumeLayout(false);
			this.FlowLayoutPanel3.PerformLayout();
			this.FlowLayoutPanel4.ResumeLayout(false);
			this.FlowLayoutPanel5.ResumeLayout(false);
			this.FlowLayoutPanel5.PerformLayout();
			this.FlowLayoutPanel6.ResumeLayout(false);
			this.FlowLayoutPanel7.ResumeLayout(false);
			base.ResumeLayout(false);
		}

		/// <summary>
		/// Draws the form's values onto the page at fixed coordinates. Each coordinate is offset by
		/// pageleft and pagetop, so moving the whole overlay means changing those two values, while
		/// lm and tm are passed unchanged to each hyoujitext or hyoujinum call. The row argument is
		/// not read. The font size is switched with setfont before each group: 12 for the year, 8
		/// for most text, 6 for the two kana lines and 10 for the totals.
		/// </summary>
		private void printsyousai(float row, float lm, float tm, Font sfont, StringFormat sdrawformat, Graphics g)
		{
			checked
			{
				int kind = 0;
				float pageleft = 0f;
				// Every y coordinate below adds pagetop, so the overlay sits 5 units lower than
				// the raw numbers. For example, the year from Textex1 lands at (27, 26).
				float pagetop = 5f;
				NorraNex.CsmDocument csmDocument = this.CsmDocument1;
				csmDocument.setfont(ref sfont, 12, 0, 0, 0);
				// Mode 0 stays in force for all text and code output until setsuumoji(1) is called
				// before the numeric totals.
				csmDocument.setsuumoji(0, ref sdrawformat);
				string text = this.Textex1.Text;
				csmDocument.hyoujitext(27f + pageleft, 21f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				// The size drops from 12 to 8 after the year; Textmoji1 then goes at (55, 41) and
				// the two Textex office numbers to its right.
				csmDocument.setfont(ref sfont, 8, 0, 0, 0);
				text = this.Textmoji1.Text;
				csmDocument.hyoujitext(55f + pageleft, 36f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textex2.Text;
				csmDocument.hyoujitext(165f + pageleft, 25.5f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textex3.Text;
				csmDocument.hyoujitext(156f + pageleft, 34f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textmoji3.Text;
				csmDocument.hyoujitext(30f + pageleft, 41f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				csmDocument.setfont(ref sfont, 6, 0, 0, 0);
				text = this.Textmoji4.Text;
				csmDocument.hyoujitext(30f + pageleft, 49f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				csmDocument.setfont(ref sfont, 8, 0, 0, 0);
				text = this.Textmoji5.Text;
				csmDocument.hyoujitext(30f + pageleft, 54f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textex5.Text;
				// Operators.CompareString with false compares binary, so the number is skipped
				// only when the text is exactly "0". A value such as " 0" with a space, or "00",
				// would still print.
				if (Operators.CompareString(text, "0", false) != 0)
				{
					csmDocument.hyoujitext(30f + pageleft, 63f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				}
				// The two kana lines (Textmoji4 above, Textmoji6 here) print at size 6, and the
				// font returns to 8 right after each.
				csmDocument.setfont(ref sfont, 6, 0, 0, 0);
				text = this.Textmoji6.Text;
				csmDocument.hyoujitext(30f + pageleft, 67.5f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				csmDocument.setfont(ref sfont, 8, 0, 0, 0);
				text = this.Textmoji7.Text;
				csmDocument.hyoujitext(30f + pageleft, 72f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textmoji10.Text;
				csmDocument.hyoujitext(55f + pageleft, 45f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textmoji2.Text;
				// Trimmed before measuring so leading or trailing spaces do not push the text into
				// the two-line layout.
				text = Strings.Trim(text);
				// More than 6 characters splits into two lines of at most 6, at y 32 and 35
				// instead of the single-line y 33. Mid(text, 7, 6) takes only characters 7 to 12,
				// so a 9-character value prints as 6 then 3, and a 15-character value loses its
				// last 3.
				if (Strings.Len(text) > 6)
				{
					string firstLine = Strings.Mid(text, 1, 6);
					string secondLine = Strings.Mid(text, 7, 6);
					csmDocument.hyoujitext(113f + pageleft, 32f + pagetop, firstLine, kind, lm, tm, sfont, sdrawformat, 0, ref g);
					csmDocument.hyoujitext(113f + pageleft, 35f + pagetop, secondLine, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				}
				else
				{
					csmDocument.hyoujitext(113f + pageleft, 33f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				}
				// ComboBox1's index is printed as-is, because its items 1 to 4 carry codes 1 to 4.
				// Index 0 (the blank item) and -1 (nothing selected) print nothing.
				long value = (long)this.ComboBox1.SelectedIndex;
				if (value >= 1)
				{
					csmDocument.hyoujinum(110f + pageleft, 44f + pagetop, value, kind, 1, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				// Each media combo maps item index to its code, matching the items added in Load:
				// 1 to 14, 2 to 15, 3 to 16, 4 to 17, 5 to 18, 6 to 30 and 7 to 99. For example,
				// selecting index 6 prints 30. Index 0 or -1 prints nothing.
				int selectedIndex = this.ComboBox2.SelectedIndex;
				if (selectedIndex == 1)
				{
					value = 14L;
				}
				else if (selectedIndex == 2)
				{
					value = 15L;
				}
				else if (selectedIndex == 3)
				{
					value = 16L;
				}
				else if (selectedIndex == 4)
				{
					value = 17L;
				}
				else if (selectedIndex == 5)
				{
					value = 18L;
				}
				else if (selectedIndex == 6)
				{
					value = 30L;
				}
				else if (selectedIndex == 7)
				{
					value = 99L;
				}
				this.Label1.Text = Conversions.ToString(selectedIndex);
				if (selectedIndex >= 1)
				{
					csmDocument.hyoujinum(127f + pageleft, 44f + pagetop, value, kind, 2, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				// ComboBox3 to ComboBox7 repeat the same mapping with only the x position changing
				// (141, 153, 165, 176 and 190 after ComboBox2's 127). All six codes print in one
				// row at y 44.
				selectedIndex = this.ComboBox3.SelectedIndex;
				if (selectedIndex == 1)
				{
					value = 14L;
				}
				else if (selectedIndex == 2)
				{
					value = 15L;
				}
				else if (selectedIndex == 3)
				{
					value = 16L;
				}
				else if (selectedIndex == 4)
				{
					value = 17L;
				}
				else if (selectedIndex == 5)
				{
					value = 18L;
				}
				else if (selectedIndex == 6)
				{
					value = 30L;
				}
				else if (selectedIndex == 7)
				{
					value = 99L;
				}
				if (selectedIndex >= 1)
				{
					csmDocument.hyoujinum(141f + pageleft, 44f + pagetop, value, kind, 2, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				selectedIndex = this.ComboBox4.SelectedIndex;
				if (selectedIndex == 1)
				{
					value = 14L;
				}
				else if (selectedIndex == 2)
				{
					value = 15L;
				}
				else if (selectedIndex == 3)
				{
					value = 16L;
				}
				else if (selectedIndex == 4)
				{
					value = 17L;
				}
				else if (selectedIndex == 5)
				{
					value = 18L;
				}
				else if (selectedIndex == 6)
				{
					value = 30L;
				}
				else if (selectedIndex == 7)
				{
					value = 99L;
				}
				if (selectedIndex >= 1)
				{
					csmDocument.hyoujinum(153f + pageleft, 44f + pagetop, value, kind, 2, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				selectedIndex = this.ComboBox5.SelectedIndex;
				if (selectedIndex == 1)
				{
					value = 14L;
				}
				else if (selectedIndex == 2)
				{
					value = 15L;
				}
				else if (selectedIndex == 3)
				{
					value = 16L;
				}
				else if (selectedIndex == 4)
				{
					value = 17L;
				}
				else if (selectedIndex == 5)
				{
					value = 18L;
				}
				else if (selectedIndex == 6)
				{
					value = 30L;
				}
				else if (selectedIndex == 7)
				{
					value = 99L;
				}
				if (selectedIndex >= 1)
				{
					csmDocument.hyoujinum(165f + pageleft, 44f + pagetop, value, kind, 2, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				selectedIndex = this.ComboBox6.SelectedIndex;
				if (selectedIndex == 1)
				{
					value = 14L;
				}
				else if (selectedIndex == 2)
				{
					value = 15L;
				}
				else if (selectedIndex == 3)
				{
					value = 16L;
				}
				else if (selectedIndex == 4)
				{
					value = 17L;
				}
				else if (selectedIndex == 5)
				{
					value = 18L;
				}
				else if (selectedIndex == 6)
				{
					value = 30L;
				}
				else if (selectedIndex == 7)
				{
					value = 99L;
				}
				if (selectedIndex >= 1)
				{
					csmDocument.hyoujinum(176f + pageleft, 44f + pagetop, value, kind, 2, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				selectedIndex = this.ComboBox7.SelectedIndex;
				if (selectedIndex == 1)
				{
					value = 14L;
				}
				else if (selectedIndex == 2)
				{
					value = 15L;
				}
				else if (selectedIndex == 3)
				{
					value = 16L;
				}
				else if (selectedIndex == 4)
				{
					value = 17L;
				}
				else if (selectedIndex == 5)
				{
					value = 18L;
				}
				else if (selectedIndex == 6)
				{
					value = 30L;
				}
				else if (selectedIndex == 7)
				{
					value = 99L;
				}
				if (selectedIndex >= 1)
				{
					csmDocument.hyoujinum(190f + pageleft, 44f + pagetop, value, kind, 2, lm, tm, sfont, sdrawformat, 0f, ref g);
				}
				text = this.Textmoji8.Text;
				csmDocument.hyoujitext(120f + pageleft, 50f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textmoji9.Text;
				csmDocument.hyoujitext(120f + pageleft, 54f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				// Each ticked box prints a circle mark at its own x position (185 or 190) on the
				// same row; an unticked box leaves the spot blank.
				if (this.CheckBox1.Checked)
				{
					text = "○";
					csmDocument.hyoujitext(185f + pageleft, 62f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				}
				if (this.CheckBox2.Checked)
				{
					text = "○";
					csmDocument.hyoujitext(190f + pageleft, 62f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				}
				text = this.Textmoji12.Text;
				csmDocument.hyoujitext(120f + pageleft, 69f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				text = this.Textmoji13.Text;
				csmDocument.hyoujitext(117f + pageleft, 73f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				// Textex4 is printed through hyoujitext as text, not as a number, so its digits
				// appear exactly as typed.
				text = this.Textex4.Text;
				csmDocument.hyoujitext(175f + pageleft, 72f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
				// From here the totals print as numbers at size 10. Each Value is converted with
				// Conversions.ToLong, which throws InvalidCastException if a box holds empty or
				// non-numeric text, and printing of the page stops there.
				csmDocument.setsuumoji(1, ref sdrawformat);
				csmDocument.setfont(ref sfont, 10, 0, 0, 0);
				// Counts go in columns x 50 and 74. The houteikingaku totals (Textex8, Textex13)
				// and Textex10 go in column x 135. The houteigensen totals (Textex9, Textex11) and
				// Textex14 go in column x 189. The rows are y 86, 93 or 95, and 98, before pagetop
				// is added.
				value = Conversions.ToLong(this.Textex6.Value);
				csmDocument.hyoujinum(50f + pageleft, 86f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex12.Value);
				csmDocument.hyoujinum(50f + pageleft, 98f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex7.Value);
				csmDocument.hyoujinum(74f + pageleft, 86f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex8.Value);
				csmDocument.hyoujinum(135f + pageleft, 86f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex10.Value);
				csmDocument.hyoujinum(135f + pageleft, 93f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex13.Value);
				csmDocument.hyoujinum(135f + pageleft, 98f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex9.Value);
				csmDocument.hyoujinum(189f + pageleft, 86f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex14.Value);
				csmDocument.hyoujinum(189f + pageleft, 95f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				value = Conversions.ToLong(this.Textex11.Value);
				csmDocument.hyoujinum(189f + pageleft, 98f + pagetop, value, kind, 12, lm, tm, sfont, sdrawformat, 0f, ref g);
				csmDocument.setfont(ref sfont, 8, 0, 0, 0);
				// When the Textex12 count is zero, the phrase meaning "none applicable" is
				// printed. Otherwise an empty string is drawn at the same spot.
				if (Conversions.ToDouble(this.Textex12.Value) == 0.0)
				{
					text = "該当なし";
				}
				else
				{
					text = "";
				}
				csmDocument.hyoujitext(100f + pageleft, 110f + pagetop, text, kind, lm, tm, sfont, sdrawformat, 0, ref g);
			}
		}

		/// <summary>
		/// Moves data between the form and the shared modules according to a. Case 0 totals every
		/// employee and fills the summary boxes, case 1 loads the saved company details into the
		/// controls, and case 2 copies the controls back into houteinyusen.houteikaisha and saves
		/// them. Cases 1 and 2 touch the same fields in mirror order, so a new field must be added
		/// to both. Any other value of a does nothing.
		/// </summary>
		private void okikae(int a)
		{
			checked
			{
				switch (a)
				{
				case 0:
				{
					// With maxsha below 1 the loop is skipped, but the boxes below are still
					// filled from whatever the houteinyusen arrays already hold.
					if (datateigi.kaidata.maxsha >= 1)
					{
						int maxsha = datateigi.kaidata.maxsha;
						// The loop adds to the houteinyusen counters and totals without clearing
						// them first, so its results build on whatever they hold when the loop
						// starts.
						for (int i = 1; i <= maxsha; i++)
						{
							// Per employee the order is fixed: reset with datashoki(10), select
							// employee i through sentakushano, then run namaenyusen(2) and
							// datanyusen(26). The nentyoudata and kojindata fields tested below
							// are read only after these calls.
							datateigi.datashoki(10);
							datateigi.sentakushano = i;
							namaefile.namaenyusen(2);
							nyusen.datanyusen(26);
							if (datateigi.nentyoudata.nentyouku != 1)
							{
								houteinyusen.houteigenbonyusen(0);
							}
							// Only employees whose kyukei is at least 1 are counted. A smaller
							// amount adds nothing to any count or total.
							if (datateigi.nentyoudata.kyukei >= decimal.One)
							{
								houteinyusen.ninzuu[1] = houteinyusen.ninzuu[1] + 1;
								int overLimit;
								// The over-limit threshold depends on shayaku: values 1, 2 and 3
								// use 1,500,000 and every other value uses 5,000,000, and the
								// amount must exceed the threshold, not equal it. For example, a
								// kyukei of 2,000,000 is over the limit with shayaku 2 but not
								// with shayaku 0, and exactly 1,500,000 with shayaku 1 is not
								// over.
								switch (datateigi.kojindata.shayaku)
								{
								case 1:
								case 2:
								case 3:
									if (datateigi.nentyoudata.kyukei > new decimal(1500000L))
									{
										overLimit = 1;
									}
									else
									{
										overLimit = 0;
									}
									break;
								default:
									if (datateigi.nentyoudata.kyukei > new decimal(5000000L))
									{
										overLimit = 1;
									}
									else
									{
										overLimit = 0;
									}
									break;
								}
								// ninzuu[4] counts the counted employees whose sasihikinenzei is
								// exactly zero.
								if (datateigi.nentyoudata.sasihikinenzei == decimal.Zero)
								{
									houteinyusen.ninzuu[4] = houteinyusen.ninzuu[4] + 1;
								}
								// nyukakunin is cleared before datanyusen(31), so a 1 left over
								// from the previous employee cannot trigger the subtraction below
								// for someone whose load did not set it.
								datateigi.zenshokudata.nyukakunin = 0;
								nyusen.datanyusen(31);
								// For an employee with nentyouku 1 whose zenshokudata load set
								// nyukakunin to 1, that record's kazei and gensen are taken off
								// the index 1 totals before this employee's own kyukei and
								// sasihikinenzei are added. The & operator evaluates both sides.
								if (datateigi.nentyoudata.nentyouku == 1 & datateigi.zenshokudata.nyukakunin == 1)
								{
									// Totals are kept as long and pass through decimal.
									// Convert.ToInt64 rounds any fraction to the nearest whole
									// number, with ties to even, and throws OverflowException if
									// the result leaves the long range.
									houteinyusen.houteikingaku[1] = Convert.ToInt64(decimal.Subtract(new decimal(houteinyusen.houteikingaku[1]), datateigi.zenshokudata.kazei));
									houteinyusen.houteigensen[1] = Convert.ToInt64(decimal.Subtract(new decimal(houteinyusen.houteigensen[1]), datateigi.zenshokudata.gensen));
								}
								houteinyusen.houteikingaku[1] = Convert.ToInt64(decimal.Add(new decimal(houteinyusen.houteikingaku[1]), datateigi.nentyoudata.kyukei));
								houteinyusen.houteigensen[1] = Convert.ToInt64(decimal.Add(new decimal(houteinyusen.houteigensen[1]), datateigi.nentyoudata.sasihikinenzei));
								// Over-limit employees are counted again in ninzuu[2], and their
								// kyukei and sasihikinenzei also go into index 3. Index 3
								// therefore holds only the over-limit part, while index 1 holds
								// everyone, and the zenshokudata subtraction touches only index 1.
								if (overLimit == 1)
								{
									houteinyusen.ninzuu[2] = houteinyusen.ninzuu[2] + 1;
									houteinyusen.houteikingaku[3] = Convert.ToInt64(decimal.Add(new decimal(houteinyusen.houteikingaku[3]), datateigi.nentyoudata.kyukei));
									houteinyusen.houteigensen[3] = Convert.ToInt64(decimal.Add(new decimal(houteinyusen.houteigensen[3]), datateigi.nentyoudata.sasihikinenzei));
								}
							}
						}
					}
					// The results are copied into the boxes. ninzuu[1], [4] and [2] go to Textex6,
					// Textex7 and Textex12; houteikingaku and houteigensen index 1 go to Textex8
					// and Textex9, and index 3 goes to Textex13 and Textex11. printsyousai later
					// reads these boxes, not the arrays.
					this.Textex6.Text = Conversions.ToString(houteinyusen.ninzuu[1]);
					this.Textex7.Text = Conversions.ToString(houteinyusen.ninzuu[4]);
					this.Textex12.Text = Conversions.ToString(houteinyusen.ninzuu[2]);
					this.Textex8.Text = Conversions.ToString(houteinyusen.houteikingaku[1]);
					this.Textex9.Text = Conversions.ToString(houteinyusen.houteigensen[1]);
					this.Textex13.Text = Conversions.ToString(houteinyusen.houteikingaku[3]);
					this.Textex11.Text = Conversions.ToString(houteinyusen.houteigensen[3]);
					this.Textex1.Text = datateigi.kaidata.nen;
					this.Textex2.Text = datateigi.kaidata.zeimushoban;
					this.Textex3.Text = datateigi.kaidata.zeimushoseiriban;
					this.Textmoji1.Text = datateigi.kaidata.zeimushomei;
					// The two address parts are trimmed and joined with no separator.
					this.Textmoji3.Text = Strings.Trim(datateigi.kaidata.tokoro1) + Strings.Trim(datateigi.kaidata.tokoro2);
					this.Textmoji5.Text = datateigi.kaidata.shogo;
					// Conversion.Str puts a leading space before a non-negative number, so Trim
					// removes it before display.
					this.Textex5.Text = Strings.Trim(Conversion.Str(datateigi.kaidata.mynumber));
					this.Textmoji10.Text = datateigi.kaidata.denwa;
					// The three boxes next to the tax-accountant labels start with fixed literal
					// text; okikae(1) overwrites them from the saved record.
					this.Textmoji12.Text = "山田　太郎";
					this.Textmoji13.Text = "03-1234-5678";
					this.Textex4.Text = "123456";
					break;
				}
				case 1:
					// houteigenbonyusen(1) is called first, so the houteikaisha fields below are
					// read after it has run. Setting SelectedIndex beyond a combo's item count
					// throws ArgumentOutOfRangeException. The stored values must therefore stay
					// within -1 to 4 for ComboBox1 and -1 to 7 for the others, and this case works
					// only after Load has added the items.
					houteinyusen.houteigenbonyusen(1);
					this.Textmoji4.Text = houteinyusen.houteikaisha.kanashogo;
					this.Textmoji6.Text = houteinyusen.houteikaisha.kanadaihyou;
					// Replaces the number put into Textex5 by okikae(0) with the saved
					// houjinbangou.
					this.Textex5.Text = Conversions.ToString(houteinyusen.houteikaisha.houjinbangou);
					this.Textmoji7.Text = houteinyusen.houteikaisha.daihyou;
					this.Textmoji2.Text = houteinyusen.houteikaisha.gyousyu;
					this.ComboBox1.SelectedIndex = houteinyusen.houteikaisha.teisyutukubun;
					this.ComboBox2.SelectedIndex = houteinyusen.houteikaisha.teisyutubaitai1;
					this.ComboBox3.SelectedIndex = houteinyusen.houteikaisha.teisyutubaitai2;
					this.ComboBox4.SelectedIndex = houteinyusen.houteikaisha.teisyutubaitai3;
					this.ComboBox5.SelectedIndex = houteinyusen.houteikaisha.teisyutubaitai4;
					this.ComboBox6.SelectedIndex = houteinyusen.houteikaisha.teisyutubaitai5;
					this.ComboBox7.SelectedIndex = houteinyusen.houteikaisha.teisyutubaitai6;
					this.Textmoji8.Text = houteinyusen.houteikaisha.kanasekininsya;
					this.Textmoji9.Text = houteinyusen.houteikaisha.sekininsya;
					// A flag counts as checked when it is nonzero, so both the -1 written by
					// okikae(2) and a stored 1 tick the box.
					this.CheckBox1.Checked = (houteinyusen.houteikaisha.ikkatuumu != 0);
					this.CheckBox2.Checked = (houteinyusen.houteikaisha.soufuyouhi != 0);
					this.Textmoji12.Text = houteinyusen.houteikaisha.zeirismei;
					this.Textmoji13.Text = houteinyusen.houteikaisha.zeirisi_denwa;
					this.Textex4.Text = houteinyusen.houteikaisha.zeirisi_bangou;
					break;
				case 2:
					// Only the company fields listed here are saved. Values that okikae(0) fills
					// from kaidata, such as the address, firm name and office numbers, are not
					// written back.
					houteinyusen.houteikaisha.kanashogo = this.Textmoji4.Text;
					houteinyusen.houteikaisha.kanadaihyou = this.Textmoji6.Text;
					// Textex5.Value goes through Conversions.ToLong, which throws
					// InvalidCastException if the box does not hold a number. In that case the two
					// fields above are already updated and nothing is saved.
					houteinyusen.houteikaisha.houjinbangou = Conversions.ToLong(this.Textex5.Value);
					houteinyusen.houteikaisha.daihyou = this.Textmoji7.Text;
					houteinyusen.houteikaisha.gyousyu = this.Textmoji2.Text;
					// Selected indexes are stored, not the printed codes. okikae(1) restores the
					// index, and printsyousai maps it to its code at print time. A combo with
					// nothing selected stores -1.
					houteinyusen.houteikaisha.teisyutukubun = this.ComboBox1.SelectedIndex;
					houteinyusen.houteikaisha.teisyutubaitai1 = this.ComboBox2.SelectedIndex;
					houteinyusen.houteikaisha.teisyutubaitai2 = this.ComboBox3.SelectedIndex;
					houteinyusen.houteikaisha.teisyutubaitai3 = this.ComboBox4.SelectedIndex;
					houteinyusen.houteikaisha.teisyutubaitai4 = this.ComboBox5.SelectedIndex;
					houteinyusen.houteikaisha.teisyutubaitai5 = this.ComboBox6.SelectedIndex;
					houteinyusen.houteikaisha.teisyutubaitai6 = this.ComboBox7.SelectedIndex;
					houteinyusen.houteikaisha.kanasekininsya = this.Textmoji8.Text;
					houteinyusen.houteikaisha.sekininsya = this.Textmoji9.Text;
					// A ticked box is stored as -1 and an unticked one as 0, following the Visual
					// Basic value for True. Readers only test for nonzero.
					houteinyusen.houteikaisha.ikkatuumu = -(this.CheckBox1.Checked ? 1 : 0);
					houteinyusen.houteikaisha.soufuyouhi = -(this.CheckBox2.Checked ? 1 : 0);
					houteinyusen.houteikaisha.zeirismei = this.Textmoji12.Text;
					houteinyusen.houteikaisha.zeirisi_denwa = this.Textmoji13.Text;
					houteinyusen.houteikaisha.zeirisi_bangou = this.Textex4.Text;
					// The record is saved only after every field has been copied, through
					// houteigenbonyusen(2).
					houteinyusen.houteigenbonyusen(2);
					break;
				}
			}
		}

		/// <summary>
		/// Startup order: exit if another copy is running, scale the layout to the maximized
		/// window, load the shared data, total the employees through okikae(0), then fill the combo
		/// boxes. The items must exist before any okikae(1) call sets SelectedIndex; okikae(0) does
		/// not touch the combos, so adding them last still works.
		/// </summary>
		[MethodImpl(MethodImplOptions.NoInlining | MethodImplOptions.NoOptimization)]
		private void frmhoutei1_Load(object sender, EventArgs e)
		{
			Process[] processesByName = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName);
			// UBound of dimension 1 is the highest index, so a value above 0 means at least two
			// processes share this name, this one included. In that case the form closes and the
			// application ends.
			if (Information.UBound(processesByName, 1) > 0)
			{
				this.Close();
				base.Dispose();
				ProjectData.EndApp();
			}
			// Client size is read before and after maximizing, and both sizes go to kakudai so it
			// can scale the controls from the designed 1028 by 582 layout to the maximized one.
			Size clientSize = base.ClientSize;
			datateigi.maeheight = clientSize.Height;
			datateigi.maewidth = clientSize.Width;
			base.WindowState = FormWindowState.Maximized;
			Size clientSize2 = base.ClientSize;
			datateigi.goheight = clientSize2.Height;
			datateigi.gowidth = clientSize2.Width;
			base.Height = datateigi.goheight;
			base.Width = datateigi.gowidth;
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0f);
			// okikae(0) runs only after these loads because it reads kaidata and adds to the
			// houteinyusen arrays that houteidata(0) works with.
			datateigi.drvkakunin();
			datateigi.ansyounyusen(1);
			nyusen.datanyusen(0);
			datateigi.kaidatanyusen(1);
			houteinyusen.houteidata(0);
			this.okikae(0);
			// Item order defines the stored values. ComboBox1 index n means code n, and in the six
			// media boxes indexes 1 to 7 map to codes 14, 15, 16, 17, 18, 30 and 99 in
			// printsyousai. Reordering or inserting items changes both the saved and the printed
			// codes, and index 0 is a blank item that prints nothing.
			this.ComboBox1.Items.Add("");
			this.ComboBox1.Items.Add("新規＝1");
			this.ComboBox1.Items.Add("追加＝2");
			this.ComboBox1.Items.Add("訂正＝3");
			this.ComboBox1.Items.Add("無効＝4");
			// ComboBox2 to ComboBox7 receive identical lists, and printsyousai spells out the
			// index-to-code mapping once per box, so all six lists and all six mappings must stay
			// in step.
			this.ComboBox2.Items.Add("");
			this.ComboBox2.Items.Add("電子＝14");
			this.ComboBox2.Items.Add("ＦＤ＝15");
			this.ComboBox2.Items.Add("ＭＯ＝16");
			this.ComboBox2.Items.Add("ＣＤ＝17");
			this.ComboBox2.Items.Add("ＤＶＤ＝18");
			this.ComboBox2.Items.Add("書面＝30");
			this.ComboBox2.Items.Add("その他＝99");
			this.ComboBox3.Items.Add("");
			this.ComboBox3.Items.Add("電子＝14");
			this.ComboBox3.Items.Add("ＦＤ＝15");
			this.ComboBox3.Items.Add("ＭＯ＝16");
			this.ComboBox3.Items.Add("ＣＤ＝17");
			this.ComboBox3.Items.Add("ＤＶＤ＝18");
			this.ComboBox3.Items.Add("書面＝30");
			this.ComboBox3.Items.Add("その他＝99");
			this.ComboBox4.Items.Add("");
			this.ComboBox4.Items.Add("電子＝14");
			this.ComboBox4.Items.Add("ＦＤ＝15");
			this.ComboBox4.Items.Add("ＭＯ＝16");
			this.ComboBox4.Items.Add("ＣＤ＝17");
			this.ComboBox4.Items.Add("ＤＶＤ＝18");
			this.ComboBox4.Items.Add("書面＝30");
			this.ComboBox4.Items.Add("その他＝99");
			this.ComboBox5.Items.Add("");
			this.ComboBox5.Items.Add("電子＝14");
			this.ComboBox5.Items.Add("ＦＤ＝15");
			this.ComboBox5.Items.Add("ＭＯ＝16");
			this.ComboBox5.Items.Add("ＣＤ＝17");
			this.ComboBox5.Items.Add("ＤＶＤ＝18");
			this.ComboBox5.Items.Add("書面＝30");
			this.ComboBox5.Items.Add("その他＝99");
			this.ComboBox6.Items.Add("");
			this.ComboBox6.Items.Add("電子＝14");
			this.ComboBox6.Items.Add("ＦＤ＝15");
			this.ComboBox6.Items.Add("ＭＯ＝16");
			this.ComboBox6.Items.Add("ＣＤ＝17");
			this.ComboBox6.Items.Add("ＤＶＤ＝18");
			this.ComboBox6.Items.Add("書面＝30");
			this.ComboBox6.Items.Add("その他＝99");
			this.ComboBox7.Items.Add("");
			this.ComboBox7.Items.Add("電子＝14");
			this.ComboBox7.Items.Add("ＦＤ＝15");
			this.ComboBox7.Items.Add("ＭＯ＝16");
			this.ComboBox7.Items.Add("ＣＤ＝17");
			this.ComboBox7.Items.Add("ＤＶＤ＝18");
			this.ComboBox7.Items.Add("書面＝30");
			this.ComboBox7.Items.Add("その他＝99");
		}

		/// <summary>
		/// Handles CsmDocument1's single page. It takes the one-time printShano copy, sets up
		/// margins and the base font, draws the bitmap background, overlays the values through
		/// printsyousai, and reports that no more pages follow.
		/// </summary>
		private void CsmDocument1_PrintPage(object sender, PrintPageEventArgs e)
		{
			float leftmargin = 0f;
			float row = 0f;
			float topmargin = 0f;
			bool lockTaken = false;
			try
			{
				// The lock on printShanoInit makes the capture happen only once even if two prints
				// start together. If the capture is re-entered while State is 2,
				// IncompleteInitialization is thrown. The finally block always sets State to 1 and
				// releases the lock only if it was taken.
				Monitor.Enter(this.printShanoInit, ref lockTaken);
				if (this.printShanoInit.State == 0)
				{
					this.printShanoInit.State = 2;
					this.printShano = datateigi.shano1;
				}
				else if (this.printShanoInit.State == 2)
				{
					throw new IncompleteInitialization();
				}
			}
			finally
			{
				this.printShanoInit.State = 1;
				if (lockTaken)
				{
					Monitor.Exit(this.printShanoInit);
				}
			}
			Graphics graphics = e.Graphics;
			StringFormat stringFormat = new StringFormat();
			int fontSize = 8;
			Font font = new Font("ＭＳ Ｐ明朝", (float)fontSize, FontStyle.Regular);
			int stily = 0;
			int nopitch = 0;
			int prpitch = 0;
			// kihonsettei receives leftmargin and topmargin by ref, and whatever it leaves in them
			// is what printsyousai gets as lm and tm.
			this.CsmDocument1.kihonsettei(ref leftmargin, ref topmargin, ref graphics);
			this.CsmDocument1.setfont(ref font, fontSize, stily, nopitch, prpitch);
			// The background is loaded by a relative path, so it is looked up in the current
			// working directory. Image.FromFile throws FileNotFoundException when the file is
			// absent, and that exception leaves this handler before anything is overlaid.
			Image image = Image.FromFile("法定調書合計表.bmp");
			// The image is drawn at (-5, -5) before any text, so the overlay prints on top of it.
			graphics.DrawImage(image, -5, -5);
			this.printsyousai(row, leftmargin, topmargin, font, stringFormat, graphics);
			// Always one page: HasMorePages is false, so the document finishes after this call.
			e.HasMorePages = false;
			// The string format, image and font are created in this handler and released once the
			// page is drawn.
			stringFormat.Dispose();
			image.Dispose();
			font.Dispose();
			graphics.Dispose();
		}

		private void Button1_Click(object sender, EventArgs e)
		{
			// A fresh PrinterSettings each time makes the dialog open on the default printer
			// rather than on the last choice. Only an OK result prints.
			this.PrintDialog1.PrinterSettings = new PrinterSettings();
			if (this.PrintDialog1.ShowDialog() == DialogResult.OK)
			{
				this.CsmDocument1.PrinterSettings = this.PrintDialog1.PrinterSettings;
				// Portrait orientation is forced before Print raises PrintPage.
				this.CsmDocument1.DefaultPageSettings.Landscape = false;
				this.CsmDocument1.Print();
			}
		}

		private void Button2_Click(object sender, EventArgs e)
		{
			// Loads the saved company details over the current controls, so unsaved edits in those
			// fields are replaced.
			this.okikae(1);
		}

		private void Button3_Click(object sender, EventArgs e)
		{
			// Saves the company fields; the count and total boxes are not part of the saved
			// record.
			this.okikae(2);
		}

		private void Button4_Click(object sender, EventArgs e)
		{
			// Closes and disposes the form. Unlike the duplicate-instance path in Load, it does
			// not call EndApp.
			this.Close();
			base.Dispose();
		}
	}
}
