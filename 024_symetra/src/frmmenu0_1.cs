/*
 * Runs a salary-calculation menu that starts a separate executable for each task. On load it
 * closes itself if another process with the same name is running. It then records the client size
 * before and after maximizing in the shared datateigi fields and passes both sizes to
 * datateigi.kakudai. Buttons 1 through 10 share one click handler, which picks an executable name
 * by the button's Name and launches it from the folder in datateigi.Dname. Button11 closes the
 * form.
 */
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
			// Finds the name of the running executable's process so other copies of it can be
			// counted.
			Process[] AllProcesses;
			Size cltsize;
			string myProcess;
			myProcess = Process.GetCurrentProcess().ProcessName;

			AllProcesses = Process.GetProcessesByName(myProcess);
			// GetProcessesByName includes this process, so UBound above 0 means at least two
			// matches. For example, one earlier copy plus this one gives an array of length 2 and
			// UBound 1, which closes this form.
			if (Information.UBound(AllProcesses, 1) > 0)
			{

				Close();
				Dispose();
			}
			// The designed client size must be captured before maximizing, because ClientSize
			// changes once WindowState is set.
			cltsize = ClientSize;
			datateigi.maeheight = cltsize.Height;
			datateigi.maewidth = cltsize.Width;

			WindowState = FormWindowState.Maximized;

			// Re-reads ClientSize after maximizing to get the target size.
			cltsize = ClientSize;
			datateigi.goheight = cltsize.Height;
			datateigi.gowidth = cltsize.Width;

			Height = datateigi.goheight;
			Width = datateigi.gowidth;
			// Passes the designed and maximized sizes to datateigi.kakudai, with 0f as the last
			// argument.
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0f);
		}

		/// <summary>
		/// Restores LemonChiffon, the designer's background colour, on the button that lost focus,
		/// matching the button by its Name. The Button1 to Button10 setters attach this handler,
		/// the focus handler below and the shared click handler to their buttons.
		/// </summary>
		private void Button1_LostFocus(object sender, System.EventArgs e)
		{
			Button button = default(Button);
			button = (Button)sender;
			if (Operators.CompareString(button.Name, "Button1", false) == 0)
			{
				Button1.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button2", false) == 0)
			{
				Button2.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button3", false) == 0)
			{
				Button3.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button4", false) == 0)
			{
				Button4.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button5", false) == 0)
			{
				Button5.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button6", false) == 0)
			{
				Button6.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button7", false) == 0)
			{
				Button7.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button8", false) == 0)
			{
				Button8.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button9", false) == 0)
			{
				Button9.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button10", false) == 0)
			{
				Button10.BackColor = Color.LemonChiffon;
			}
			else if (Operators.CompareString(button.Name, "Button11", false) == 0)
			{
				Button11.BackColor = Color.LemonChiffon;
			}
		}

		/// <summary>
		/// Paints the focused button red so the current choice stands out when moving between
		/// buttons with the arrow keys.
		/// </summary>
		private void Button1_GotFocus(object sender, System.EventArgs e)
		{
			Button button = default(Button);
			button = (Button)sender;
			if (Operators.CompareString(button.Name, "Button1", false) == 0)
			{
				Button1.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button2", false) == 0)
			{
				Button2.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button3", false) == 0)
			{
				Button3.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button4", false) == 0)
			{
				Button4.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button5", false) == 0)
			{
				Button5.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button6", false) == 0)
			{
				Button6.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button7", false) == 0)
			{
				Button7.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button8", false) == 0)
			{
				Button8.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button9", false) == 0)
			{
				Button9.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button10", false) == 0)
			{
				Button10.BackColor = Color.Red;
			}
			else if (Operators.CompareString(button.Name, "Button11", false) == 0)
			{
				Button11.BackColor = Color.Red;
			}
		}

		/// <summary>
		/// Picks an executable name by the Name of the clicked button. datateigi.Dname is joined by
		/// plain concatenation, so it must already end with any path separator.
		/// </summary>
		private void Button1_Click(object sender, System.EventArgs e)
		{
			Button button = default(Button);
			int nRet;

			string exPath = "";
			button = (Button)sender;
			if (Operators.CompareString(button.Name, "Button1", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyuumei.exe";
			}
			else if (Operators.CompareString(button.Name, "Button2", false) == 0)
			{
				exPath = datateigi.Dname + "Bprnkyumei.exe";
			}
			else if (Operators.CompareString(button.Name, "Button3", false) == 0)
			{
				exPath = datateigi.Dname + "Bkisonyu.exe";
			}
			else if (Operators.CompareString(button.Name, "Button4", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyuprniti.exe";
			}
			else if (Operators.CompareString(button.Name, "Button5", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyukoumoku.exe";
			}
			else if (Operators.CompareString(button.Name, "Button6", false) == 0)
			{
				exPath = datateigi.Dname + "Bkyudenkamoku.exe";
			}
			else if (Operators.CompareString(button.Name, "Button7", false) == 0)
			{
				exPath = datateigi.Dname + "Bprnkden.exe";
			}
			else if (Operators.CompareString(button.Name, "Button8", false) == 0)
			{
				exPath = datateigi.Dname + "Bprnkiso.exe";
			}
			else if (Operators.CompareString(button.Name, "Button9", false) == 0)
			{
				exPath = datateigi.Dname + "Akodehen.exe";
			}
			else if (Operators.CompareString(button.Name, "Button10", false) == 0)
			{
				exPath = datateigi.Dname + "BmyNumtouroku.exe";
			}
			// Shell with Wait set to false starts the program and returns without waiting for it.
			// Only FileNotFoundException is caught here and reported in a message box.
			try
			{
				nRet = Interaction.Shell(exPath, AppWinStyle.NormalFocus, false);
			}
			catch (System.IO.FileNotFoundException ex1)
			{
				ProjectData.SetProjectError(ex1);
				MessageBox.Show("起動ができません。", "エラー");
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Closes and disposes only this menu; any programs it started are separate processes.
		/// </summary>
		private void Button11_Click(object sender, System.EventArgs e)
		{
			Close();
			Dispose();
		}
	}
}
#pragma warning restore CS0108
