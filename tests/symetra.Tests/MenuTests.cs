/*
 * Tests the start of the menu program, the password check, the F3 switch of menu style and the
 * company shown in Label6. Start runs amain.Main while a timer, ticking on the same thread, finds
 * whichever menu form opened, records its name and closes it. Press calls the protected OnKeyDown
 * on Button1 through reflection to stand in for a real key press. Each test begins with a new work
 * folder and a registered company.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;
using static TestSupport.Suite;
using static TestSupport.DratadorSupport;

namespace symetra.Tests
{
    /// <summary>024 symetra: the start (password check), the menu style switch and the company label.</summary>
    public class MenuTests
    {
        /// <summary>Runs the program's Main; returns the name of the menu it opens (closing it), or null.</summary>
        private static string Start()
        {
            string opened = null;
            // The Windows Forms timer ticks only while messages are pumped, so it acts during
            // Main; if no menu opens, opened stays null.
            var t = new Timer { Interval = 200 };
            t.Tick += (s, e) =>
            {
                // ToList copies the list first, because closing a form changes
                // Application.OpenForms while it is being enumerated.
                foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                {
                    // The timer stops on the first menu found, so later ticks do nothing.
                    if (f is frmmenu0 || f is frmmenu1) { opened = f.Name; t.Stop(); f.Close(); }
                }
            };
            t.Start();
            // Clears the flag that a correct password sets to 1, so each start begins unchecked.
            datateigi.ansyoukakunin = 0;
            amain.Main();
            t.Dispose();
            return opened;
        }

        private static void Press(Form menu, Keys key)
        {
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(Ctl(menu, "Button1"), new object[] { new KeyEventArgs(key) });
            Application.DoEvents();
        }

        [Fact]
        public void WithoutPasswordTheDefaultMenuOpens()
        {
            NewWorkFolder();
            RegisterCompany();
            // With no password saved, Main is expected to open frmmenu1 directly.
            Assert.Equal("frmmenu1", Start());
        }

        [Fact]
        public void OnlyTheRightPasswordOpens()
        {
            NewWorkFolder();
            RegisterCompany();
            var p = new Aansyouhen.Frmansyouhen();
            p.Show();
            Application.DoEvents();
            Fill(p, "Textmoji1", "himitu");
            Click(p, "Button1");
            datateigi.ansyounyusen(1);
            datateigi.ansyoukakunin = 0;
            var f = new frmansyoukaku();
            f.Show();
            Application.DoEvents();
            Answer(DialogResult.OK);
            // "himit" is a prefix of the saved "himitu"; it must not pass, so the flag stays 0.
            Fill(f, "Textmoji1", "himit");
            Click(f, "Button1");
            Assert.Equal(0, datateigi.ansyoukakunin);
            Fill(f, "Textmoji1", "himitu");
            Click(f, "Button1");
            Assert.Equal(1, datateigi.ansyoukakunin);
            Assert.True(f.IsDisposed);
        }

        [Fact]
        public void F3SwitchesTheMenuOfTheNextStart()
        {
            NewWorkFolder();
            RegisterCompany();
            var m1 = new frmmenu1();
            m1.Show();
            Application.DoEvents();
            // Space must not close the menu; only F3 does.
            Press(m1, Keys.Space);
            Assert.False(m1.IsDisposed);
            Press(m1, Keys.F3);
            Assert.True(m1.IsDisposed);
            // After F3 on frmmenu1 the next start opens frmmenu0, and F3 there switches it back.
            Assert.Equal("frmmenu0", Start());
            var m0 = new frmmenu0();
            m0.Show();
            Application.DoEvents();
            Press(m0, Keys.Space);
            Assert.False(m0.IsDisposed);
            Press(m0, Keys.F3);
            Assert.Equal("frmmenu1", Start());
        }

        [Fact]
        public void TheLabelShowsTheChosenCompany()
        {
            NewWorkFolder();
            RegisterCompany();
            var k = new Dratador.frmkaisha();
            k.Show();
            Application.DoEvents();
            // Registers company 2 under this name; the menu label then ends with a backslash and
            // the name.
            Fill(k, "Textex1", "2");
            Fill(k, "Textmoji1", "有限会社サンプル");
            Click(k, "Button1");
            var m = new frmmenu1();
            m.Show();
            Application.DoEvents();
            Assert.EndsWith("\\有限会社サンプル", Ctl(m, "Label6").Text);
            var b = new frmbasho();
            b.Show();
            Application.DoEvents();
            ((ListBox)Ctl(b, "ListBox1")).SelectedItem = "テスト商";
            Click(b, "Button1");
            Click(m, "Button14");
            Assert.Equal("C:\\Ginkyuyo\\7kyuyo\\テスト商\\株式会社テスト商事", Ctl(m, "Label6").Text);
        }
    }
}
