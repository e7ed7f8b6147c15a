/*
 * These tests drive the reset tool's main form against the real current-user registry. StartTool
 * wipes both keys, writes SVPath into one and an unrelated value into the other, then shows the
 * form so its startup check fills the two text boxes. Tests then read those boxes or click the
 * buttons. AnswerMessageBoxes is set up before a click that may open modal boxes, so those boxes
 * get answered while the click waits.
 */
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using WindowsApplication1.My;
using Xunit;

namespace WindowsApplication1.Tests
{
    public class ResetToolTests
    {
        const string ShopAssist = @"HKEY_CURRENT_USER\Software\ShopAssist";
        const string NoGui = @"HKEY_CURRENT_USER\Software\GSANOGUI";

        static Form1 StartTool(string svPathKey, string otherKey)
        {
            Registry.CurrentUser.DeleteSubKeyTree(@"Software\ShopAssist", false);
            Registry.CurrentUser.DeleteSubKeyTree(@"Software\GSANOGUI", false);
            // Only svPathKey gets SVPath; otherKey still exists through Arch, so the startup check
            // must look at the value, not just whether the key is there.
            Registry.SetValue(svPathKey, "SVPath", @"C:\SavedVariables\");
            Registry.SetValue(otherKey, "Arch", "True");
            var form = MyProject.Forms.Form1;
            form.Show();
            return form;
        }

        // Clicks OK on each message box the code opens and returns their captions.
        static List<string> AnswerMessageBoxes(Form owner)
        {
            var captions = new List<string>();
            var timer = new Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                // ToList copies the matches first, because clicking OK closes a form and would
                // change OpenForms during the loop.
                foreach (var box in Application.OpenForms.Cast<Form>().Where(f => f.Modal && f != owner).ToList())
                {
                    captions.Add(box.Text);
                    box.Controls.OfType<Button>().First(b => b.Text == "OK").PerformClick();
                }
            };
            timer.Start();
            // Tying the timer to the form stops the polling once the test closes the form.
            owner.Disposed += (s, e) => timer.Dispose();
            return captions;
        }

        [Fact]
        public void StartReportsOnlyKeysThatHoldSVPath()
        {
            var form = StartTool(ShopAssist, NoGui);
            Assert.Equal("GSA Settings Found", form.RichTextBox2.Text);
            Assert.Equal("Nothing Found For GSA (No GUI)", form.RichTextBox1.Text);
            form.Close();

            form = StartTool(NoGui, ShopAssist);
            Assert.Equal("Nothing Found For GSA", form.RichTextBox2.Text);
            Assert.Equal("GSA (No GUI) Setttings Found", form.RichTextBox1.Text);
            form.Close();
        }

        [Fact]
        public void ResetDeletesBothKeysEvenWhenOneIsGone()
        {
            // Both values go into ShopAssist, so GSANOGUI never exists, yet both boxes must still
            // report deletion.
            var form = StartTool(ShopAssist, ShopAssist);
            var captions = AnswerMessageBoxes(form);
            form.Button1.PerformClick();

            Assert.Null(Registry.CurrentUser.OpenSubKey(@"Software\ShopAssist"));
            Assert.Null(Registry.CurrentUser.OpenSubKey(@"Software\GSANOGUI"));
            Assert.Equal("Settings Deleted", form.RichTextBox1.Text);
            Assert.Equal("Settings Deleted", form.RichTextBox2.Text);
            // Exactly one box, with this caption, may appear during the reset.
            Assert.Equal(new[] { "Guild Sales Assistant" }, captions);
            form.Close();
        }

        [Fact]
        public void QuitClosesTheWindow()
        {
            var form = StartTool(ShopAssist, NoGui);
            form.Button2.PerformClick();
            // Either outcome counts, since closing may dispose the form or only hide it.
            Assert.True(form.IsDisposed || !form.Visible);
        }
    }
}
