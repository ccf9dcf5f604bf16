/*
 * Bonus-calculation menu: each of the first five buttons starts a separate program from the folder
 * in datateigi.Dname, and the sixth closes the menu. Buttons 1 to 5 share one Click handler that
 * picks the executable by the button's Name. All six buttons share focus handlers that paint the
 * focused button red. On load the form maximizes itself and hands its design size and maximized
 * size to datateigi.kakudai.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
namespace symetra
{
	public partial class frmmenu0_2 : System.Windows.Forms.Form
	{
		private void Button6_Click(object sender, System.EventArgs e)
		{
			this.Close();
			this.Dispose();
		}
		private void frmmenu0_2_Load(object sender, System.EventArgs e)
		{
			//多重起動は出来ない
			Process[] localAll = Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName);
			// UBound of the process array is its count minus one, so a value above 0 means another
			// process with this name is running.
			if (Information.UBound(localAll, 1) > 0) {
				this.Close();
				this.Dispose();
			}
			//画面の退避
			datateigi.maeheight = this.ClientSize.Height;
			// The design client size (580 by 230) is saved before maximizing, so kakudai receives
			// both the old and the new size.
			datateigi.maewidth = this.ClientSize.Width;
			this.WindowState = System.Windows.Forms.FormWindowState.Maximized;
			datateigi.goheight = this.ClientSize.Height;
			datateigi.gowidth = this.ClientSize.Width;
			this.Height = datateigi.goheight;
			this.Width = datateigi.gowidth;
			datateigi.kakudai(this, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0f);
		}
		private void Button1_LostFocus(object sender, System.EventArgs e)
		{
			((System.Windows.Forms.Button)sender).BackColor = System.Drawing.Color.LemonChiffon;
		}
		private void Button1_GotFocus(object sender, System.EventArgs e)
		{
			((System.Windows.Forms.Button)sender).BackColor = System.Drawing.Color.Red;
		}
		private void Button1_Click(object sender, System.EventArgs e)
		{
			System.Windows.Forms.Button obj = (System.Windows.Forms.Button)sender;
			//起動するプロジェクト名
			string pname = "";
			string Index = obj.Name;
			if (Operators.CompareString(Index, "Button1", false) == 0) {
				//賞与データの入力
				pname = datateigi.Dname + "Lorretia.exe";
			} else if (Operators.CompareString(Index, "Button2", false) == 0) {
				//賞与明細書
				pname = datateigi.Dname + "Cprnshomei.exe";
			} else if (Operators.CompareString(Index, "Button3", false) == 0) {
				//賞与一覧表
				pname = datateigi.Dname + "Cshoprniti.exe";
			} else if (Operators.CompareString(Index, "Button4", false) == 0) {
				//賞与伝票科目
				pname = datateigi.Dname + "Cshodenkamoku.exe";
			} else if (Operators.CompareString(Index, "Button5", false) == 0) {
				//賞与伝票
				pname = datateigi.Dname + "Cprnkden.exe";
			}
			try {
				// Starts the program without waiting for it; only a missing file is caught and
				// reported.
				Interaction.Shell(pname, AppWinStyle.NormalFocus, false, -1);
			} catch (FileNotFoundException ex) {
				ProjectData.SetProjectError(ex);
				System.Windows.Forms.MessageBox.Show("起動ができません。", "エラー");
				ProjectData.ClearProjectError();
			}
		}
	}
}
