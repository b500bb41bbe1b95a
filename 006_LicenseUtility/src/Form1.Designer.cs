namespace LicenseUtility
{
    partial class Form1
    {
        /// <summary>
        /// Kötelező tervezői változó.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Az összes használt erőforrás felszabadítása.
        /// </summary>
        /// <param name="disposing">igaz, ha az felügyelt erőforrásokat szabadítani kell; különben hamis.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form-tervezőhőz generált kód

        /// <summary>
        /// A tervezőhöz szükséges metódus - ne módosítsa
        /// a tartalmát a kódszerkesztővel.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
            this.edtKey = new System.Windows.Forms.TextBox();
            this.chkProductLicensed = new System.Windows.Forms.CheckBox();
            this.chkTrialExpired = new System.Windows.Forms.CheckBox();
            this.chkHardwarelocked = new System.Windows.Forms.CheckBox();
            this.btnGenerateWatcomLicense = new System.Windows.Forms.Button();
            this.btnValidateWatcomLicense = new System.Windows.Forms.Button();
            this.edtHardwareID = new System.Windows.Forms.TextBox();
            this.edtLicenseKey = new System.Windows.Forms.TextBox();
            this.openFileDialog1 = new System.Windows.Forms.OpenFileDialog();
            this.saveFileDialog1 = new System.Windows.Forms.SaveFileDialog();
            this.timer1 = new System.Windows.Forms.Timer(this.components);
            this.label1 = new System.Windows.Forms.Label();
            this.edtAuthor = new System.Windows.Forms.TextBox();
            this.label2 = new System.Windows.Forms.Label();
            this.edtAuthorAddress = new System.Windows.Forms.TextBox();
            this.btnGenerateLicense = new System.Windows.Forms.Button();
            this.btnHardwareDetect = new System.Windows.Forms.Button();
            this.btnValidateLicense = new System.Windows.Forms.Button();
            this.btnLoadLicense = new System.Windows.Forms.Button();
            this.btnSaveLicense = new System.Windows.Forms.Button();
            this.label3 = new System.Windows.Forms.Label();
            this.edtProductName = new System.Windows.Forms.TextBox();
            this.label4 = new System.Windows.Forms.Label();
            this.label5 = new System.Windows.Forms.Label();
            this.edtOwner = new System.Windows.Forms.TextBox();
            this.label6 = new System.Windows.Forms.Label();
            this.edtOwnerAddress = new System.Windows.Forms.TextBox();
            this.dateTimePicker1 = new System.Windows.Forms.DateTimePicker();
            this.label7 = new System.Windows.Forms.Label();
            this.label8 = new System.Windows.Forms.Label();
            this.monthCalendar1 = new System.Windows.Forms.MonthCalendar();
            this.edtSerialNo = new System.Windows.Forms.TextBox();
            this.label9 = new System.Windows.Forms.Label();
            this.chkTrial = new System.Windows.Forms.CheckBox();
            this.label10 = new System.Windows.Forms.Label();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.edtInfo = new System.Windows.Forms.TextBox();
            this.chkRegisteredUser = new System.Windows.Forms.CheckBox();
            this.ebtHardwareInfo = new System.Windows.Forms.TextBox();
            this.label11 = new System.Windows.Forms.Label();
            this.button1 = new System.Windows.Forms.Button();
            this.label12 = new System.Windows.Forms.Label();
            this.lbSolutionNumber = new System.Windows.Forms.ListBox();
            this.label13 = new System.Windows.Forms.Label();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.radioSNBetterThan50 = new System.Windows.Forms.RadioButton();
            this.radioSNLessThan50 = new System.Windows.Forms.RadioButton();
            this.label14 = new System.Windows.Forms.Label();
            this.btnGetPrimarySN = new System.Windows.Forms.Button();
            this.edtPrimarySN = new System.Windows.Forms.TextBox();
            this.label15 = new System.Windows.Forms.Label();
            this.edtSN = new System.Windows.Forms.TextBox();
            this.label16 = new System.Windows.Forms.Label();
            this.edtPassword = new System.Windows.Forms.TextBox();
            this.btnReceivedSN = new System.Windows.Forms.Button();
            this.btnPassword = new System.Windows.Forms.Button();
            this.btnEncode = new System.Windows.Forms.Button();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.SuspendLayout();
            // 
            // edtKey
            // 
            this.edtKey.Location = new System.Drawing.Point(-1, 410);
            this.edtKey.Multiline = true;
            this.edtKey.Name = "edtKey";
            this.edtKey.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.edtKey.Size = new System.Drawing.Size(824, 54);
            this.edtKey.TabIndex = 0;
            this.edtKey.Text = resources.GetString("edtKey.Text");
            // 
            // chkProductLicensed
            // 
            this.chkProductLicensed.AutoSize = true;
            this.chkProductLicensed.Location = new System.Drawing.Point(596, 281);
            this.chkProductLicensed.Name = "chkProductLicensed";
            this.chkProductLicensed.Size = new System.Drawing.Size(214, 17);
            this.chkProductLicensed.TabIndex = 1;
            this.chkProductLicensed.Text = "WatcomLicense.ProductLicensed property";
            this.chkProductLicensed.UseVisualStyleBackColor = true;
            // 
            // chkTrialExpired
            // 
            this.chkTrialExpired.AutoSize = true;
            this.chkTrialExpired.Location = new System.Drawing.Point(596, 258);
            this.chkTrialExpired.Name = "chkTrialExpired";
            this.chkTrialExpired.Size = new System.Drawing.Size(185, 17);
            this.chkTrialExpired.TabIndex = 2;
            this.chkTrialExpired.Text = "WatcomLicense.TrialExpired property";
            this.chkTrialExpired.UseVisualStyleBackColor = true;
            // 
            // chkHardwarelocked
            // 
            this.chkHardwarelocked.AutoSize = true;
            this.chkHardwarelocked.Location = new System.Drawing.Point(596, 304);
            this.chkHardwarelocked.Name = "chkHardwarelocked";
            this.chkHardwarelocked.Size = new System.Drawing.Size(205, 17);
            this.chkHardwarelocked.TabIndex = 3;
            this.chkHardwarelocked.Text = "WatcomLicense.HardwareLocked ";
            this.chkHardwarelocked.UseVisualStyleBackColor = true;
            // 
            // btnGenerateWatcomLicense
            // 
            this.btnGenerateWatcomLicense.Location = new System.Drawing.Point(15, 518);
            this.btnGenerateWatcomLicense.Name = "btnGenerateWatcomLicense";
            this.btnGenerateWatcomLicense.Size = new System.Drawing.Size(158, 23);
            this.btnGenerateWatcomLicense.TabIndex = 4;
            this.btnGenerateWatcomLicense.Text = "GenerateWatcomLicense";
            this.btnGenerateWatcomLicense.UseVisualStyleBackColor = true;
            this.btnGenerateWatcomLicense.Click += new System.EventHandler(this.btnGenerateWatcomLicense_Click);
            // 
            // btnValidateWatcomLicense
            // 
            this.btnValidateWatcomLicense.Location = new System.Drawing.Point(15, 547);
            this.btnValidateWatcomLicense.Name = "btnValidateWatcomLicense";
            this.btnValidateWatcomLicense.Size = new System.Drawing.Size(141, 23);
            this.btnValidateWatcomLicense.TabIndex = 5;
            this.btnValidateWatcomLicense.Text = "ValidateWatcomLicense";
            this.btnValidateWatcomLicense.UseVisualStyleBackColor = true;
            this.btnValidateWatcomLicense.Click += new System.EventHandler(this.btnValidateWatcomLicense_Click);
            // 
            // edtHardwareID
            // 
            this.edtHardwareID.Location = new System.Drawing.Point(123, 476);
            this.edtHardwareID.Name = "edtHardwareID";
            this.edtHardwareID.Size = new System.Drawing.Size(654, 20);
            this.edtHardwareID.TabIndex = 6;
            // 
            // edtLicenseKey
            // 
            this.edtLicenseKey.Location = new System.Drawing.Point(123, 502);
            this.edtLicenseKey.Name = "edtLicenseKey";
            this.edtLicenseKey.Size = new System.Drawing.Size(654, 20);
            this.edtLicenseKey.TabIndex = 7;
            // 
            // openFileDialog1
            // 
            this.openFileDialog1.Filter = "KeyFile|*.key";
            // 
            // timer1
            // 
            this.timer1.Interval = 1000;
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(13, 111);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(150, 13);
            this.label1.TabIndex = 9;
            this.label1.Text = "License Instructions received from";
            // 
            // edtAuthor
            // 
            this.edtAuthor.Location = new System.Drawing.Point(171, 108);
            this.edtAuthor.Name = "edtAuthor";
            this.edtAuthor.Size = new System.Drawing.Size(478, 20);
            this.edtAuthor.TabIndex = 10;
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(13, 137);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(147, 13);
            this.label2.TabIndex = 11;
            this.label2.Text = "Address of the author of code";
            // 
            // edtAuthorAddress
            // 
            this.edtAuthorAddress.Location = new System.Drawing.Point(171, 134);
            this.edtAuthorAddress.Name = "edtAuthorAddress";
            this.edtAuthorAddress.Size = new System.Drawing.Size(478, 20);
            this.edtAuthorAddress.TabIndex = 12;
            // 
            // btnGenerateLicense
            // 
            this.btnGenerateLicense.Location = new System.Drawing.Point(15, 453);
            this.btnGenerateLicense.Name = "btnGenerateLicense";
            this.btnGenerateLicense.Size = new System.Drawing.Size(107, 23);
            this.btnGenerateLicense.TabIndex = 13;
            this.btnGenerateLicense.Text = "GenerateLicense";
            this.btnGenerateLicense.UseVisualStyleBackColor = true;
            this.btnGenerateLicense.Click += new System.EventHandler(this.btnGenerateLicense_Click);
            // 
            // btnHardwareDetect
            // 
            this.btnHardwareDetect.Location = new System.Drawing.Point(15, 477);
            this.btnHardwareDetect.Name = "btnHardwareDetect";
            this.btnHardwareDetect.Size = new System.Drawing.Size(106, 23);
            this.btnHardwareDetect.TabIndex = 14;
            this.btnHardwareDetect.Text = "HardwareDetect";
            this.btnHardwareDetect.UseVisualStyleBackColor = true;
            this.btnHardwareDetect.Click += new System.EventHandler(this.btnHardwareDetect_Click);
            // 
            // btnValidateLicense
            // 
            this.btnValidateLicense.Location = new System.Drawing.Point(15, 502);
            this.btnValidateLicense.Name = "btnValidateLicense";
            this.btnValidateLicense.Size = new System.Drawing.Size(106, 23);
            this.btnValidateLicense.TabIndex = 15;
            this.btnValidateLicense.Text = "ValidateLicense";
            this.btnValidateLicense.UseVisualStyleBackColor = true;
            this.btnValidateLicense.Click += new System.EventHandler(this.btnValidateLicense_Click);
            // 
            // btnLoadLicense
            // 
            this.btnLoadLicense.Location = new System.Drawing.Point(179, 547);
            this.btnLoadLicense.Name = "btnLoadLicense";
            this.btnLoadLicense.Size = new System.Drawing.Size(34, 23);
            this.btnLoadLicense.TabIndex = 16;
            this.btnLoadLicense.Text = "...";
            this.btnLoadLicense.UseVisualStyleBackColor = true;
            this.btnLoadLicense.Click += new System.EventHandler(this.btnLoadLicense_Click);
            // 
            // btnSaveLicense
            // 
            this.btnSaveLicense.Location = new System.Drawing.Point(213, 547);
            this.btnSaveLicense.Name = "btnSaveLicense";
            this.btnSaveLicense.Size = new System.Drawing.Size(34, 23);
            this.btnSaveLicense.TabIndex = 17;
            this.btnSaveLicense.Text = "...";
            this.btnSaveLicense.UseVisualStyleBackColor = true;
            this.btnSaveLicense.Click += new System.EventHandler(this.btnSaveLicense_Click);
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(13, 84);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(114, 13);
            this.label3.TabIndex = 18;
            this.label3.Text = "Name of product owner";
            // 
            // edtProductName
            // 
            this.edtProductName.Location = new System.Drawing.Point(171, 81);
            this.edtProductName.Name = "edtProductName";
            this.edtProductName.Size = new System.Drawing.Size(133, 20);
            this.edtProductName.TabIndex = 19;
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.Location = new System.Drawing.Point(13, 161);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(77, 13);
            this.label4.TabIndex = 20;
            this.label4.Text = "Name of owner";
            // 
            // label5
            // 
            this.label5.AutoSize = true;
            this.label5.Location = new System.Drawing.Point(13, 190);
            this.label5.Name = "label5";
            this.label5.Size = new System.Drawing.Size(110, 13);
            this.label5.TabIndex = 22;
            this.label5.Text = "Address of owner code";
            // 
            // edtOwner
            // 
            this.edtOwner.Location = new System.Drawing.Point(171, 160);
            this.edtOwner.Name = "edtOwner";
            this.edtOwner.Size = new System.Drawing.Size(478, 20);
            this.edtOwner.TabIndex = 24;
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Location = new System.Drawing.Point(13, 216);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(113, 13);
            this.label6.TabIndex = 25;
            this.label6.Text = "Address of the occunder";
            // 
            // edtOwnerAddress
            // 
            this.edtOwnerAddress.Location = new System.Drawing.Point(171, 213);
            this.edtOwnerAddress.Name = "edtOwnerAddress";
            this.edtOwnerAddress.Size = new System.Drawing.Size(307, 20);
            this.edtOwnerAddress.TabIndex = 26;
            // 
            // dateTimePicker1
            // 
            this.dateTimePicker1.CustomFormat = "yyyy-MM-dd";
            this.dateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
            this.dateTimePicker1.Location = new System.Drawing.Point(171, 239);
            this.dateTimePicker1.Name = "dateTimePicker1";
            this.dateTimePicker1.Size = new System.Drawing.Size(109, 20);
            this.dateTimePicker1.TabIndex = 27;
            // 
            // label7
            // 
            this.label7.AutoSize = true;
            this.label7.Location = new System.Drawing.Point(13, 242);
            this.label7.Name = "label7";
            this.label7.Size = new System.Drawing.Size(58, 13);
            this.label7.TabIndex = 28;
            this.label7.Text = "Valid since";
            // 
            // label8
            // 
            this.label8.AutoSize = true;
            this.label8.Location = new System.Drawing.Point(284, 242);
            this.label8.Name = "label8";
            this.label8.Size = new System.Drawing.Size(55, 13);
            this.label8.TabIndex = 29;
            this.label8.Text = "Valid until";
            // 
            // monthCalendar1
            // 
            this.monthCalendar1.CalendarDimensions = new System.Drawing.Size(2, 1);
            this.monthCalendar1.ImeMode = System.Windows.Forms.ImeMode.Off;
            this.monthCalendar1.Location = new System.Drawing.Point(341, 243);
            this.monthCalendar1.Name = "monthCalendar1";
            this.monthCalendar1.TabIndex = 30;
            // 
            // edtSerialNo
            // 
            this.edtSerialNo.Location = new System.Drawing.Point(171, 52);
            this.edtSerialNo.Name = "edtSerialNo";
            this.edtSerialNo.ReadOnly = true;
            this.edtSerialNo.Size = new System.Drawing.Size(478, 20);
            this.edtSerialNo.TabIndex = 31;
            // 
            // label9
            // 
            this.label9.AutoSize = true;
            this.label9.Location = new System.Drawing.Point(13, 55);
            this.label9.Name = "label9";
            this.label9.Size = new System.Drawing.Size(69, 13);
            this.label9.TabIndex = 32;
            this.label9.Text = "Serial / Pass.";
            // 
            // chkTrial
            // 
            this.chkTrial.AutoSize = true;
            this.chkTrial.Location = new System.Drawing.Point(16, 187);
            this.chkTrial.Name = "chkTrial";
            this.chkTrial.Size = new System.Drawing.Size(46, 17);
            this.chkTrial.TabIndex = 33;
            this.chkTrial.Text = "Trial";
            this.chkTrial.UseVisualStyleBackColor = true;
            // 
            // label10
            // 
            this.label10.AutoSize = true;
            this.label10.BackColor = System.Drawing.SystemColors.ButtonHighlight;
            this.label10.Location = new System.Drawing.Point(698, 416);
            this.label10.Name = "label10";
            this.label10.Size = new System.Drawing.Size(35, 13);
            this.label10.TabIndex = 34;
            this.label10.Text = "label10";
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.edtInfo);
            this.groupBox1.Location = new System.Drawing.Point(360, 239);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(120, 96);
            this.groupBox1.TabIndex = 35;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Today is";
            this.groupBox1.Enter += new System.EventHandler(this.groupBox1_Enter);
            // 
            // edtInfo
            // 
            this.edtInfo.Location = new System.Drawing.Point(20, 123);
            this.edtInfo.Multiline = true;
            this.edtInfo.Name = "edtInfo";
            this.edtInfo.ReadOnly = true;
            this.edtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.edtInfo.Size = new System.Drawing.Size(518, 75);
            this.edtInfo.TabIndex = 36;
            // 
            // chkRegisteredUser
            // 
            this.chkRegisteredUser.AutoSize = true;
            this.chkRegisteredUser.Location = new System.Drawing.Point(466, 213);
            this.chkRegisteredUser.Name = "chkRegisteredUser";
            this.chkRegisteredUser.Size = new System.Drawing.Size(103, 17);
            this.chkRegisteredUser.TabIndex = 36;
            this.chkRegisteredUser.Text = "Registered User";
            this.chkRegisteredUser.UseVisualStyleBackColor = true;
            this.chkRegisteredUser.CheckedChanged += new System.EventHandler(this.chkRegisteredUser_CheckedChanged);
            // 
            // ebtHardwareInfo
            // 
            this.ebtHardwareInfo.Location = new System.Drawing.Point(5, 323);
            this.ebtHardwareInfo.Multiline = true;
            this.ebtHardwareInfo.Name = "ebtHardwareInfo";
            this.ebtHardwareInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
            this.ebtHardwareInfo.Size = new System.Drawing.Size(819, 84);
            this.ebtHardwareInfo.TabIndex = 37;
            // 
            // label11
            // 
            this.label11.AutoSize = true;
            this.label11.Location = new System.Drawing.Point(13, 13);
            this.label11.Name = "label11";
            this.label11.Size = new System.Drawing.Size(175, 13);
            this.label11.TabIndex = 38;
            this.label11.Text = "For every code combination separate";
            // 
            // button1
            // 
            this.button1.Location = new System.Drawing.Point(142, 264);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(23, 20);
            this.button1.TabIndex = 39;
            this.button1.Text = "...";
            this.button1.UseVisualStyleBackColor = true;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // label12
            // 
            this.label12.AutoSize = true;
            this.label12.Location = new System.Drawing.Point(14, 264);
            this.label12.Name = "label12";
            this.label12.Size = new System.Drawing.Size(92, 13);
            this.label12.TabIndex = 40;
            this.label12.Text = "Solution number ~";
            // 
            // lbSolutionNumber
            // 
            this.lbSolutionNumber.FormattingEnabled = true;
            this.lbSolutionNumber.Location = new System.Drawing.Point(849, 84);
            this.lbSolutionNumber.Name = "lbSolutionNumber";
            this.lbSolutionNumber.Size = new System.Drawing.Size(37, 420);
            this.lbSolutionNumber.TabIndex = 41;
            // 
            // label13
            // 
            this.label13.AutoSize = true;
            this.label13.Location = new System.Drawing.Point(933, 84);
            this.label13.Name = "label13";
            this.label13.Size = new System.Drawing.Size(99, 13);
            this.label13.TabIndex = 42;
            this.label13.Text = "to long solution key";
            // 
            // groupBox2
            // 
            this.groupBox2.Controls.Add(this.radioSNBetterThan50);
            this.groupBox2.Controls.Add(this.radioSNLessThan50);
            this.groupBox2.Controls.Add(this.label14);
            this.groupBox2.Controls.Add(this.btnGetPrimarySN);
            this.groupBox2.Controls.Add(this.edtPrimarySN);
            this.groupBox2.Controls.Add(this.label15);
            this.groupBox2.Controls.Add(this.edtSN);
            this.groupBox2.Controls.Add(this.label16);
            this.groupBox2.Controls.Add(this.edtPassword);
            this.groupBox2.Controls.Add(this.btnReceivedSN);
            this.groupBox2.Controls.Add(this.btnPassword);
            this.groupBox2.Controls.Add(this.btnEncode);
            this.groupBox2.Controls.Add(this.label12);
            this.groupBox2.Controls.Add(this.button1);
            this.groupBox2.Location = new System.Drawing.Point(658, 34);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(183, 262);
            this.groupBox2.TabIndex = 43;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Primary serial number";
            // 
            // radioSNBetterThan50
            // 
            this.radioSNBetterThan50.AutoSize = true;
            this.radioSNBetterThan50.Location = new System.Drawing.Point(17, 72);
            this.radioSNBetterThan50.Name = "radioSNBetterThan50";
            this.radioSNBetterThan50.Size = new System.Drawing.Size(150, 17);
            this.radioSNBetterThan50.TabIndex = 53;
            this.radioSNBetterThan50.TabStop = true;
            this.radioSNBetterThan50.Text = "solution SN >= 50 bit length";
            this.radioSNBetterThan50.UseVisualStyleBackColor = true;
            // 
            // radioSNLessThan50
            // 
            this.radioSNLessThan50.AutoSize = true;
            this.radioSNLessThan50.Location = new System.Drawing.Point(17, 50);
            this.radioSNLessThan50.Name = "radioSNLessThan50";
            this.radioSNLessThan50.Size = new System.Drawing.Size(150, 17);
            this.radioSNLessThan50.TabIndex = 52;
            this.radioSNLessThan50.TabStop = true;
            this.radioSNLessThan50.Text = "solution SN < 50 bit length";
            this.radioSNLessThan50.UseVisualStyleBackColor = true;
            // 
            // label14
            // 
            this.label14.AutoSize = true;
            this.label14.Location = new System.Drawing.Point(14, 13);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(74, 13);
            this.label14.TabIndex = 51;
            this.label14.Text = "Number of SN";
            // 
            // btnGetPrimarySN
            // 
            this.btnGetPrimarySN.Location = new System.Drawing.Point(0, 176);
            this.btnGetPrimarySN.Name = "btnGetPrimarySN";
            this.btnGetPrimarySN.Size = new System.Drawing.Size(17, 20);
            this.btnGetPrimarySN.TabIndex = 50;
            this.btnGetPrimarySN.Text = "<";
            this.btnGetPrimarySN.UseVisualStyleBackColor = true;
            this.btnGetPrimarySN.Visible = false;
            this.btnGetPrimarySN.Click += new System.EventHandler(this.btnGetPrimarySN_Click);
            // 
            // edtPrimarySN
            // 
            this.edtPrimarySN.Location = new System.Drawing.Point(18, 177);
            this.edtPrimarySN.Name = "edtPrimarySN";
            this.edtPrimarySN.Size = new System.Drawing.Size(147, 20);
            this.edtPrimarySN.TabIndex = 49;
            // 
            // label15
            // 
            this.label15.AutoSize = true;
            this.label15.Location = new System.Drawing.Point(14, 161);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(72, 13);
            this.label15.TabIndex = 49;
            this.label15.Text = "Primary number of SN";
            // 
            // edtSN
            // 
            this.edtSN.Location = new System.Drawing.Point(18, 128);
            this.edtSN.Name = "edtSN";
            this.edtSN.ReadOnly = true;
            this.edtSN.Size = new System.Drawing.Size(147, 20);
            this.edtSN.TabIndex = 47;
            // 
            // label16
            // 
            this.label16.AutoSize = true;
            this.label16.Location = new System.Drawing.Point(14, 112);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(56, 13);
            this.label16.TabIndex = 48;
            this.label16.Text = "Serial / Pass.";
            // 
            // edtPassword
            // 
            this.edtPassword.Location = new System.Drawing.Point(18, 225);
            this.edtPassword.Name = "edtPassword";
            this.edtPassword.Size = new System.Drawing.Size(147, 20);
            this.edtPassword.TabIndex = 46;
            // 
            // btnReceivedSN
            // 
            this.btnReceivedSN.Location = new System.Drawing.Point(135, 152);
            this.btnReceivedSN.Name = "btnReceivedSN";
            this.btnReceivedSN.Size = new System.Drawing.Size(30, 20);
            this.btnReceivedSN.TabIndex = 45;
            this.btnReceivedSN.Text = "--->";
            this.btnReceivedSN.UseVisualStyleBackColor = true;
            this.btnReceivedSN.Click += new System.EventHandler(this.btnReceivedSN_Click);
            // 
            // btnPassword
            // 
            this.btnPassword.Location = new System.Drawing.Point(135, 200);
            this.btnPassword.Name = "btnPassword";
            this.btnPassword.Size = new System.Drawing.Size(30, 20);
            this.btnPassword.TabIndex = 44;
            this.btnPassword.Text = "--->";
            this.btnPassword.UseVisualStyleBackColor = true;
            this.btnPassword.Click += new System.EventHandler(this.btnPassword_Click);
            // 
            // btnEncode
            // 
            this.btnEncode.Location = new System.Drawing.Point(142, 240);
            this.btnEncode.Name = "btnEncode";
            this.btnEncode.Size = new System.Drawing.Size(23, 20);
            this.btnEncode.TabIndex = 42;
            this.btnEncode.Text = "...";
            this.btnEncode.UseVisualStyleBackColor = true;
            this.btnEncode.Click += new System.EventHandler(this.btnEncode_Click);
            // 
            // Form1
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(837, 430);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.label13);
            this.Controls.Add(this.lbSolutionNumber);
            this.Controls.Add(this.ebtHardwareInfo);
            this.Controls.Add(this.chkRegisteredUser);
            this.Controls.Add(this.groupBox1);
            this.Controls.Add(this.label10);
            this.Controls.Add(this.chkTrial);
            this.Controls.Add(this.label9);
            this.Controls.Add(this.edtSerialNo);
            this.Controls.Add(this.monthCalendar1);
            this.Controls.Add(this.label8);
            this.Controls.Add(this.label7);
            this.Controls.Add(this.dateTimePicker1);
            this.Controls.Add(this.edtOwnerAddress);
            this.Controls.Add(this.label6);
            this.Controls.Add(this.edtOwner);
            this.Controls.Add(this.label5);
            this.Controls.Add(this.label4);
            this.Controls.Add(this.edtProductName);
            this.Controls.Add(this.label3);
            this.Controls.Add(this.btnSaveLicense);
            this.Controls.Add(this.btnLoadLicense);
            this.Controls.Add(this.btnValidateLicense);
            this.Controls.Add(this.btnHardwareDetect);
            this.Controls.Add(this.btnGenerateLicense);
            this.Controls.Add(this.edtAuthorAddress);
            this.Controls.Add(this.label2);
            this.Controls.Add(this.edtAuthor);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.edtLicenseKey);
            this.Controls.Add(this.edtHardwareID);
            this.Controls.Add(this.btnValidateWatcomLicense);
            this.Controls.Add(this.btnGenerateWatcomLicense);
            this.Controls.Add(this.chkHardwarelocked);
            this.Controls.Add(this.chkTrialExpired);
            this.Controls.Add(this.chkProductLicensed);
            this.Controls.Add(this.edtKey);
            this.Name = "Form1";
            this.Text = "License Utility";
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        private System.Windows.Forms.TextBox edtKey;
        private System.Windows.Forms.CheckBox chkProductLicensed;
        private System.Windows.Forms.CheckBox chkTrialExpired;
        private System.Windows.Forms.CheckBox chkHardwarelocked;
        private System.Windows.Forms.Button btnGenerateWatcomLicense;
        private System.Windows.Forms.Button btnValidateWatcomLicense;
        private System.Windows.Forms.TextBox edtHardwareID;
        private System.Windows.Forms.TextBox edtLicenseKey;
        private System.Windows.Forms.OpenFileDialog openFileDialog1;
        private System.Windows.Forms.SaveFileDialog saveFileDialog1;
        private System.Windows.Forms.Timer timer1;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.TextBox edtAuthor;
        private System.Windows.Forms.Label label2;
        private System.Windows.Forms.TextBox edtAuthorAddress;
        private System.Windows.Forms.Button btnGenerateLicense;
        private System.Windows.Forms.Button btnHardwareDetect;
        private System.Windows.Forms.Button btnValidateLicense;
        private System.Windows.Forms.Button btnLoadLicense;
        private System.Windows.Forms.Button btnSaveLicense;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.TextBox edtProductName;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.TextBox edtOwner;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.TextBox edtOwnerAddress;
        private System.Windows.Forms.DateTimePicker dateTimePicker1;
        private System.Windows.Forms.Label label7;
        private System.Windows.Forms.Label label8;
        private System.Windows.Forms.MonthCalendar monthCalendar1;
        private System.Windows.Forms.TextBox edtSerialNo;
        private System.Windows.Forms.Label label9;
        private System.Windows.Forms.CheckBox chkTrial;
        private System.Windows.Forms.Label label10;
        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.TextBox edtInfo;
        private System.Windows.Forms.CheckBox chkRegisteredUser;
        private System.Windows.Forms.TextBox ebtHardwareInfo;
        private System.Windows.Forms.Label label11;
        private System.Windows.Forms.Button button1;
        private System.Windows.Forms.Label label12;
        private System.Windows.Forms.ListBox lbSolutionNumber;
        private System.Windows.Forms.Label label13;
        private System.Windows.Forms.GroupBox groupBox2;
        private System.Windows.Forms.RadioButton radioSNBetterThan50;
        private System.Windows.Forms.RadioButton radioSNLessThan50;
        private System.Windows.Forms.Label label14;
        private System.Windows.Forms.Button btnGetPrimarySN;
        private System.Windows.Forms.TextBox edtPrimarySN;
        private System.Windows.Forms.Label label15;
        private System.Windows.Forms.TextBox edtSN;
        private System.Windows.Forms.Label label16;
        private System.Windows.Forms.TextBox edtPassword;
        private System.Windows.Forms.Button btnReceivedSN;
        private System.Windows.Forms.Button btnPassword;
        private System.Windows.Forms.Button btnEncode;
    }
}
