/*
 * Checks that choosing a kind, opening a file and handling errors still work with real focus and
 * message flow. Keyboard and mouse input go in as window messages. The last test runs the
 * program's own Main and drives it from a timer.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace PCS1121.Tests
{
    public class FocusTests
    {
        [Fact]
        public void AKindCanBeChosenWhileItsButtonHasTheFocusAndWithTheArrowKeys()
        {
            using (var form = Ui.Start())
            {
                form.RadioButtonAPPLY_Update.Focus();
                form.RadioButtonAPPLY_Update.Checked = true;
                Ui.Pump();
                Assert.Equal("2", Ui.Field<string>(form, "strAPPLY_KIND"));
                form.RadioButtonKind3.Focus();
                form.RadioButtonKind3.Checked = true;
                Ui.Pump();
                Assert.Equal("3", Ui.Field<string>(form, "strAPPLY_KIND"));
                Assert.Contains(form.TabPagePOSTPONE_CASE, form.MainTabControl.TabPages.Cast<TabPage>());

                // A key-down message (0x0100) carrying Keys.Right should move both the check and
                // the focus to the next kind button, giving kind 4.
                var right = Message.Create(form.RadioButtonKind3.Handle, 0x0100, (IntPtr)Keys.Right, IntPtr.Zero);
                form.RadioButtonKind3.PreProcessMessage(ref right);
                Ui.Pump();
                Assert.Equal("4", Ui.Field<string>(form, "strAPPLY_KIND"));
                Assert.True(form.RadioButtonKind4.Focused);
            }
        }

        [Fact]
        public void AFileOpensWhileATextBoxOfTheApplicantHasTheFocus()
        {
            string path = Filling.TempFile("focus.pcs");
            using (var form = Ui.Start())
            {
                Filling.Fill(form, 1);
                Ui.Answer(() => form.儲存檔案ToolStripMenuItem.PerformClick(), path, DialogResult.OK);
            }
            using (var form = Ui.Start())
            {
                Ui.Click(form.TextBoxAPPLY_DATANameChinese, () => form.TextBoxAPPLY_DATANameChinese.Focus());
                form.TextBoxAPPLY_DATANameChinese.Text = "打字中";
                Ui.Answer(() => form.開啟ToolStripMenuItem.PerformClick(), path);
                // Open must replace the half-typed text and bring back the single saved factory.
                Assert.Equal("測試股份有限公司", form.TextBoxAPPLY_DATANameChinese.Text);
                Assert.Equal(1, form.DataGridViewFACTORY_DATA.Rows.Count);
            }
        }

        /// <summary>Sends the control the mouse messages of a click, through Mono's own message path.</summary>
        private static void ClickWithTheMouse(Control control)
        {
            // lParam holds y in the high word and x in the low word: a control 20 pixels high
            // gives (10 << 16) | 3 = 655363, a point 3 pixels in at half height. 0x0201 and 0x0202
            // are the left-button down and up messages.
            var at = (IntPtr)((control.Height / 2) << 16 | 3);
            Ui.Send(control, 0x0201, (IntPtr)1, at);
            Ui.Send(control, 0x0202, IntPtr.Zero, at);
        }

        [Fact]
        public void AnExceptionInAHandlerIsShownAndTheProgramGoesOn()
        {
            var program = typeof(MainForm).Assembly.GetType("PCS1121.Program");
            // Delegates to the same static method compare equal, so removing this one in the
            // finally block detaches any such handler added to Application.ThreadException.
            var handler = (ThreadExceptionEventHandler)Delegate.CreateDelegate(typeof(ThreadExceptionEventHandler),
                program.GetMethod("ShowThreadException", BindingFlags.NonPublic | BindingFlags.Static));
            string shown = null;
            bool clicked = false, stayedOpen = false;
            var timer = new System.Windows.Forms.Timer { Interval = 100 };
            // Ticks run every 100 ms on the UI thread while Main runs. The exception dialog is
            // handled first, then the shutdown once details were read, and otherwise the click is
            // sent only once.
            timer.Tick += (sender, e) =>
            {
                var form = Application.OpenForms.OfType<MainForm>().FirstOrDefault();
                var dialog = Application.OpenForms.OfType<ThreadExceptionDialog>().FirstOrDefault();
                if (dialog != null)
                {
                    shown = dialog.Controls.Find("textBoxDetails", true).Single().Text;
                    dialog.DialogResult = DialogResult.Ignore;
                }
                else if (shown != null)
                {
                    timer.Stop();
                    // Recorded before Close, because closing disposes the form.
                    stayedOpen = !form.IsDisposed;
                    form.Close();
                }
                else if (form != null && form.Visible && !clicked)
                {
                    clicked = true;
                    // BeginInvoke queues the click to run after this tick, so the exception arises
                    // inside the form's own message handling.
                    form.BeginInvoke(new Action(() => ClickWithTheMouse(form.LinkLabel1)));
                }
            };
            timer.Start();
            try
            {
                program.GetMethod("Main", BindingFlags.NonPublic | BindingFlags.Static).Invoke(null, null);
            }
            finally
            {
                timer.Stop();
                Application.ThreadException -= handler;
            }
            // The dialog's details must name the link's click handler, showing that the exception
            // came from there.
            Assert.Contains("LinkLabel1_LinkClicked", shown);
            Assert.True(stayedOpen);
        }
    }
}
