/*
 * A Windows Forms tool that drives two WatcomLicense objects: watlicgen builds keys from the form
 * fields and watlicvall checks them and encodes serial numbers. The multiline edtKey box is the
 * shared hub: the generate handlers and the load button fill it, the validate handlers read it,
 * and the save button writes it to a file. The save handler and button1_Click both append
 * edtHardwareID to DebugFile and then show the whole file in edtInfo. InitializeComponent must run
 * first in the constructor, because every later step reads or writes controls it creates.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.IO;

using VelmeRel.Utility;

namespace LicenseUtility
{
	/// <summary>
	/// Summary description for Form1.
	/// </summary>
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Generator state persists across clicks; btnGenerateLicense_Click copies the form fields
		/// into it before each key is built.
		/// </summary>
		public WatcomLicense watlicgen = new WatcomLicense();
		/// <summary>
		/// Every validate and encode handler uses this object, and its result properties are read
		/// only after WatcomLicenseValidate has run.
		/// </summary>
		public WatcomLicense watlicvall = new WatcomLicense();
		private string LicenseKey = "";
		private string LicenseFile = "";
		/// <summary>
		/// Appended to by the save and button1 handlers, then read back whole, so it grows with
		/// each click.
		/// </summary>
		private string DebugFile = "e:\\LicenseInfo.INI";

		public Form1()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			// These copies read the author fields before the lines below fill them, so both objects
			// hold whatever the fields contained at this moment.
			watlicgen.parser = WatcomLicense.PreRelease;
			watlicgen.Author = edtAuthor.Text;
			watlicgen.AuthorAddress = edtAuthorAddress.Text;
			watlicgen.ExpiredDate = dateTimePicker1.Value;

			watlicvall.parser = WatcomLicense.PreRelease;
			watlicvall.Author = edtAuthor.Text;
			watlicvall.AuthorAddress = edtAuthorAddress.Text;
			watlicvall.ExpiredDate = dateTimePicker1.Value;

			edtProductName.Text = "sample_owner_software";
			edtOwner.Text = "Example Holding Ltd.";
			edtOwnerAddress.Text = "Sample Street 1, 00000 Sampletown";
			edtAuthor.Text = "Example Vendor Ltd.";
			edtAuthorAddress.Text = "Vendor Road 2, 00000 Vendortown";
			// Takes the first 16 characters of the culture-formatted current time and puts five
			// zeros on each side, giving 26 characters; a culture whose date-time text is shorter
			// than 16 characters makes Substring throw inside the constructor.
			edtSerialNo.Text = "00000" + DateTime.Now.ToString().Substring(0, 16) + "00000";

			
			edtInfo.Text = "Today is" + "\r\n";
			edtInfo.Text +=  DateTime.Now.Year + "\r\n";
			edtInfo.Text +=  DateTime.Now.Month + "\r\n";
			edtInfo.Text +=  DateTime.Now.Day + "\r\n";
			edtInfo.Text +=  DateTime.Now.Hour + "\r\n";
			edtInfo.Text +=  DateTime.Now.Minute + "\r\n";
			edtInfo.Text +=  DateTime.Now.Second + "\r\n";
			edtInfo.Text +=  DateTime.Now.Millisecond + "\r\n";

            // This line comes after the date parts, and the groupBox1 caption below copies the
            // whole text.
            edtInfo.Text += "You left=" + watlicvall.VariableTimeNodeLock;

			groupBox1.Text = edtInfo.Text;

			// Makes btnEncode_Click take the GenerateSNKey branch unless the user switches to the
			// other radio button.
			radioSNBetterThan50.Checked = true;
		}

		/// <summary>
		/// The main entry point for the application.
		/// </summary>
		[STAThread]
		static void Main() 
		{
			// Visual styles have to be enabled before the form is created, or its controls keep
			// the classic look.
			Application.EnableVisualStyles();
			Application.SetCompatibleTextRenderingDefault(false);
			Application.Run(new Form1());
		}

		private void btnGenerateWatcomLicense_Click(object sender, System.EventArgs e)
		{
			try
			{
				LicenseKey = watlicgen.WatcomLicenseGenerate();
				edtKey.Text = LicenseKey;
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnValidateWatcomLicense_Click(object sender, System.EventArgs e)
		{
			try
			{
				// Reads whatever edtKey holds, so a key must first be generated, typed or loaded.
				watlicvall.WatcomLicenseValidate(edtKey.Text);
				chkProductLicensed.Checked = watlicvall.ProductLicensed;
				chkTrialExpired.Checked = watlicvall.TrialExpired;
				chkHardwarelocked.Checked = watlicvall.Hardwarelocked;

				// Clearing first keeps repeated validations from piling up entries in the list.
				lbSolutionNumber.Items.Clear();
				for (int count = 0; count < watlicvall.AdditionalData.Length; count++)
				{
					lbSolutionNumber.Items.Add(watlicvall.AdditionalData[count]);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnHardwareDetect_Click(object sender, System.EventArgs e)
		{
			try
			{
				edtHardwareID.Text = watlicgen.GetHardwareID(0, 0);
				edtLicenseKey.Text = "";
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnValidateLicense_Click(object sender, System.EventArgs e)
		{
			try
			{
                // Filled before validation, so the hardware ID still shows if
                // WatcomLicenseValidate throws.
                edtHardwareID.Text = watlicvall.GetHardwareID(0, 0);
                watlicvall.WatcomLicenseValidate(edtKey.Text);
                // Unlike the ValidateWatcomLicense handler, this ticks the licensed box from
                // IsValid() rather than the ProductLicensed property.
                chkProductLicensed.Checked = watlicvall.IsValid();
				chkTrialExpired.Checked = watlicvall.TrialExpired;
				chkHardwarelocked.Checked = watlicvall.Hardwarelocked;
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnLoadLicense_Click(object sender, System.EventArgs e)
		{
			try
			{
                if (openFileDialog1.ShowDialog() == DialogResult.OK)
				{
					edtKey.Text = File.ReadAllText(openFileDialog1.FileName);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnGenerateLicense_Click(object sender, System.EventArgs e)
		{
			try
			{
				// All fields are copied before KeyFileContentPrepare so the prepared content
				// matches the current form; RegisteredUser reuses the serial text.
				watlicgen.KeyLicenceDays = dateTimePicker1.Value;
				watlicgen.ProductName = edtProductName.Text;
				watlicgen.SerialNo = edtSerialNo.Text;
				watlicgen.ProductOwner = edtOwner.Text;
				watlicgen.ProductOwnerAddress = edtOwnerAddress.Text;
				watlicgen.RegisteredUser = edtSerialNo.Text;

				edtKey.Text = watlicgen.KeyFileContentPrepare();

				// Appends, so the key text is the prepared content followed by the generated
				// license.
				edtKey.Text += watlicgen.GeneratedWatcomLicense();
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnSaveLicense_Click(object sender, System.EventArgs e)
		{
			StreamWriter debugFile;

			try
			{
                if (saveFileDialog1.ShowDialog() == DialogResult.OK)
				{
					// If the dialog is cancelled, only the file write is skipped; the debug append
					// below still runs.
					File.WriteAllText(saveFileDialog1.FileName, edtKey.Text);
				}

				// The newline goes into the text box itself, so each save adds another line break
				// to edtHardwareID as well as to the debug file.
				edtHardwareID.Text += "\r\n";
				// AppendText creates the debug file if it is missing and keeps all earlier
				// entries, so the info box below shows the full history.
				debugFile = File.AppendText(DebugFile);
				debugFile.Write(edtHardwareID.Text);
				debugFile.WriteLine();
				debugFile.Close();

				edtInfo.Text = File.ReadAllText(DebugFile);
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void timer1_Tick(object sender, System.EventArgs e)
		{
			// Builds the same date lines as the constructor, minus the trailing "You left=" line.
			edtInfo.Text = "Today is" + "\r\n";
			edtInfo.Text +=  DateTime.Now.Year + "\r\n";
			edtInfo.Text +=  DateTime.Now.Month + "\r\n";
			edtInfo.Text +=  DateTime.Now.Day + "\r\n";
			edtInfo.Text +=  DateTime.Now.Hour + "\r\n";
			edtInfo.Text +=  DateTime.Now.Minute + "\r\n";
			edtInfo.Text +=  DateTime.Now.Second + "\r\n";
			edtInfo.Text +=  DateTime.Now.Millisecond + "\r\n";

			groupBox1.Text = edtInfo.Text;
		}

		private void groupBox1_Enter(object sender, System.EventArgs e)
		{
		}

		/// <summary>
		/// Each pass drops the first 8 (or 2) characters and stops once at most that many remain,
		/// so the result counts passes, not characters. For 20 characters in bit mode, the passes
		/// leave 12 and then 4, stopping at pass=1, so it returns 8. Input shorter than one chunk
		/// makes Remove throw.
		/// </summary>
		private int GetStringLength (string input, bool isBitLengthEvaluation)
		{
			int pass;

			if (isBitLengthEvaluation)
			{
				// The bound is checked against the shrinking string, but the break on the
				// remaining length normally ends the loop first.
				for (pass = 0; pass <= input.Length; pass++)
				{
					input = input.Remove(0, 8);
					if (input.Length <= 8) break;
				}
				return pass * 8;
			}
			else
			{
				for (pass = 0; pass <= input.Length; pass++)
				{
					input = input.Remove(0, 2);
					if (input.Length <= 2) break;
				}
				return pass * 2;
			}
		}

		/// <summary>
		/// Splits input into fixed chunks whose count comes from GetStringLength, so trailing
		/// characters are dropped. For 20 characters in 2-character mode the passes leave 18, 16
		/// and so on down to 2, giving 16 and thus 8 chunks that cover the first 16 characters. In
		/// 8-character mode 20 characters give 8, so one chunk holds the first 8.
		/// </summary>
		private string[] GetStringArray (string input, bool isBitLengthEvaluation)
		{
            int chunks, 
				index;
			if (isBitLengthEvaluation)
            {
                chunks = GetStringLength(input, isBitLengthEvaluation) / 8;
				string[] stringArray = new string[chunks];

				for (index = 0; index < chunks; index++)
				{
                    stringArray[index] = input.Substring(0, 8);
                    input = input.Remove(0, 8);
				}
				return stringArray;
			} 
			else
			{
                chunks = GetStringLength(input, isBitLengthEvaluation) / 2;
				string[] stringArray = new string[chunks];

				for (index = 0; index < chunks; index++)
				{
                    stringArray[index] = input.Substring(0, 2);
                    input = input.Remove(0, 2);
				}
				return stringArray;
			}
		}

		private void button1_Click(object sender, System.EventArgs e)
		{
			StreamWriter debugFile;

			try
			{
				if (openFileDialog1.ShowDialog() == DialogResult.OK)
				{
					File.WriteAllText(openFileDialog1.FileName, edtKey.Text);
				}

				// These two lines report the pass-based lengths for 8-character and 2-character
				// chunks of the current key text.
				edtHardwareID.Text = "Max SN length for testing=" + GetStringLength(edtKey.Text, true) + "\r\n";
				edtHardwareID.Text += "Max SN length for testing=" + GetStringLength(edtKey.Text, false) + "\r\n";
				edtHardwareID.Text += GetStringArray(edtKey.Text, false) + "\r\n";

				debugFile = File.AppendText(DebugFile);
				debugFile.Write(edtHardwareID.Text);
				debugFile.WriteLine();
				debugFile.Close();

				edtInfo.Text = File.ReadAllText(DebugFile);
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void btnEncode_Click(object sender, System.EventArgs e)
		{
			try
			{
				// If neither radio button is checked, nothing is encoded and edtPassword keeps its
				// text.
				if (radioSNLessThan50.Checked == true)
				{
					edtPassword.Text = watlicvall.SNToPassword(edtSN.Text);
					edtSNToNormal(edtPassword.Text);
				}
				else if (radioSNBetterThan50.Checked == true)
				{
					edtPassword.Text = watlicvall.GenerateSNKey(edtSN.Text);
					edtSNToNormal(edtPassword.Text);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("Exception : " + ex.Message);
			}
		}

		private void chkRegisteredUser_CheckedChanged(object sender, System.EventArgs e)
		{
		}

		private void btnGetPrimarySN_Click(object sender, System.EventArgs e)
		{
			// The designer hides this button, so this runs only if its Visible flag is changed.
			edtPrimarySN.Text = edtSN.Text;
		}

		private void btnReceivedSN_Click(object sender, System.EventArgs e)
		{
			string[] SNMixed;
			// Split returns at least one element, so index 0 exists; with no ':' it is the whole
			// text.
			SNMixed = edtPrimarySN.Text.Split(new char[1] {':'});
			edtSN.Text = SNMixed[0];
		}

		private void btnPassword_Click(object sender, System.EventArgs e)
		{
			// Needs at least 38 characters in edtPassword; there is no try block here, so shorter
			// text throws out of the click handler.
			edtKey.Text = edtPassword.Text.Substring(6, 32);
		}

		/// <summary>
		/// Each pass removes 21 characters at falling indexes, so earlier removals never shift the
		/// later positions. The first Remove(27, 2) needs at least 29 characters at the start of
		/// every pass, so 20 passes need at least 29 + 19 × 21 = 428 characters; shorter input
		/// throws into btnEncode_Click's catch.
		/// </summary>
		private void edtSNToNormal(string stringToConvert)
		{
			for (int a = 0; a < 20; a++)
			{
				stringToConvert = stringToConvert.Remove(27, 2);
				stringToConvert = stringToConvert.Remove(26, 1);
				stringToConvert = stringToConvert.Remove(23, 2);
				stringToConvert = stringToConvert.Remove(22, 1);
				stringToConvert = stringToConvert.Remove(19, 2);
				stringToConvert = stringToConvert.Remove(18, 1);
				stringToConvert = stringToConvert.Remove(15, 2);
				stringToConvert = stringToConvert.Remove(14, 1);
				stringToConvert = stringToConvert.Remove(11, 2);
				stringToConvert = stringToConvert.Remove(10, 1);
				stringToConvert = stringToConvert.Remove(7, 2);
				stringToConvert = stringToConvert.Remove(6, 1);
				stringToConvert = stringToConvert.Remove(3, 2);
				stringToConvert = stringToConvert.Remove(2, 1);
			}
			// Whatever the loop removed, edtSN ends up showing the current edtKey text.
			edtSN.Text = edtKey.Text;
		}
	}
}
