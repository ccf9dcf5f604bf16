using Microsoft.VisualBasic;
using System.IO;
using System.Windows.Forms;
namespace symetra
{
	// データの変更: chooses the company data folder (made by 021 under C:\Ginkyuyo\7kyuyo) the suite works on,
	// by writing it to databasho.txt, which datanyusen(0) reads.
	public partial class frmbasho : System.Windows.Forms.Form
	{
		private const string basho = "C:\\Ginkyuyo\\7kyuyo";

		private void frmbasho_Load(object sender, System.EventArgs e)
		{
			string name;
			datateigi.drvkakunin();
			//会社データのフォルダ一覧
			foreach (string d in Directory.GetDirectories(".", basho + "\\*")) {
				name = d.Substring(d.LastIndexOf('\\') + 1);
				ListBox1.Items.Add(name);
				if (basho + "\\" + name == datateigi.Fname) {
					ListBox1.SelectedIndex = ListBox1.Items.Count - 1;
				}
			}
		}
		private void Button1_Click(object sender, System.EventArgs e)
		{
			if (ListBox1.SelectedIndex >= 0) {
				datateigi.Fname = basho + "\\" + ListBox1.SelectedItem.ToString();
				FileSystem.FileOpen(1, basho + "\\databasho.txt", OpenMode.Output);
				FileSystem.Write(1, datateigi.Fname);
				FileSystem.FileClose(1);
			}
			this.Close();
			this.Dispose();
		}
		private void Button2_Click(object sender, System.EventArgs e)
		{
			this.Close();
			this.Dispose();
		}
	}
}
