using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace LicenseUtility.Tests
{
    public class Form1Tests
    {
        // Runs one of Form1's handlers while a timer answers the modal windows it opens:
        // a file dialog gets `fileName` and its accept button, any other window (a message box) is closed.
        // A dialog still being built is answered on a later tick; after 400 ticks with a dialog open, a file
        // dialog is cancelled and the test fails. Returns the captions and texts of the windows that were answered.
        static List<string> Click(Form1 form, string handler, string fileName = null)
        {
            var seen = new List<string>();
            Form last = null;
            int ticks = 0;
            bool posted = false;
            Exception error = null;
            var timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                // An exception must not leave the tick: Mono would not fire this timer again.
                try
                {
                    Form dialog = null;
                    foreach (Form open in Application.OpenForms)
                        if (open.Modal && open.Visible) dialog = open;
                    if (dialog == null || posted) return;
                    if (dialog != last)
                        seen.Add(dialog.GetType().FullName + "|" + dialog.Text + "|" + string.Join("|", Texts(dialog)) + "|" + string.Join("|", Strings(dialog)));
                    last = dialog;
                    bool fileDialog = dialog.GetType().FullName.Contains("DialogForm");
                    if (fileDialog && fileName != null && ++ticks <= 400)
                    {
                        // Type the name into the dialog's file-name box and press its accept button, once both
                        // are there. The press runs after this tick, so a message box it opens is answered too.
                        var box = All<ComboBox>(dialog).FirstOrDefault(c => c.Visible && c.DropDownStyle == ComboBoxStyle.DropDown);
                        if (box == null || !(dialog.AcceptButton is Button accept) || !accept.CanSelect) return;
                        box.Text = fileName;
                        posted = true;
                        dialog.BeginInvoke(new Action(() => { posted = false; accept.PerformClick(); }));
                    }
                    // A file dialog ends its modal loop only through its own buttons.
                    else if (fileDialog && dialog.CancelButton is Button cancel) cancel.PerformClick();
                    else dialog.Close();
                }
                catch (Exception ex) { error = ex; }
            };
            timer.Start();
            try
            {
                typeof(Form1).GetMethod(handler, BindingFlags.NonPublic | BindingFlags.Instance)
                    .Invoke(form, new object[] { form, EventArgs.Empty });
                Application.DoEvents();
            }
            finally { timer.Dispose(); }
            if (ticks > 400) throw new Exception("A dialog of " + handler + " was not answered.", error);
            return seen;
        }

        static IEnumerable<T> All<T>(Control c) where T : Control
        {
            foreach (Control child in c.Controls)
            {
                if (child is T t) yield return t;
                foreach (var inner in All<T>(child)) yield return inner;
            }
        }

        static IEnumerable<string> Texts(Control c)
        {
            foreach (Control child in c.Controls)
            {
                yield return child.Text;
                foreach (var t in Texts(child)) yield return t;
            }
        }

        // A message box draws its text instead of holding it in a control.
        static IEnumerable<string> Strings(Form open)
        {
            foreach (var f in open.GetType().GetFields(BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.DeclaredOnly))
                if (f.FieldType == typeof(string)) yield return (string)f.GetValue(open);
        }

        static T Field<T>(Form1 form, string name) =>
            (T)typeof(Form1).GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);

        static Form1 Open()
        {
            var form = new Form1();
            form.Show();
            Application.DoEvents();
            return form;
        }

        [Fact]
        public void WindowOpensWithItsSampleFields()
        {
            using (var form = Open())
            {
                Assert.True(form.Visible);
                Assert.Equal("License Utility", form.Text);
                Assert.Equal("sample_owner_software", Field<TextBox>(form, "edtProductName").Text);
            }
        }

        [Fact]
        public void GenerateButtonsShowTheRefusalAndLeaveNoKey()
        {
            using (var form = Open())
            {
                var key = Field<TextBox>(form, "edtKey");
                key.Text = "before";
                var shown = Click(form, "btnGenerateWatcomLicense_Click");
                shown.AddRange(Click(form, "btnGenerateLicense_Click"));
                Assert.Equal(2, shown.Count);
                Assert.All(shown, s => Assert.Contains("no key can be made", s));
                Assert.Equal("before", key.Text);
            }
        }

        [Fact]
        public void EncodeShowsTheRefusalAndTheFormStays()
        {
            using (var form = Open())
            {
                var shown = Click(form, "btnEncode_Click");
                Assert.Contains("Exception : The licence library is not available", Assert.Single(shown));
                Assert.True(form.Visible);
            }
        }

        [Fact]
        public void ValidateButtonsReportNotLicensed()
        {
            using (var form = Open())
            {
                Field<TextBox>(form, "edtKey").Text = "any key text";
                Field<CheckBox>(form, "chkProductLicensed").Checked = true;
                Assert.Empty(Click(form, "btnValidateWatcomLicense_Click"));
                Assert.False(Field<CheckBox>(form, "chkProductLicensed").Checked);
                Assert.True(Field<CheckBox>(form, "chkTrialExpired").Checked);
                Assert.False(Field<CheckBox>(form, "chkHardwarelocked").Checked);
                Assert.Empty(Field<ListBox>(form, "lbSolutionNumber").Items);

                // The other validate button reads the hardware ID first, which the library refuses.
                var shown = Click(form, "btnValidateLicense_Click");
                Assert.Contains(shown, s => s.Contains("no hardware ID"));
            }
        }

        [Fact]
        public void KeyFileLoadsIntoTheKeyBoxAndSavesBack()
        {
            string dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            string source = Path.Combine(dir, "in.key"), target = Path.Combine(dir, "out.key");
            File.WriteAllText(source, "KEY-TEXT");
            try
            {
                using (var form = Open())
                {
                    Click(form, "btnLoadLicense_Click", source);
                    Assert.Equal("KEY-TEXT", Field<TextBox>(form, "edtKey").Text);
                    Click(form, "btnSaveLicense_Click", target);
                    Assert.Equal("KEY-TEXT", File.ReadAllText(target));
                }
            }
            finally { Directory.Delete(dir, true); }
        }
    }
}
