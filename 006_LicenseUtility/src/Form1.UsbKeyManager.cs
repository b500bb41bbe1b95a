/*
 * Main window of a license utility that scans connected USB license keys, shows them, and lets the
 * user initialize keys, add licenses and build update files. Form1_Load shows a splash, starts a
 * WMI watcher for USB controller device changes, and arms a one-shot timer whose tick runs the
 * first Display. Display either runs bgWorker1 behind a modal ScanningKeysDialog (live view) or
 * counts the licenses already held in _impl (stored view). The worker's completion handler then
 * refreshes the view and closes the dialog. All session state lives in the shared impl_t instance,
 * which the form disposes before its components.
 */
using VelmeRel.Controls;
using System;
using System.CodeDom.Compiler;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Runtime.ExceptionServices;
using System.Runtime.Versioning;
using System.Windows.Forms;
using std;

namespace LicenseUtility
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Owns the native license data held behind _licenses along with the form's per-session
		/// state. _licenses is released through Module1.bzn and Module1.delete, and that release
		/// happens only when Dispose is called with true.
		/// </summary>
		public class impl_t : IDisposable
		{
			/// <summary>
			/// Native license data passed to Module1.doc for the stored-view count and to
			/// CreateUpdateFileWizard; freed by Dispose(true) when non-null.
			/// </summary>
			unsafe public std.jt* _licenses;
			/// <summary>
			/// Read by Display and PropChangedEvent; Display calls Check_Developer_Key just before
			/// reading it.
			/// </summary>
			public bool _developer_key;
			public int _keys;
			/// <summary>
			/// Cleared by the completion handler before it reruns the create-update handler, so
			/// each apply triggers that rerun only once.
			/// </summary>
			public bool _fire_createUpdate;
			/// <summary>
			/// True selects a scan of connected keys; false selects the stored-data view drawn on a
			/// red background.
			/// </summary>
			public bool _live;
			/// <summary>
			/// Set to null every time the view switches back to live keys.
			/// </summary>
			public string _filename;
			public Timer _tmrStartup;
			/// <summary>
			/// A new dialog is created for each live Display and closed by
			/// bgWorker1_RunWorkerCompleted.
			/// </summary>
			public ScanningKeysDialog _prog_dlg;
			public System.Windows.Forms.WebBrowser _html_panel;
			/// <summary>
			/// Module1.bzn is called on the pointer before Module1.delete frees it, the same order
			/// Dispose(bool) uses.
			/// </summary>
			private unsafe void ReleaseLicenses()
			{
				std.jt* licenses = _licenses;
				if (licenses != null)
				{
					Module1.bzn(licenses);
					Module1.delete((void*)licenses);
				}
			}

			/// <summary>
			/// With disposing false, nothing is released.
			/// </summary>
			unsafe protected virtual void Dispose(bool disposing)
			{
				if (disposing)
				{
					std.jt* licenses = _licenses;
					if (licenses != null)
					{
						Module1.bzn(licenses);
						Module1.delete((void*)licenses);
					}
				}
			}

			/// <summary>
			/// Standard dispose pattern: releases the native data, then tells the garbage collector
			/// no finalization is needed.
			/// </summary>
			public void Dispose()
			{
				Dispose(true);
				GC.SuppressFinalize(this);
			}
		}

		/// <summary>
		/// Created and started in Form1_Load; its EventArrived events go to USBEvent_raw.
		/// </summary>
		private System.Management.ManagementEventWatcher watcher;
		private System.Windows.Forms.StatusStrip statusStrip1;
		private System.Windows.Forms.ToolStripStatusLabel statKeyCount;
		private System.Windows.Forms.MenuStrip menu;
		private System.Windows.Forms.ToolStripMenuItem keyToolStripMenuItem;
		private System.Windows.Forms.Button btnApplyChanges;
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.ToolStripMenuItem viewToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem refreshToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem programNewKeyToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initAppKeypMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initAXPMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initPS400MenuItem;
		private System.Windows.Forms.ToolStripMenuItem initSimKeyMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initDemoMoireKeyMenuItem;
		private System.ComponentModel.BackgroundWorker bgWorker1;
		private System.Windows.Forms.ToolStripMenuItem fileToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem applyUpdateToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem createUpdateFileToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem printReportFileToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem exitToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem helpToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem aboutToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem saveKeyConfigurationToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem loadKeyConfigurationToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem showConnectedKeysToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem saveReportToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem addEquipmentLicenseToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem addMP10MenuItem;
		private System.Windows.Forms.ToolStripMenuItem addDICMenuItem;
		private System.Windows.Forms.ToolStripMenuItem addCMMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initMP10KeyMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initDICKeyMenuItem;
		private System.Windows.Forms.ToolStripMenuItem insertEquipmentToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem addAXPMenuItem;
		private System.Windows.Forms.ToolStripMenuItem addPS400MenuItem;
		private System.Windows.Forms.ToolStripMenuItem addSimulationMenuItem;
		private System.Windows.Forms.ToolStripMenuItem initPS200MenuItem;
		private System.Windows.Forms.ToolStripMenuItem addPS200MenuItem;
		private System.Windows.Forms.ToolStripMenuItem initPS600MenuItem;
		private System.Windows.Forms.ToolStripMenuItem initDFPMenuItem;

		/// <summary>
		/// Created first in the constructor, so it exists before any event handler can read it.
		/// </summary>
		private impl_t _impl;

		private System.ComponentModel.Container components;

		public Form1()
		{
			// If InitializeComponent throws, the partly built form is disposed through the base
			// class, and the exception still propagates.
			bool initialized = false;
			try
			{
				_impl = new impl_t();
				InitializeComponent();
				initialized = true;
			}
			finally
			{
				if (!initialized)
				{
					// base.Dispose calls the Form implementation directly, not this class's
					// override, so ReleaseResources does not run; a fresh impl_t still has
					// _licenses null, so there is no native data to free.
					base.Dispose(true);
				}
			}
		}

		private void ReleaseResources()
		{
			// _impl is disposed before components so the native license data is released while the
			// form's own components still exist.
			if (_impl != null)
			{
				_impl.Dispose();
			}
			if (components != null)
			{
				components.Dispose();
			}
		}

		/// <summary>
		/// Creates every control, then sets properties between SuspendLayout and ResumeLayout so
		/// layout runs once at the end. The Initialize Key menu and the Apply Changes button start
		/// hidden. Show Connected Keys starts checked and disabled, the same state
		/// showConnectedKeysToolStripMenuItem_Click sets for the live view.
		/// </summary>
		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.statusStrip1 = new System.Windows.Forms.StatusStrip();
			this.statKeyCount = new System.Windows.Forms.ToolStripStatusLabel();
			this.menu = new System.Windows.Forms.MenuStrip();
			this.fileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.applyUpdateToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.createUpdateFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.loadKeyConfigurationToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.saveKeyConfigurationToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.saveReportToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.printReportFileToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.exitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.viewToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.showConnectedKeysToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.refreshToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.keyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initAppKeypMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initAXPMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initPS600MenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initPS400MenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initPS200MenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addEquipmentLicenseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addMP10MenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addDICMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addCMMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initSimKeyMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initDemoMoireKeyMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initMP10KeyMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.initDICKeyMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.insertEquipmentToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addAXPMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addPS400MenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addPS200MenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.addSimulationMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.helpToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.aboutToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.programNewKeyToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.btnApplyChanges = new System.Windows.Forms.Button();
			this.panel1 = new System.Windows.Forms.Panel();
			this.bgWorker1 = new System.ComponentModel.BackgroundWorker();
			this.initDFPMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.statusStrip1.SuspendLayout();
			this.menu.SuspendLayout();
			SuspendLayout();
			this.statusStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[1] { this.statKeyCount });
			this.statusStrip1.Location = new System.Drawing.Point(0, 519);
			this.statusStrip1.Name = "statusStrip1";
			this.statusStrip1.Size = new System.Drawing.Size(786, 22);
			this.statusStrip1.TabIndex = 0;
			this.statusStrip1.Text = "statusStrip1";
			this.statKeyCount.Name = "statKeyCount";
			this.statKeyCount.Size = new System.Drawing.Size(0, 17);
			this.menu.Items.AddRange(new System.Windows.Forms.ToolStripItem[4] { this.fileToolStripMenuItem, this.viewToolStripMenuItem, this.keyToolStripMenuItem, this.helpToolStripMenuItem });
			this.menu.Location = new System.Drawing.Point(0, 0);
			this.menu.Name = "menu";
			this.menu.Size = new System.Drawing.Size(786, 24);
			this.menu.TabIndex = 1;
			this.menu.Text = "menuStrip1";
			this.fileToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[7] { this.applyUpdateToolStripMenuItem, this.createUpdateFileToolStripMenuItem, this.loadKeyConfigurationToolStripMenuItem, this.saveKeyConfigurationToolStripMenuItem, this.saveReportToolStripMenuItem, this.printReportFileToolStripMenuItem, this.exitToolStripMenuItem });
			this.fileToolStripMenuItem.Name = "fileToolStripMenuItem";
			this.fileToolStripMenuItem.Size = new System.Drawing.Size(37, 20);
			this.fileToolStripMenuItem.Text = "&File";
			this.applyUpdateToolStripMenuItem.Name = "applyUpdateToolStripMenuItem";
			this.applyUpdateToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.applyUpdateToolStripMenuItem.Text = "&Apply Update File...";
			this.applyUpdateToolStripMenuItem.Click += new System.EventHandler(applyUpdateToolStripMenuItem_Click);
			this.createUpdateFileToolStripMenuItem.Name = "createUpdateFileToolStripMenuItem";
			this.createUpdateFileToolStripMenuItem.ShortcutKeys = Keys.U | Keys.Control;
			this.createUpdateFileToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.createUpdateFileToolStripMenuItem.Text = "Create &Update File...";
			this.createUpdateFileToolStripMenuItem.Click += new System.EventHandler(createUpdateFileToolStripMenuItem_Click);
			this.loadKeyConfigurationToolStripMenuItem.Name = "loadKeyConfigurationToolStripMenuItem";
			this.loadKeyConfigurationToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.loadKeyConfigurationToolStripMenuItem.Text = "Load Key Configuration...";
			this.loadKeyConfigurationToolStripMenuItem.Click += new System.EventHandler(loadKeyConfigurationToolStripMenuItem_Click);
			this.saveKeyConfigurationToolStripMenuItem.Name = "saveKeyConfigurationToolStripMenuItem";
			this.saveKeyConfigurationToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.saveKeyConfigurationToolStripMenuItem.Text = "&Save Key Configuration...";
			this.saveKeyConfigurationToolStripMenuItem.Click += new System.EventHandler(saveKeyConfigurationToolStripMenuItem_Click);
			this.saveReportToolStripMenuItem.Name = "saveReportToolStripMenuItem";
			this.saveReportToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.saveReportToolStripMenuItem.Text = "Save Report...";
			this.saveReportToolStripMenuItem.Click += new System.EventHandler(saveReportToolStripMenuItem_Click);
			this.printReportFileToolStripMenuItem.Name = "printReportFileToolStripMenuItem";
			this.printReportFileToolStripMenuItem.ShortcutKeys = Keys.P | Keys.Control;
			this.printReportFileToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.printReportFileToolStripMenuItem.Text = "&Print Report...";
			this.printReportFileToolStripMenuItem.Click += new System.EventHandler(printReportFileToolStripMenuItem_Click);
			this.exitToolStripMenuItem.Name = "exitToolStripMenuItem";
			this.exitToolStripMenuItem.Size = new System.Drawing.Size(221, 22);
			this.exitToolStripMenuItem.Text = "E&xit";
			this.exitToolStripMenuItem.Click += new System.EventHandler(exitToolStripMenuItem_Click);
			this.viewToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[2] { this.showConnectedKeysToolStripMenuItem, this.refreshToolStripMenuItem });
			this.viewToolStripMenuItem.Name = "viewToolStripMenuItem";
			this.viewToolStripMenuItem.Size = new System.Drawing.Size(44, 20);
			this.viewToolStripMenuItem.Text = "&View";
			this.showConnectedKeysToolStripMenuItem.Checked = true;
			this.showConnectedKeysToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked;
			this.showConnectedKeysToolStripMenuItem.Enabled = false;
			this.showConnectedKeysToolStripMenuItem.Name = "showConnectedKeysToolStripMenuItem";
			this.showConnectedKeysToolStripMenuItem.Size = new System.Drawing.Size(191, 22);
			this.showConnectedKeysToolStripMenuItem.Text = "Show Connected Keys";
			this.showConnectedKeysToolStripMenuItem.Click += new System.EventHandler(showConnectedKeysToolStripMenuItem_Click);
			this.refreshToolStripMenuItem.Name = "refreshToolStripMenuItem";
			this.refreshToolStripMenuItem.ShortcutKeys = Keys.F5;
			this.refreshToolStripMenuItem.Size = new System.Drawing.Size(191, 22);
			this.refreshToolStripMenuItem.Text = "&Refresh";
			this.refreshToolStripMenuItem.Click += new System.EventHandler(refreshToolStripMenuItem_Click);
			this.keyToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[12] { this.initAppKeypMenuItem, this.initAXPMenuItem, this.initPS600MenuItem, this.initPS400MenuItem, this.initPS200MenuItem, this.addEquipmentLicenseToolStripMenuItem, this.initSimKeyMenuItem, this.initDemoMoireKeyMenuItem, this.initMP10KeyMenuItem, this.initDICKeyMenuItem, this.initDFPMenuItem, this.insertEquipmentToolStripMenuItem });
			this.keyToolStripMenuItem.Name = "keyToolStripMenuItem";
			this.keyToolStripMenuItem.Size = new System.Drawing.Size(84, 20);
			this.keyToolStripMenuItem.Text = "&Initialize Key";
			this.keyToolStripMenuItem.Visible = false;
			this.initAppKeypMenuItem.Name = "initAppKeypMenuItem";
			this.initAppKeypMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initAppKeypMenuItem.Text = "Application Key";
			this.initAppKeypMenuItem.Click += new System.EventHandler(initAppKeypMenuItem_Click);
			this.initAXPMenuItem.Name = "initAXPMenuItem";
			this.initAXPMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initAXPMenuItem.Text = "A&XP";
			this.initAXPMenuItem.Click += new System.EventHandler(initAXPMenuItem_Click);
			this.initPS600MenuItem.Name = "initPS600MenuItem";
			this.initPS600MenuItem.Size = new System.Drawing.Size(186, 22);
			this.initPS600MenuItem.Text = "PS600";
			this.initPS600MenuItem.Click += new System.EventHandler(initPS600MenuItem_Click);
			this.initPS400MenuItem.Name = "initPS400MenuItem";
			this.initPS400MenuItem.Size = new System.Drawing.Size(186, 22);
			this.initPS400MenuItem.Text = "&PS400";
			this.initPS400MenuItem.Click += new System.EventHandler(initPS400MenuItem_Click);
			this.initPS200MenuItem.Name = "initPS200MenuItem";
			this.initPS200MenuItem.Size = new System.Drawing.Size(186, 22);
			this.initPS200MenuItem.Text = "PS200";
			this.initPS200MenuItem.Click += new System.EventHandler(initPS200MenuItem_Click);
			this.addEquipmentLicenseToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[3] { this.addMP10MenuItem, this.addDICMenuItem, this.addCMMenuItem });
			this.addEquipmentLicenseToolStripMenuItem.Name = "addEquipmentLicenseToolStripMenuItem";
			this.addEquipmentLicenseToolStripMenuItem.Size = new System.Drawing.Size(186, 22);
			this.addEquipmentLicenseToolStripMenuItem.Text = "Insert Addon Module";
			this.addMP10MenuItem.Name = "addMP10MenuItem";
			this.addMP10MenuItem.Size = new System.Drawing.Size(177, 22);
			this.addMP10MenuItem.Text = "MP10";
			this.addMP10MenuItem.Click += new System.EventHandler(addMP10MenuItem_Click);
			this.addDICMenuItem.Name = "addDICMenuItem";
			this.addDICMenuItem.Size = new System.Drawing.Size(177, 22);
			this.addDICMenuItem.Text = "DIC";
			this.addDICMenuItem.Click += new System.EventHandler(addDICMenuItem_Click);
			this.addCMMenuItem.Name = "addCMMenuItem";
			this.addCMMenuItem.Size = new System.Drawing.Size(177, 22);
			this.addCMMenuItem.Text = "Convective Module";
			this.addCMMenuItem.Click += new System.EventHandler(addCMMenuItem_Click);
			this.initSimKeyMenuItem.Name = "initSimKeyMenuItem";
			this.initSimKeyMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initSimKeyMenuItem.Text = "&Simulation";
			this.initSimKeyMenuItem.Click += new System.EventHandler(initSimKeyMenuItem_Click);
			this.initDemoMoireKeyMenuItem.Name = "initDemoMoireKeyMenuItem";
			this.initDemoMoireKeyMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initDemoMoireKeyMenuItem.Text = "&DemoMoire";
			this.initDemoMoireKeyMenuItem.Click += new System.EventHandler(initDemoMoireKeyMenuItem_Click);
			this.initMP10KeyMenuItem.Name = "initMP10KeyMenuItem";
			this.initMP10KeyMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initMP10KeyMenuItem.Text = "MP10 Standalone";
			this.initMP10KeyMenuItem.Click += new System.EventHandler(initMP10KeyMenuItem_Click);
			this.initDICKeyMenuItem.Name = "initDICKeyMenuItem";
			this.initDICKeyMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initDICKeyMenuItem.Text = "DIC Standalone";
			this.initDICKeyMenuItem.Click += new System.EventHandler(initDICKeyMenuItem_Click);
			this.insertEquipmentToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[4] { this.addAXPMenuItem, this.addPS400MenuItem, this.addPS200MenuItem, this.addSimulationMenuItem });
			this.insertEquipmentToolStripMenuItem.Name = "insertEquipmentToolStripMenuItem";
			this.insertEquipmentToolStripMenuItem.Size = new System.Drawing.Size(186, 22);
			this.insertEquipmentToolStripMenuItem.Text = "Insert Equipment";
			this.addAXPMenuItem.Name = "addAXPMenuItem";
			this.addAXPMenuItem.Size = new System.Drawing.Size(152, 22);
			this.addAXPMenuItem.Text = "AXP";
			this.addAXPMenuItem.Click += new System.EventHandler(addAXPMenuItem_Click);
			this.addPS400MenuItem.Name = "addPS400MenuItem";
			this.addPS400MenuItem.Size = new System.Drawing.Size(152, 22);
			this.addPS400MenuItem.Text = "PS400";
			this.addPS400MenuItem.Click += new System.EventHandler(addPS400MenuItem_Click);
			this.addPS200MenuItem.Name = "addPS200MenuItem";
			this.addPS200MenuItem.Size = new System.Drawing.Size(152, 22);
			this.addPS200MenuItem.Text = "PS200";
			this.addPS200MenuItem.Click += new System.EventHandler(addPS200MenuItem_Click);
			this.addSimulationMenuItem.Name = "addSimulationMenuItem";
			this.addSimulationMenuItem.Size = new System.Drawing.Size(152, 22);
			this.addSimulationMenuItem.Text = "Simulation";
			this.addSimulationMenuItem.Click += new System.EventHandler(addSimulationMenuItem_Click);
			this.helpToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[1] { this.aboutToolStripMenuItem });
			this.helpToolStripMenuItem.Name = "helpToolStripMenuItem";
			this.helpToolStripMenuItem.Size = new System.Drawing.Size(44, 20);
			this.helpToolStripMenuItem.Text = "&Help";
			this.aboutToolStripMenuItem.Name = "aboutToolStripMenuItem";
			this.aboutToolStripMenuItem.Size = new System.Drawing.Size(107, 22);
			this.aboutToolStripMenuItem.Text = "&About";
			this.aboutToolStripMenuItem.Click += new System.EventHandler(aboutToolStripMenuItem_Click);
			this.programNewKeyToolStripMenuItem.Name = "programNewKeyToolStripMenuItem";
			this.programNewKeyToolStripMenuItem.Size = new System.Drawing.Size(170, 22);
			this.programNewKeyToolStripMenuItem.Text = "Program New Key";
			this.btnApplyChanges.Enabled = false;
			this.btnApplyChanges.Location = new System.Drawing.Point(681, 27);
			this.btnApplyChanges.Name = "btnApplyChanges";
			this.btnApplyChanges.Size = new System.Drawing.Size(93, 23);
			this.btnApplyChanges.TabIndex = 2;
			this.btnApplyChanges.Text = "Apply Changes";
			this.btnApplyChanges.UseVisualStyleBackColor = true;
			this.btnApplyChanges.Visible = false;
			this.btnApplyChanges.Click += new System.EventHandler(btnApplyChanges_Click);
			this.panel1.AutoScroll = true;
			this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.panel1.Location = new System.Drawing.Point(0, 56);
			this.panel1.Name = "panel1";
			this.panel1.Size = new System.Drawing.Size(786, 460);
			this.panel1.TabIndex = 3;
			this.bgWorker1.DoWork += new System.ComponentModel.DoWorkEventHandler(bgWorker1_DoWork);
			this.bgWorker1.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(bgWorker1_RunWorkerCompleted);
			this.initDFPMenuItem.Name = "initDFPMenuItem";
			this.initDFPMenuItem.Size = new System.Drawing.Size(186, 22);
			this.initDFPMenuItem.Text = "DFP Standalone";
			this.initDFPMenuItem.Click += new System.EventHandler(initDFPMenuItem_Click);
			this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			base.ClientSize = new System.Drawing.Size(786, 541);
			base.Controls.Add(this.btnApplyChanges);
			base.Controls.Add(this.panel1);
			base.Controls.Add(this.statusStrip1);
			base.Controls.Add(this.menu);
			base.Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
			base.MainMenuStrip = this.menu;
			base.Name = "Form1";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "License Utility";
			base.Load += new System.EventHandler(Form1_Load);
			base.Resize += new System.EventHandler(Form1_Resize);
			this.statusStrip1.ResumeLayout(false);
			this.statusStrip1.PerformLayout();
			this.menu.ResumeLayout(false);
			this.menu.PerformLayout();
			ResumeLayout(false);
			PerformLayout();
		}

		private void Form1_Resize(object sender, EventArgs e)
		{
			// Keeps the panel's bottom edge 3 pixels above the status strip. Example: strip at
			// Y=519 and panel at Y=56 give a height of 519 - 56 - 3 = 460.
			panel1.Size = new System.Drawing.Size(ClientSize.Width - 3, statusStrip1.Location.Y - panel1.Location.Y - 3);
			// Each child control is stretched to the panel's client width and keeps its own
			// height.
			foreach (System.Windows.Forms.Control control in panel1.Controls)
			{
				control.Size = new System.Drawing.Size(panel1.ClientSize.Width, control.Size.Height);
			}
		}

		/// <summary>
		/// Also reached through the F5 shortcut.
		/// </summary>
		private void refreshToolStripMenuItem_Click(object sender, EventArgs e)
		{
			Display();
		}

		private void Form1_Load(object sender, EventArgs e)
		{
			// The window is stretched to the full height of the primary screen's working area and
			// moved to the top edge. Its width is left unchanged.
			Size = new System.Drawing.Size(Size.Width, Screen.PrimaryScreen.WorkingArea.Height);
			Location = new System.Drawing.Point(Location.X, 0);
			frmSplash frmSplash = Module1.make_splash();
			frmSplash.FadeTime = 400;
			frmSplash.Show();
			// The splash stays up for 1000 ms, and this blocks the UI thread for that time.
			Module1.Sleep(1000u);
			frmSplash.Hide();
			// __InstanceOperationEvent matches creation, deletion and modification events, so both
			// plugging in and removing a device trigger it.
			System.Management.WqlEventQuery wqlEventQuery = new System.Management.WqlEventQuery();
			wqlEventQuery.EventClassName = "__InstanceOperationEvent";
			// WMI polls for USB controller device changes every 3 seconds, so a plug or unplug can
			// take up to that long to trigger a rescan.
			wqlEventQuery.WithinInterval = new TimeSpan(0, 0, 3);
			wqlEventQuery.Condition = "TargetInstance ISA 'Win32_USBControllerDevice' ";
			watcher = new System.Management.ManagementEventWatcher(wqlEventQuery);
			watcher.EventArrived += USBEvent_raw;
			// Events begin arriving once the watcher starts, which can be before the first scan
			// has run.
			watcher.Start();
			// A 1 ms timer defers the first scan until the form has finished loading and is shown,
			// so the scanning dialog has an owner on screen.
			_impl._tmrStartup = new Timer();
			_impl._tmrStartup.Enabled = true;
			_impl._tmrStartup.Interval = 1;
			// Enabling the timer before attaching Tick is harmless, because ticks arrive through
			// the message loop and cannot run until Form1_Load returns.
			_impl._tmrStartup.Tick += tmrStartup_Tick;
		}

		/// <summary>
		/// Rebuilds the key view. The live path finishes asynchronously in
		/// bgWorker1_RunWorkerCompleted. The stored path finishes here. Both paths end in
		/// Update_Display.
		/// </summary>
		private unsafe void Display()
		{
			base.UseWaitCursor = true;
			// Old key controls are removed before either path rebuilds the view.
			panel1.Controls.Clear();
			Check_Developer_Key();
			impl_t impl = _impl;
			// Without a developer key, a view of stored data always falls back to live keys and
			// forgets the loaded file name.
			if (!impl._live && !impl._developer_key)
			{
				impl._live = true;
				_impl._filename = null;
			}
			System.Drawing.Color backColor;
			if (_impl._live)
			{
				backColor = SystemColors.Control;
				((System.Windows.Forms.Control)this).BackColor = backColor;
				backColor = SystemColors.Control;
				statusStrip1.BackColor = backColor;
				// The worker is started once the modal dialog is shown. The completion handler
				// closes _prog_dlg, so the dialog must be assigned before any completion event is
				// processed on the UI thread.
				if (bgWorker1.IsBusy)
				{
					// A scan is already running, so this call does nothing and leaves the wait
					// cursor for that scan's completion handler to clear.
					return;
				}
				// Lets pending messages run, such as repainting the cleared panel, before the
				// modal dialog takes over.
				Application.DoEvents();
				_impl._prog_dlg = new ScanningKeysDialog();
				_impl._prog_dlg.Shown += delegate { bgWorker1.RunWorkerAsync(); };
				System.Drawing.Size size = Size;
				System.Drawing.Size size2 = _impl._prog_dlg.Size;
				System.Drawing.Point location = Location;
				// Centres the dialog over the form using integer division. Example: a form
				// 800x1000 and a dialog 300x100 give offsets 400-150=250 and 500-50=450 from the
				// form's location.
				int height = size.Height / 2 - size2.Height / 2;
				int width = size.Width / 2 - size2.Width / 2;
				System.Drawing.Point location2 = new System.Drawing.Point(location.X + width, location.Y + height);
				_impl._prog_dlg.Location = location2;
				// ShowDialog blocks until bgWorker1_RunWorkerCompleted closes the dialog, and the
				// wait cursor stays on until then.
				_impl._prog_dlg.ShowDialog(this);
			}
			else
			{
				backColor = Color.Red;
				((System.Windows.Forms.Control)this).BackColor = backColor;
				// When not live, the key count comes from the licenses held in _impl instead of
				// from a scan, and the red back colour marks that view.
				_impl._keys = Module1.doc(_impl._licenses);
				Update_Display();
				base.UseWaitCursor = false;
			}
		}

		private void btnRefresh_Click(object sender, EventArgs e)
		{
			Display();
		}

		private void USBEvent_raw(object sender, System.Management.EventArrivedEventArgs args)
		{
			// WMI raises EventArrived on a worker thread, so the handler marshals onto the UI
			// thread before it touches any controls. Invoke blocks that thread until the handler
			// returns, including any message box it shows.
			Invoke(new NoArgDel(USBEvent_local));
		}

		/// <summary>
		/// In the live view every USB event triggers a rescan at once, with no prompt.
		/// </summary>
		private void USBEvent_local()
		{
			if (!_impl._live)
			{
				// In the stored-data view the user is asked before a rescan, because a rescan
				// would discard the loaded view.
				if (MessageBox.Show("USB Event Detected,  Scan connected keys?\n", "Scan Keys", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
				{
					_impl._live = true;
					_impl._filename = null;
					Display();
				}
			}
			else
			{
				Display();
			}
		}

		/// <summary>
		/// In the stored view a property change leaves the Apply button as it is.
		/// </summary>
		private void PropChangedEvent()
		{
			// The Apply button is enabled from a property change only for live keys with a
			// developer key.
			if (_impl._live)
			{
				btnApplyChanges.Enabled = _impl._developer_key;
			}
		}

		/// <summary>
		/// Runs on the UI thread. Closing the dialog ends the ShowDialog call in Display, so
		/// Display returns only after this handler has run.
		/// </summary>
		private void bgWorker1_RunWorkerCompleted(object sender, System.ComponentModel.RunWorkerCompletedEventArgs e)
		{
			Update_Display();
			_impl._prog_dlg.Close();
			base.UseWaitCursor = false;
			// This is set when creating an update file had to apply pending changes first. The
			// wizard reopens only after the rescan that followed those changes has finished.
			if (_impl._fire_createUpdate)
			{
				_impl._fire_createUpdate = false;
				createUpdateFileToolStripMenuItem_Click(null, null);
			}
		}

		/// <summary>
		/// If pending changes exist and the user answers No, neither the changes nor the wizard
		/// run.
		/// </summary>
		private unsafe void createUpdateFileToolStripMenuItem_Click(object sender, EventArgs e)
		{
			if (btnApplyChanges.Enabled)
			{
				if (MessageBox.Show("Pending Changes, Apply Now?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.No)
				{
					btnApplyChanges_Click(sender, e);
					// The flag is set after the apply call returns. It takes effect in the next
					// worker completion handler, which then reruns this method.
					_impl._fire_createUpdate = true;
				}
			}
			else
			{
				// The wizard is modal and works on the same native license data held by _impl.
				new CreateUpdateFileWizard(_impl._licenses).ShowDialog();
			}
		}

		private void tmrStartup_Tick(object sender, EventArgs e)
		{
			// Disabled first so the first scan runs only once.
			_impl._tmrStartup.Enabled = false;
			Display();
		}

		private void exitToolStripMenuItem_Click(object sender, EventArgs e)
		{
			Application.Exit();
		}

		/// <summary>
		/// Reuses the startup splash as a fixed, modal About box.
		/// </summary>
		private void aboutToolStripMenuItem_Click(object sender, EventArgs e)
		{
			frmSplash frmSplash = Module1.make_splash();
			frmSplash.FadeTime = 400;
			frmSplash.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
			frmSplash.MinimizeBox = false;
			frmSplash.MaximizeBox = false;
			frmSplash.ShowDialog();
		}

		/// <summary>
		/// Forces the live view, discards the stored-file name and restores the menu item to its
		/// startup state before rescanning.
		/// </summary>
		private void showConnectedKeysToolStripMenuItem_Click(object sender, EventArgs e)
		{
			_impl._live = true;
			_impl._filename = null;
			showConnectedKeysToolStripMenuItem.Enabled = false;
			showConnectedKeysToolStripMenuItem.Checked = true;
			Display();
		}

		private void initAppKeypMenuItem_Click(object sender, EventArgs e)
		{
			// An empty name is used here for the application key. The other menu items pass the
			// equipment or module name.
			init_key("");
		}

		private void initAXPMenuItem_Click(object sender, EventArgs e)
		{
			init_key("AXP");
		}

		private void initPS600MenuItem_Click(object sender, EventArgs e)
		{
			init_key("PS600");
		}

		private void initPS400MenuItem_Click(object sender, EventArgs e)
		{
			init_key("PS400");
		}

		private void initSimKeyMenuItem_Click(object sender, EventArgs e)
		{
			init_key("Simulation");
		}

		private void initDemoMoireKeyMenuItem_Click(object sender, EventArgs e)
		{
			init_key("DemoMoire");
		}

		private void initMP10KeyMenuItem_Click(object sender, EventArgs e)
		{
			init_key("MP10");
		}

		private void initDICKeyMenuItem_Click(object sender, EventArgs e)
		{
			init_key("DIC");
		}

		/// <summary>
		/// The Insert Addon Module and Insert Equipment items pass their names to
		/// add_equipment_license; the Convective Module item passes "ConvectiveModule", without the
		/// space in its menu text.
		/// </summary>
		private void addMP10MenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("MP10");
		}

		private void addDICMenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("DIC");
		}

		private void addCMMenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("ConvectiveModule");
		}

		private void addAXPMenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("AXP");
		}

		private void addPS400MenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("PS400");
		}

		private void addSimulationMenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("Simulation");
		}

		private void initPS200MenuItem_Click(object sender, EventArgs e)
		{
			init_key("PS200");
		}

		private void addPS200MenuItem_Click(object sender, EventArgs e)
		{
			add_equipment_license("PS200");
		}

		private void initDFPMenuItem_Click(object sender, EventArgs e)
		{
			init_key("DFP");
		}

		/// <summary>
		/// The finally block runs base.Dispose even when ReleaseResources throws.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			try
			{
				if (disposing)
				{
					ReleaseResources();
				}
			}
			finally
			{
				base.Dispose(disposing);
			}
		}
	}
}
