using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Drawing;
using System.Diagnostics;
using System.Windows.Forms;

namespace symetra
{
	public partial class frmmenu0_1 : Form
	{
		public frmmenu0_1()
		{
			Load += new System.EventHandler(frmmenu0_1_Load);
			InitializeComponent();
		}

		private void frmmenu0_1_Load(object sender, System.EventArgs e)
		{
			Process[] AllProcesses;
			Size werte;
			string myProcess;
			myProcess = Process.GetCurrentProcess().ProcessName;

			AllProcesses = Process.GetProcessesByName(myProcess);
			if (Information.UBound(AllProcesses, 1) > 0)
			{

				Close();
				Dispose();
			}
			werte = ClientSize;
			datateigi.maeheight = werte.Height;
			datateigi.maewidth = werte.Width;

			WindowState = FormWindowState.Maximized;

			werte = ClientSize;
			datateigi.goheight = werte.Height;
			datateigi.gowidth = werte.Width;

			Height = datateigi.goheight;
			Width = datateigi.gowidth;
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0f);
		}

		private void Button1_LostFocus(object sender, System.EventArgs e)
		{
			Button cno = default(Button);
			cno = (Button)sender;
			if (Operators.CompareString(cno.Name, "Button1", false) == 0)
			{
				Button1.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button2", false) == 0)
			{
				Button2.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button3", false) == 0)
			{
				Button3.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button4", false) == 0)
			{
				Button4.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button5", false) == 0)
			{
				Button5.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button6", false) == 0)
			{
				Button6.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button7", false) == 0)
			{
				Button7.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button8", false) == 0)
			{
				Button8.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button9", false) == 0)
			{
				Button9.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button10", false) == 0)
			{
				Button10.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(cno.Name, "Button11", false) == 0)
			{
				Button11.BackColor = Color.LemonChiffon;
			}
		}

		private void Button1_GotFocus(object sender, System.EventArgs e)
		{
			Button cno = default(Button);
			cno = (Button)sender;
			if (Operators.CompareString(cno.Name, "Button1", false) == 0)
			{
				Button1.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button2", false) == 0)
			{
				Button2.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button3", false) == 0)
			{
				Button3.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button4", false) == 0)
			{
				Button4.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button5", false) == 0)
			{
				Button5.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button6", false) == 0)
			{
				Button6.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button7", false) == 0)
			{
				Button7.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button8", false) == 0)
			{
				Button8.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button9", false) == 0)
			{
				Button9.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button10", false) == 0)
			{
				Button10.BackColor = Color.Red;
			}
			else if (Operators.CompareString(cno.Name, "Button11", false) == 0)
			{
				Button11.BackColor = Color.Red;
			}
		}

		private void Button1_Click(object sender, System.EventArgs e)
		{
			Button cno = default(Button);
			int nRet;

			string exPath = "";
			System.IO.FileNotFoundException ex;
			cno = (Button)sender;
			if (Operators.CompareString(cno.Name, "Button1", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyuumei.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button2", false) == 0)
			{
				exPath = datateigi.Dname + "Bprnkyumei.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button3", false) == 0)
			{
				exPath = datateigi.Dname + "Bkisonyu.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button4", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyuprniti.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button5", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyukoumoku.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button6", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyudenkamoku.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button7", false) == 0)
			{
				exPath = datateigi.Dname + "Bprnkden.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button8", false) == 0)
			{
				exPath = datateigi.Dname + "Bprnkiso.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button9", false) == 0)
			{
				exPath = datateigi.Dname + "Akodehen.exe";
			}
			else if (Operators.CompareString(cno.Name, "Button10", false) == 0)
			{
				exPath = datateigi.Dname + "BmyNumtouroku.exe";
			}
			try
			{
				nRet = Interaction.Shell(exPath, AppWinStyle.NormalFocus, false);
			}
			catch (System.IO.FileNotFoundException ex1)
			{
				ProjectData.SetProjectError(ex1);
				ex = ex1;
				MessageBox.Show("起動ができません。", "エラー");
				ProjectData.ClearProjectError();
			}
		}

		private void Button11_Click(object sender, System.EventArgs e)
		{
			Close();
			Dispose();
		}
	}
}
#pragma warning restore CS0108
