/*
 * Starts the program as a single instance, loads six menu settings from a settings file into
 * shared static fields, and shows a first form before one of two menu forms. If the folder in
 * datateigi.Fname exists, the settings file there is read if present. Otherwise a fallback file is
 * read, or created with defaults when missing. The file is read and written field by field in one
 * fixed order.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;
using System.Diagnostics;
using System.IO;

namespace symetra
{
    public class amain
    {
        public amain()
        {
        }

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining | System.Runtime.CompilerServices.MethodImplOptions.NoOptimization)]
        [STAThread]
        public static void Main()
        {
            string path;
            string currentProcessName = Process.GetCurrentProcess().ProcessName;
            // Matches by process name, so any running process with this name counts, including
            // this one.
            var processesByName = Process.GetProcessesByName(currentProcessName);
            // UBound is the last index, so a lone instance gives an array of length 1 and UBound 0
            // and carries on; a second instance sees length 2, UBound 1, and ends.
            if (Microsoft.VisualBasic.Information.UBound(processesByName, 1) > 0)
            {
                ProjectData.EndApp();
            }
            datateigi.drvkakunin();
            path = " C:\\Ginkyuyo";
            if (!Directory.Exists(path))
            {
                Directory.CreateDirectory(path);
            }
            path = datateigi.Fname + "\\kyusettei.kyu";
            // Runs before any file read, so any value read below replaces what is already in these
            // fields.
            datateigi.datashoki(50);
            if (Directory.Exists(datateigi.Fname))
            {
                if (File.Exists(path))
                {
                    // File number 1 is reused by each branch; it is closed before the next open,
                    // as a number can't be opened twice.
                    FileSystem.FileOpen(1, path, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1);
                    // The six Input calls must keep the same order as the Write calls below, since
                    // the file holds values only in sequence, with no field names.
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.passkakunin);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.kyupass);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.tansentaku);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.menubangou);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.henbangou);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.verno);
                    FileSystem.FileClose(1);
                }
            }
            else
            {
                path = " C:\\Ginkyuyo\\7kyuyo\\kyusettei.kyu";
                if (File.Exists(path))
                {
                    FileSystem.FileOpen(1, path, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.passkakunin);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.kyupass);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.tansentaku);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.menubangou);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.henbangou);
                    Microsoft.VisualBasic.FileSystem.Input(1, ref datateigi.menusentaku.verno);
                    FileSystem.FileClose(1);
                }
                else
                {
                    Directory.CreateDirectory(" C:\\Ginkyuyo\\7kyuyo");
                    // A new settings file gets menu number 1, which makes the frmmenu1 branch run
                    // at the end.
                    datateigi.menusentaku.menubangou = 1;
                    FileSystem.FileOpen(1, path, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1);
                    FileSystem.Write(1, datateigi.menusentaku.passkakunin);
                    FileSystem.Write(1, datateigi.menusentaku.kyupass);
                    FileSystem.Write(1, datateigi.menusentaku.tansentaku);
                    FileSystem.Write(1, datateigi.menusentaku.menubangou);
                    FileSystem.Write(1, datateigi.menusentaku.henbangou);
                    FileSystem.Write(1, datateigi.menusentaku.verno);
                    FileSystem.FileClose(1);
                }
            }
            Application.Run(new frmansyoukaku());
            // Neither menu is shown unless frmansyoukaku leaves ansyoukakunin at 1.
            if (datateigi.ansyoukakunin == 1)
            {
                // Only 0 picks frmmenu0; any other value, including the default 1 written above,
                // picks frmmenu1.
                if (datateigi.menusentaku.menubangou == 0)
                {
                    Application.Run(new frmmenu0());
                    return;
                }
                else
                {
                    Application.Run(new frmmenu1());
                }
            }
        }
    }
}
