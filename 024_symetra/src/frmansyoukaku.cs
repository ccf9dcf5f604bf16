/*
 * Asks for the password before the menu can open, and skips the prompt when no password is set.
 * Only a matching entry or an unset password sets datateigi.ansyoukakunin to 1.
 */
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
namespace symetra
{
	// 暗証番号の確認: Main opens the menu only when this leaves datateigi.ansyoukakunin at 1.
	public partial class frmansyoukaku : System.Windows.Forms.Form
	{
		private void frmansyoukaku_Load(object sender, System.EventArgs e)
		{
			//パスワード未設定なら確認不要
			if (datateigi.menusentaku.passkakunin == 0) {
				datateigi.ansyoukakunin = 1;
				this.Close();
			}
		}
		private void Button1_Click(object sender, System.EventArgs e)
		{
			// A binary, case-sensitive comparison against kyupass; on a mismatch the box is
			// cleared for another try.
			if (Operators.CompareString(Textmoji1.Text, datateigi.menusentaku.kyupass, false) == 0) {
				datateigi.ansyoukakunin = 1;
				this.Close();
				this.Dispose();
			} else {
				MessageBox.Show("暗証番号が違います。", "エラー");
				Textmoji1.Text = "";
				Textmoji1.Focus();
			}
		}
		private void Button2_Click(object sender, System.EventArgs e)
		{
			// Leaves without setting ansyoukakunin.
			this.Close();
			this.Dispose();
		}
	}
}
