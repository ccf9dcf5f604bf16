/*
 * Menu form that starts separate payroll programs. Each of Button1 to Button9 runs one executable
 * from the folder prefix in datateigi.Dname, and Button10 closes the form. All ten buttons share
 * one GotFocus and one LostFocus handler, so the focused button shows red and the others stay
 * LemonChiffon. On load the form exits if another process of the same name is running. Otherwise
 * it maximizes and calls datateigi.kakudai, passing the shared datateigi size fields, to rescale
 * the controls.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
namespace symetra
{
	public partial class frmmenu0_4 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Only Button10 uses this handler. It closes the form and then disposes it.
		/// </summary>
		private void Button10_Click(object sender, System.EventArgs e)
		{
			this.Close();
			this.Dispose();
		}

		private void frmmenu0_4_Load(object sender, System.EventArgs e)
		{
			//多重起動は出来ない
			Process[] localAll = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName);
			// UBound with dimension 1 is the last index of the array, so it is above 0 only when
			// two or more processes share this name, this one included. For example, two running
			// instances give length 2 and UBound 1, so the new form closes and returns before any
			// resizing.
			if (Information.UBound(localAll, 1) > 0) {
				this.Close();
				this.Dispose();
				return;
			}

			//画面の退避
			datateigi.maeheight = this.ClientSize.Height;
			datateigi.maewidth = this.ClientSize.Width;
			// The design-time client size, for example 671x387, has to be saved before this line,
			// because maximizing changes ClientSize.
			this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
			// After maximizing, ClientSize holds the new size. Together with the saved size, it
			// lets kakudai scale every control from the old dimensions to the new ones.
			datateigi.goheight = this.ClientSize.Height;
			datateigi.gowidth = this.ClientSize.Width;
			this.Height = datateigi.goheight;
			this.Width = datateigi.gowidth;
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0f);
		}

		/// <summary>
		/// The button is found by its Name, not by reference. A button whose Name matches none of
		/// the strings keeps its red highlight.
		/// </summary>
		private void Button1_LostFocus(System.Object sender, System.EventArgs e)
		{
			System.Windows.Forms.Button obj = (System.Windows.Forms.Button)sender;
			string Index = obj.Name;

			if (Operators.CompareString(Index, "Button1", false) == 0) {
				Button1.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button2", false) == 0) {
				Button2.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button3", false) == 0) {
				Button3.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button4", false) == 0) {
				Button4.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button5", false) == 0) {
				Button5.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button6", false) == 0) {
				Button6.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button7", false) == 0) {
				Button7.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button8", false) == 0) {
				Button8.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button9", false) == 0) {
				Button9.BackColor = System.Drawing.Color.LemonChiffon;
			} else if (Operators.CompareString(Index, "Button10", false) == 0) {
				Button10.BackColor = System.Drawing.Color.LemonChiffon;
			}
		}

		/// <summary>
		/// Marks the focused button red, so the user can see which button arrow-key movement and
		/// ENTER will select.
		/// </summary>
		private void Button1_GotFocus(System.Object sender, System.EventArgs e)
		{
			System.Windows.Forms.Button obj = (System.Windows.Forms.Button)sender;
			string Index = obj.Name;
			if (Operators.CompareString(Index, "Button1", false) == 0) {
				Button1.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button2", false) == 0) {
				Button2.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button3", false) == 0) {
				Button3.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button4", false) == 0) {
				Button4.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button5", false) == 0) {
				Button5.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button6", false) == 0) {
				Button6.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button7", false) == 0) {
				Button7.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button8", false) == 0) {
				Button8.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button9", false) == 0) {
				Button9.BackColor = System.Drawing.Color.Red;
			} else if (Operators.CompareString(Index, "Button10", false) == 0) {
				Button10.BackColor = System.Drawing.Color.Red;
			}
		}

		/// <summary>
		/// Button1 to Button9 share this handler. The sender's Name picks the executable, and each
		/// file name is appended directly to datateigi.Dname. If the name matches no case, pname
		/// stays an empty string.
		/// </summary>
		private void Button1_Click(System.Object sender, System.EventArgs e)
		{
			System.Windows.Forms.Button obj = (System.Windows.Forms.Button)sender;

			//起動するプロジェクト名
			string pname = "";

			int sta = 0;

			string Index = obj.Name;
			if (Operators.CompareString(Index, "Button1", false) == 0) {
				//賃金台帳
				pname = datateigi.Dname + "Aprntinginbo.exe";
			} else if (Operators.CompareString(Index, "Button2", false) == 0) {
				//源泉徴収票
				pname = datateigi.Dname + "Zenmevo.exe";
			} else if (Operators.CompareString(Index, "Button3", false) == 0) {
				//源泉徴収簿
				pname = datateigi.Dname + "Aprngensenbo.exe";
			} else if (Operators.CompareString(Index, "Button4", false) == 0) {
				//納付書
				pname = datateigi.Dname + "Anouhusho.exe";
			} else if (Operators.CompareString(Index, "Button5", false) == 0) {
				//社会保険料
				pname = datateigi.Dname + "Ashaho.exe";
			} else if (Operators.CompareString(Index, "Button6", false) == 0) {
				//個人標準報酬月額
				pname = datateigi.Dname + "Akohyoujun.exe";
			} else if (Operators.CompareString(Index, "Button7", false) == 0) {
				//労働保険の算定基礎
				pname = datateigi.Dname + "Melnora.exe";
			} else if (Operators.CompareString(Index, "Button8", false) == 0) {
				//次年度繰越
				pname = datateigi.Dname + "Fenladex.exe";
			} else if (Operators.CompareString(Index, "Button9", false) == 0) {
				//法定調書合計表
				pname = datateigi.Dname + "FhouteiGoukeihyou.exe";
			}

			try {
				// With Wait set to false, Shell returns at once and the menu stays open while the
				// other program runs. NormalFocus gives that program the focus.
				sta = Interaction.Shell(pname, AppWinStyle.NormalFocus, false, -1);
			} catch (FileNotFoundException ex) {
				// The VB runtime Err object is set to the exception while the message box is
				// shown, then cleared.
				ProjectData.SetProjectError(ex);
				System.Windows.Forms.MessageBox.Show("起動ができません。", "エラー");
				ProjectData.ClearProjectError();
			}
		}
	}
}
