using System;
using System.Windows.Forms;

namespace BkyuKoumoku
{
	// The program's start: opens frmkoumoku (Bkyukoumoku.exe, started by the menus).
	static class Program
	{
		[STAThread]
		static void Main()
		{
			Application.Run(new frmkoumoku());
		}
	}
}
