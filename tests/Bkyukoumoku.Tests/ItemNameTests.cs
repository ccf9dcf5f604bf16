/*
 * Checks that the item-name form saves edited salary item names where other programs read them,
 * and that cancelling leaves kyuyo.tea untouched. Each test starts from a new work folder and a
 * registered company, opens the form, edits its text boxes and clicks its buttons.
 */
using System.IO;
using System.Linq;
using System.Windows.Forms;
using BkyuKoumoku;
using Xunit;
using static TestSupport.Suite;
using static TestSupport.DratadorSupport;
using static TestSupport.BkisonyuSupport;
using static TestSupport.BkyuumeiSupport;

namespace Bkyukoumoku.Tests
{
    /// <summary>026 Bkyukoumoku: the salary item names in kyuyo.tea.</summary>
    public class ItemNameTests
    {
        private static frmkoumoku Open()
        {
            var f = new frmkoumoku();
            f.Show();
            // Lets pending window messages run so the form is fully shown before its controls are
            // read.
            Application.DoEvents();
            return f;
        }

        [Fact]
        public void YesSavesTheNamesTheOtherProgramsRead()
        {
            NewWorkFolder();
            RegisterCompany();
            var f = Open();
            // The test expects Textmoji1 to start with item 4 of kyuyoteate; Textmoji8 maps to
            // item 23.
            Assert.Equal(datateigi.kyuyoteate[4], Ctl(f, "Textmoji1").Text);
            Fill(f, "Textmoji1", "住宅手当");
            Fill(f, "Textmoji8", "財形貯蓄");
            Click(f, "Button2");
            Assert.False(f.IsDisposed);
            // Button2 leaves the form open, and only Button1 closes it.
            Click(f, "Button1");
            Assert.True(f.IsDisposed);
            // Reloads the names before the asserts, and Trim ignores any padding around the stored
            // names.
            nyusen.datanyusen(6);
            Assert.Equal("住宅手当", datateigi.kyuyoteate[4].Trim());
            Assert.Equal("財形貯蓄", datateigi.kyuyoteate[23].Trim());
            Assert.Equal("住宅手当", Ctl(Open(), "Textmoji1").Text.Trim());
            // The payslip grid of the salary entry (011) shows the new name.
            string shown = "";
            EnterSalary(4, AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ"), 250000,
                slip => shown = string.Join("|", slip.Controls.Find("FlowLayoutPanel1", true)[0].Controls.OfType<Label>().Select(l => l.Text)));
            // The bars on both sides make the name match a whole label of the slip, not part of
            // one.
            Assert.Contains("|住宅手当|", shown);
        }

        [Fact]
        public void CancelClosesWithoutSaving()
        {
            NewWorkFolder();
            RegisterCompany();
            // A snapshot of the file, compared after Cancel to show that nothing was written.
            string before = File.ReadAllText(datateigi.Fname + "\\kyuyo.tea");
            var f = Open();
            Fill(f, "Textmoji1", "住宅手当");
            Click(f, "Button3");
            Assert.True(f.IsDisposed);
            Assert.Equal(before, File.ReadAllText(datateigi.Fname + "\\kyuyo.tea"));
        }
    }
}
