/*
 * UI tests for Form1 that drive its public controls the way a user would. Each test creates and
 * shows a form, clicks element buttons with PerformClick, and then checks the labels, the
 * clipboard, a text box or the arguments of a launched process. The history test needs a timer to
 * close the box that blocks its click. The shell test puts a fake cmd script first on PATH so it
 * can capture what the form launches.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace PTable.Tests
{
    public class Form1Tests
    {
        [Fact]
        public void ClickingSiliconShowsItsData()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.Command59.PerformClick();
                // The expected values match the labels by position, so both arrays must keep the
                // same order.
                Assert.Equal(new[] { "Si", "14", "Silicon", "28.0855", "2,&+4", "1410", "2355", "2.24", "1.8", "1.17", "SOLID" },
                    new[] { form.lblelement.Text, form.lblnum.Text, form.lblname.Text, form.lblAtomic.Text, form.lblOxidation.Text,
                        form.lblMelting.Text, form.lblBoiling.Text, form.lblDensity.Text, form.lblElectro.Text, form.lblrad.Text, form.lblkind.Text });
                Assert.Equal("2", form.Label1.Text);
            }
        }

        [Fact]
        public void ClickingHydrogenShowsItsData()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.Command1.PerformClick();
                Assert.Equal(new[] { "H", "1", "Hydrogen", "1.00794", "+1,-1", "-259.14", "-252.87", "0.0899", "2.1", "0.32", "GAS" },
                    new[] { form.lblelement.Text, form.lblnum.Text, form.lblname.Text, form.lblAtomic.Text, form.lblOxidation.Text,
                        form.lblMelting.Text, form.lblBoiling.Text, form.lblDensity.Text, form.lblElectro.Text, form.lblrad.Text, form.lblkind.Text });
                Assert.Equal("2", form.Label1.Text);
            }
        }

        [Fact]
        public void CopyPutsTheShownElementOnTheClipboard()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.Command59.PerformClick();
                form.Button1.PerformClick();
                // The text is split on both CRLF and LF so the check holds for either line ending;
                // only the first three lines carry no caption.
                Assert.Equal(new[] { "Si", "14", "Silicon", "Atomic Weight: 28.0855", "Oxidation State: 2,+4", "Melting point: 1410",
                    "Boiling point: 2355", "Density: 2.24", "Electronegativity: 1.8", "Atomic radius: 1.17" },
                    Clipboard.GetText().Split(new[] { "\r\n", "\n" }, StringSplitOptions.None));
            }
        }

        [Fact]
        public void HistoryShowsTheCheckedElementsInOrder()
        {
            using (var form = new Form1())
            {
                form.Show();
                form.Command1.PerformClick();
                form.Command2.PerformClick();
                // History shows a modal box; a timer closes it once it is up.
                Form shown = null;
                var timer = new System.Windows.Forms.Timer { Interval = 200 };
                timer.Tick += (s, e) =>
                {
                    // The timer's Tick still fires while the modal box pumps messages, and any
                    // open form other than the main one counts as that box.
                    foreach (Form f in Application.OpenForms) if (f != form) shown = f;
                    if (shown != null) { timer.Stop(); shown.Close(); }
                };
                timer.Start();
                form.Button2.PerformClick();
                Assert.Equal("History", shown.Text);
                // The trailing empty string means each history entry, including the last, ends
                // with a line break.
                Assert.Equal(new[] { "H Hydrogen", "Li Lithium", "" }, form.TextBox2.Lines);
            }
        }

        [Fact]
        public void MoreHandsTheArticleAddressToTheShell()
        {
            // A fresh random directory keeps the fake command apart from other runs.
            string dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
            Directory.CreateDirectory(dir);
            string record = Path.Combine(dir, "args");
            // The fake cmd script writes all its arguments, joined by spaces, into the record
            // file.
            File.WriteAllText(Path.Combine(dir, "cmd"), "#!/bin/sh\necho \"$@\" > " + record + "\n");
            // Without execute permission, the PATH lookup could not run the script.
            Process.Start("chmod", "+x " + Path.Combine(dir, "cmd")).WaitForExit();
            string path = Environment.GetEnvironmentVariable("PATH");
            // Prepending the directory makes the fake cmd win over any real one later on PATH.
            Environment.SetEnvironmentVariable("PATH", dir + Path.PathSeparator + path);
            try
            {
                using (var form = new Form1())
                {
                    form.Show();
                    form.Command1.PerformClick();
                    form.Button3.PerformClick();
                    // Polls up to 50 times at 100 ms each, about five seconds, because the form
                    // does not wait for the process.
                    for (int i = 0; i < 50 && !File.Exists(record); i++) Thread.Sleep(100);
                    // A short extra pause lets the script finish writing after the file first
                    // appears.
                    Thread.Sleep(100);
                    Assert.Equal("/c start https://en.wikipedia.org/wiki/Hydrogen", File.ReadAllText(record).Trim());
                }
            }
            finally
            {
                // Restores PATH and removes the directory even when an assertion fails.
                Environment.SetEnvironmentVariable("PATH", path);
                Directory.Delete(dir, true);
            }
        }
    }
}
