using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace LicenseUtility.Tests
{
    public class Form1Tests
    {
        // Runs one of Form1's handlers while a timer answers the modal windows it opens:
        // a file dialog gets `fileName` and OK, any other window (a message box) is closed.
        // Returns the captions and texts of the windows that were answered.
        static List<string> Click(Form1 form, string handler, string fileName = null)
        {
            var seen = new List<string>();
            var timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                foreach (Form open in new List<Form>(Application.OpenForms.Cast()))
                {
                    if (open == form) continue;
                    seen.Add(open.GetType().FullName + "|" + open.Text + "|" + string.Join("|", Texts(open)) + "|" + string.Join("|", Strings(open)));
                    if (fileName != null && open.GetType().FullName.Contains("DialogForm"))
                    {
                        // Type the name into the dialog's file-name box and press its accept button.
                        foreach (var box in All<ComboBox>(open))
                            if (box.DropDownStyle == ComboBoxStyle.DropDown) box.Text = fileName;
                        foreach (var button in All<Button>(open))
                            if (button.Text == "Open" || button.Text == "Save") button.PerformClick();
                    }
                    else open.Close();
                }
            };
            timer.Start();
            try
            {
                typeof(Form1).GetMethod(handler, BindingFlags.NonPublic | BindingFlags.Instance)
                    .Invoke(form, new object[] { form, EventArgs.Empty });
                Application.DoEvents();
            }
            finally { timer.Stop(); }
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
            using (var form = Open())
            {
                Click(form, "btnLoadLicense_Click", source);
                Assert.Equal("KEY-TEXT", Field<TextBox>(form, "edtKey").Text);
                Click(form, "btnSaveLicense_Click", target);
                Assert.Equal("KEY-TEXT", File.ReadAllText(target));
            }
        }
    }

    static class FormCollectionExtensions
    {
        public static IEnumerable<Form> Cast(this FormCollection forms)
        {
            foreach (Form f in forms) yield return f;
        }
    }
}
