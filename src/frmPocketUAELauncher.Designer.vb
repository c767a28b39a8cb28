Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports Microsoft.VisualBasic

Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPocketUAELauncher))
        Me.pnlRed = New System.Windows.Forms.Panel
        Me.btnQuit = New System.Windows.Forms.Button
        Me.pnlGreen = New System.Windows.Forms.Panel
        Me.btnStart = New System.Windows.Forms.Button
        Me.mnuPUAEHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MainMenu
        Me.tab1Files = New System.Windows.Forms.TabPage
        Me.pnlConfigs = New System.Windows.Forms.Panel
        Me.btnHelpSave = New System.Windows.Forms.Button
        Me.btnHelpConfigs = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.lblFileName = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.cboConfigs = New System.Windows.Forms.ComboBox
        Me.lblConfigs = New System.Windows.Forms.Label
        Me.lblBy = New System.Windows.Forms.Label
        Me.lblPocketUAEL2 = New System.Windows.Forms.Label
        Me.lblPocketUAEL = New System.Windows.Forms.Label
        Me.picFloppy = New System.Windows.Forms.PictureBox
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblURL = New System.Windows.Forms.Label
        Me.tab2Chipset = New System.Windows.Forms.TabPage
        Me.btnHelpKickstartKEY = New System.Windows.Forms.Button
        Me.cboKickstartKEY = New System.Windows.Forms.ComboBox
        Me.lblKickstartKEY = New System.Windows.Forms.Label
        Me.btnHelpFastCopper = New System.Windows.Forms.Button
        Me.btnHelpCpuCompatible = New System.Windows.Forms.Button
        Me.btnHelpSpeed = New System.Windows.Forms.Button
        Me.btnHelpKickstart = New System.Windows.Forms.Button
        Me.btnHelpChipset = New System.Windows.Forms.Button
        Me.btnHelpProcessor = New System.Windows.Forms.Button
        Me.chkFastCopper = New System.Windows.Forms.CheckBox
        Me.chkCPUCompatible = New System.Windows.Forms.CheckBox
        Me.cboKickstart = New System.Windows.Forms.ComboBox
        Me.lblKickstart = New System.Windows.Forms.Label
        Me.trkSpeed = New System.Windows.Forms.TrackBar
        Me.lblSpeed = New System.Windows.Forms.Label
        Me.cboProcessor = New System.Windows.Forms.ComboBox
        Me.lblProcessor = New System.Windows.Forms.Label
        Me.cboChipset = New System.Windows.Forms.ComboBox
        Me.lblChipset = New System.Windows.Forms.Label
        Me.tab4Graphics = New System.Windows.Forms.TabPage
        Me.btnHelpNTSC = New System.Windows.Forms.Button
        Me.btnHelpFastBlitter = New System.Windows.Forms.Button
        Me.btnHelpFullScreen = New System.Windows.Forms.Button
        Me.btnHelpSkipping = New System.Windows.Forms.Button
        Me.btnHelpScreenMode = New System.Windows.Forms.Button
        Me.chkNTSC = New System.Windows.Forms.CheckBox
        Me.chkFastBlitter = New System.Windows.Forms.CheckBox
        Me.chkFullScreen = New System.Windows.Forms.CheckBox
        Me.pnlVGANote = New System.Windows.Forms.Panel
        Me.lblVGANote = New System.Windows.Forms.Label
        Me.trkFrameSkip = New System.Windows.Forms.TrackBar
        Me.lblFrameSkipping = New System.Windows.Forms.Label
        Me.lblScreenMode = New System.Windows.Forms.Label
        Me.cboWidth = New System.Windows.Forms.ComboBox
        Me.tab7HardDrive = New System.Windows.Forms.TabPage
        Me.btnHelpHardDirectory = New System.Windows.Forms.Button
        Me.btnHelpHardFile = New System.Windows.Forms.Button
        Me.pnlDriveNote = New System.Windows.Forms.Panel
        Me.lblDriveNote = New System.Windows.Forms.Label
        Me.cboHardDirectory = New System.Windows.Forms.ComboBox
        Me.cboHardFile = New System.Windows.Forms.ComboBox
        Me.lblHardDirectory = New System.Windows.Forms.Label
        Me.lblHardFile = New System.Windows.Forms.Label
        Me.tab3Memory = New System.Windows.Forms.TabPage
        Me.btnHelpBogoMemory = New System.Windows.Forms.Button
        Me.btnHelpZ3Memory = New System.Windows.Forms.Button
        Me.btnHelpFastMemory = New System.Windows.Forms.Button
        Me.btnHelpChipMemory = New System.Windows.Forms.Button
        Me.lblBogoMemory = New System.Windows.Forms.Label
        Me.lblZ3Memory = New System.Windows.Forms.Label
        Me.trkBogoMemory = New System.Windows.Forms.TrackBar
        Me.trkZ3Memory = New System.Windows.Forms.TrackBar
        Me.trkFastMemory = New System.Windows.Forms.TrackBar
        Me.lblFastMemory = New System.Windows.Forms.Label
        Me.trkChipMemory = New System.Windows.Forms.TrackBar
        Me.lblChipMemory = New System.Windows.Forms.Label
        Me.tab5Sound = New System.Windows.Forms.TabPage
        Me.btnHelpMaxBuffer = New System.Windows.Forms.Button
        Me.btnHelpMinBuffer = New System.Windows.Forms.Button
        Me.btnHelpFrequency = New System.Windows.Forms.Button
        Me.btnHelpStereo = New System.Windows.Forms.Button
        Me.btnHelpSoundOutput = New System.Windows.Forms.Button
        Me.trkMaximumBuffer = New System.Windows.Forms.TrackBar
        Me.lblMaximumBuffer = New System.Windows.Forms.Label
        Me.trkMinimumBuffer = New System.Windows.Forms.TrackBar
        Me.lblMinimumBuffer = New System.Windows.Forms.Label
        Me.trkFrequency = New System.Windows.Forms.TrackBar
        Me.lblFrequency = New System.Windows.Forms.Label
        Me.radStereo = New System.Windows.Forms.RadioButton
        Me.radMono = New System.Windows.Forms.RadioButton
        Me.lblChannels = New System.Windows.Forms.Label
        Me.cboSoundOutput = New System.Windows.Forms.ComboBox
        Me.lblSoundOutput = New System.Windows.Forms.Label
        Me.tabUAE = New System.Windows.Forms.TabControl
        Me.tab6Floppies = New System.Windows.Forms.TabPage
        Me.btnHelpFloppySpeed = New System.Windows.Forms.Button
        Me.btnHelpDF3 = New System.Windows.Forms.Button
        Me.btnHelpDF2 = New System.Windows.Forms.Button
        Me.btnHelpDF1 = New System.Windows.Forms.Button
        Me.btnHelpDF0 = New System.Windows.Forms.Button
        Me.cboFloppySpeed = New System.Windows.Forms.ComboBox
        Me.lblFloppySpeed = New System.Windows.Forms.Label
        Me.cboDF3 = New System.Windows.Forms.ComboBox
        Me.cboDF2 = New System.Windows.Forms.ComboBox
        Me.cboDF1 = New System.Windows.Forms.ComboBox
        Me.cboDF0 = New System.Windows.Forms.ComboBox
        Me.lblDF3 = New System.Windows.Forms.Label
        Me.lblDF2 = New System.Windows.Forms.Label
        Me.lblDF1 = New System.Windows.Forms.Label
        Me.lblDF0 = New System.Windows.Forms.Label
        Me.Sticky = New System.Windows.Forms.Label
        Me.picPushPin = New System.Windows.Forms.PictureBox
        Me.pnlCoverPushPin = New System.Windows.Forms.Panel
        Me.pnlRed.BackColor = System.Drawing.Color.LightCoral
        Me.pnlRed.Controls.Add(Me.btnQuit)
        Me.pnlRed.Location = New System.Drawing.Point(144, 240)
        Me.pnlRed.Size = New System.Drawing.Size(104, 32)
        Me.btnQuit.Location = New System.Drawing.Point(8, 5)
        Me.btnQuit.Size = New System.Drawing.Size(80, 18)
        Me.btnQuit.Text = "Quit"
        Me.pnlGreen.BackColor = System.Drawing.Color.Chartreuse
        Me.pnlGreen.Controls.Add(Me.btnStart)
        Me.pnlGreen.Location = New System.Drawing.Point(0, 240)
        Me.pnlGreen.Size = New System.Drawing.Size(96, 32)
        Me.btnStart.Location = New System.Drawing.Point(7, 5)
        Me.btnStart.Size = New System.Drawing.Size(81, 18)
        Me.btnStart.Text = "Launch UAE"
        Me.mnuPUAEHelp.Enabled = False
        Me.mnuPUAEHelp.Text = ""
        Me.mnuHelp.MenuItems.Add(Me.mnuPUAEHelp)
        Me.tab1Files.Controls.Add(Me.pnlConfigs)
        Me.tab1Files.Controls.Add(Me.lblBy)
        Me.tab1Files.Controls.Add(Me.lblPocketUAEL2)
        Me.tab1Files.Controls.Add(Me.lblPocketUAEL)
        Me.tab1Files.Controls.Add(Me.picFloppy)
        Me.tab1Files.Controls.Add(Me.lblVersion)
        Me.tab1Files.Controls.Add(Me.lblURL)
        Me.tab1Files.Location = New System.Drawing.Point(4, 4)
        Me.tab1Files.Size = New System.Drawing.Size(242, 214)
        Me.tab1Files.Text = "File"
        Me.pnlConfigs.BackColor = System.Drawing.Color.PowderBlue
        Me.pnlConfigs.Controls.Add(Me.btnHelpSave)
        Me.pnlConfigs.Controls.Add(Me.btnHelpConfigs)
        Me.pnlConfigs.Controls.Add(Me.btnSave)
        Me.pnlConfigs.Controls.Add(Me.txtFileName)
        Me.pnlConfigs.Controls.Add(Me.lblFileName)
        Me.pnlConfigs.Controls.Add(Me.btnDelete)
        Me.pnlConfigs.Controls.Add(Me.cboConfigs)
        Me.pnlConfigs.Controls.Add(Me.lblConfigs)
        Me.pnlConfigs.Location = New System.Drawing.Point(0, 88)
        Me.pnlConfigs.Size = New System.Drawing.Size(240, 112)
        Me.btnHelpSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpSave.Location = New System.Drawing.Point(224, 72)
        Me.btnHelpSave.Size = New System.Drawing.Size(12, 22)
        Me.btnHelpSave.Text = "?"
        Me.btnHelpConfigs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpConfigs.Location = New System.Drawing.Point(224, 24)
        Me.btnHelpConfigs.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpConfigs.Text = "?"
        Me.btnSave.Location = New System.Drawing.Point(156, 56)
        Me.btnSave.Size = New System.Drawing.Size(60, 16)
        Me.btnSave.Text = "Save"
        Me.btnSave.Visible = False
        Me.txtFileName.Location = New System.Drawing.Point(6, 72)
        Me.txtFileName.Size = New System.Drawing.Size(210, 22)
        Me.txtFileName.Text = ""
        Me.lblFileName.Location = New System.Drawing.Point(6, 56)
        Me.lblFileName.Size = New System.Drawing.Size(222, 20)
        Me.lblFileName.Text = "Save configuration file as:"
        Me.btnDelete.Location = New System.Drawing.Point(156, 8)
        Me.btnDelete.Size = New System.Drawing.Size(60, 16)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.Visible = False
        Me.cboConfigs.Location = New System.Drawing.Point(6, 24)
        Me.cboConfigs.Size = New System.Drawing.Size(210, 22)
        Me.lblConfigs.Location = New System.Drawing.Point(6, 8)
        Me.lblConfigs.Size = New System.Drawing.Size(210, 20)
        Me.lblConfigs.Text = "Configuration File:"
        Me.lblBy.Location = New System.Drawing.Point(84, 48)
        Me.lblBy.Size = New System.Drawing.Size(144, 16)
        Me.lblBy.Text = "By: Jane Doe"
        Me.lblBy.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPocketUAEL2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPocketUAEL2.Location = New System.Drawing.Point(84, 24)
        Me.lblPocketUAEL2.Size = New System.Drawing.Size(144, 16)
        Me.lblPocketUAEL2.Text = "Launcher"
        Me.lblPocketUAEL2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblPocketUAEL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPocketUAEL.Location = New System.Drawing.Point(84, 8)
        Me.lblPocketUAEL.Size = New System.Drawing.Size(144, 16)
        Me.lblPocketUAEL.Text = "Pocket UAE"
        Me.lblPocketUAEL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.picFloppy.Image = CType(resources.GetObject("picFloppy.Image"), System.Drawing.Image)
        Me.picFloppy.Location = New System.Drawing.Point(6, 8)
        Me.picFloppy.Size = New System.Drawing.Size(96, 80)
        Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblVersion.Location = New System.Drawing.Point(84, 64)
        Me.lblVersion.Size = New System.Drawing.Size(144, 16)
        Me.lblVersion.Text = "V. 050514-01"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblURL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblURL.Location = New System.Drawing.Point(6, 200)
        Me.lblURL.Size = New System.Drawing.Size(222, 16)
        Me.lblURL.Text = "www.author.example/puaelauncher"
        Me.lblURL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tab2Chipset.Controls.Add(Me.btnHelpKickstartKEY)
        Me.tab2Chipset.Controls.Add(Me.cboKickstartKEY)
        Me.tab2Chipset.Controls.Add(Me.lblKickstartKEY)
        Me.tab2Chipset.Controls.Add(Me.btnHelpFastCopper)
        Me.tab2Chipset.Controls.Add(Me.btnHelpCpuCompatible)
        Me.tab2Chipset.Controls.Add(Me.btnHelpSpeed)
        Me.tab2Chipset.Controls.Add(Me.btnHelpKickstart)
        Me.tab2Chipset.Controls.Add(Me.btnHelpChipset)
        Me.tab2Chipset.Controls.Add(Me.btnHelpProcessor)
        Me.tab2Chipset.Controls.Add(Me.chkFastCopper)
        Me.tab2Chipset.Controls.Add(Me.chkCPUCompatible)
        Me.tab2Chipset.Controls.Add(Me.cboKickstart)
        Me.tab2Chipset.Controls.Add(Me.lblKickstart)
        Me.tab2Chipset.Controls.Add(Me.trkSpeed)
        Me.tab2Chipset.Controls.Add(Me.lblSpeed)
        Me.tab2Chipset.Controls.Add(Me.cboProcessor)
        Me.tab2Chipset.Controls.Add(Me.lblProcessor)
        Me.tab2Chipset.Controls.Add(Me.cboChipset)
        Me.tab2Chipset.Controls.Add(Me.lblChipset)
        Me.tab2Chipset.Location = New System.Drawing.Point(4, 4)
        Me.tab2Chipset.Size = New System.Drawing.Size(242, 214)
        Me.tab2Chipset.Text = "Chip"
        Me.btnHelpKickstartKEY.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpKickstartKEY.Location = New System.Drawing.Point(224, 136)
        Me.btnHelpKickstartKEY.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpKickstartKEY.Text = "?"
        Me.cboKickstartKEY.Location = New System.Drawing.Point(8, 136)
        Me.cboKickstartKEY.Size = New System.Drawing.Size(208, 22)
        Me.lblKickstartKEY.Location = New System.Drawing.Point(8, 120)
        Me.lblKickstartKEY.Size = New System.Drawing.Size(216, 20)
        Me.lblKickstartKEY.Text = "Kickstart ROM KEY File:"
        Me.btnHelpFastCopper.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFastCopper.Location = New System.Drawing.Point(224, 192)
        Me.btnHelpFastCopper.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpFastCopper.Text = "?"
        Me.btnHelpCpuCompatible.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpCpuCompatible.Location = New System.Drawing.Point(224, 176)
        Me.btnHelpCpuCompatible.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpCpuCompatible.Text = "?"
        Me.btnHelpSpeed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpSpeed.Location = New System.Drawing.Point(224, 160)
        Me.btnHelpSpeed.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpSpeed.Text = "?"
        Me.btnHelpKickstart.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpKickstart.Location = New System.Drawing.Point(224, 96)
        Me.btnHelpKickstart.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpKickstart.Text = "?"
        Me.btnHelpChipset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpChipset.Location = New System.Drawing.Point(224, 56)
        Me.btnHelpChipset.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpChipset.Text = "?"
        Me.btnHelpProcessor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpProcessor.Location = New System.Drawing.Point(224, 16)
        Me.btnHelpProcessor.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpProcessor.Text = "?"
        Me.chkFastCopper.Location = New System.Drawing.Point(8, 192)
        Me.chkFastCopper.Size = New System.Drawing.Size(208, 24)
        Me.chkFastCopper.Text = "Fast Copper (less compatible)"
        Me.chkCPUCompatible.Location = New System.Drawing.Point(8, 176)
        Me.chkCPUCompatible.Size = New System.Drawing.Size(208, 16)
        Me.chkCPUCompatible.Text = "CPU More Compatible (Slower)"
        Me.cboKickstart.Items.Add("Kickstart 1.3 (A500, A2000)")
        Me.cboKickstart.Items.Add("Kickstart 2.0")
        Me.cboKickstart.Items.Add("Kickstart 2.1")
        Me.cboKickstart.Items.Add("Kickstart 3.0 (A3000)")
        Me.cboKickstart.Items.Add("Kickstart 3.1 (A1200, A4000)")
        Me.cboKickstart.Location = New System.Drawing.Point(8, 96)
        Me.cboKickstart.Size = New System.Drawing.Size(208, 22)
        Me.lblKickstart.Location = New System.Drawing.Point(8, 80)
        Me.lblKickstart.Size = New System.Drawing.Size(216, 20)
        Me.lblKickstart.Text = "Kickstart ROM File:"
        Me.trkSpeed.LargeChange = 1
        Me.trkSpeed.Location = New System.Drawing.Point(104, 160)
        Me.trkSpeed.Maximum = 22
        Me.trkSpeed.Minimum = 1
        Me.trkSpeed.Size = New System.Drawing.Size(120, 45)
        Me.trkSpeed.Value = 1
        Me.lblSpeed.Location = New System.Drawing.Point(8, 160)
        Me.lblSpeed.Size = New System.Drawing.Size(216, 16)
        Me.lblSpeed.Text = "CPU/Chip %"
        Me.cboProcessor.Items.Add("68000")
        Me.cboProcessor.Items.Add("68010")
        Me.cboProcessor.Items.Add("68020")
        Me.cboProcessor.Items.Add("68020/68881")
        Me.cboProcessor.Location = New System.Drawing.Point(8, 16)
        Me.cboProcessor.Size = New System.Drawing.Size(208, 22)
        Me.lblProcessor.Location = New System.Drawing.Point(8, 0)
        Me.lblProcessor.Size = New System.Drawing.Size(200, 16)
        Me.lblProcessor.Text = "Processor Type:"
        Me.cboChipset.Items.Add("Original Chipset (A1000)")
        Me.cboChipset.Items.Add("Enhanced Chipset (A500, A2000)")
        Me.cboChipset.Items.Add("Enhanced Chipset Agnus")
        Me.cboChipset.Items.Add("Enhanced Chipset Denise")
        Me.cboChipset.Items.Add("AGA (A1200, A4000)")
        Me.cboChipset.Location = New System.Drawing.Point(8, 56)
        Me.cboChipset.Size = New System.Drawing.Size(208, 22)
        Me.lblChipset.Location = New System.Drawing.Point(8, 40)
        Me.lblChipset.Size = New System.Drawing.Size(208, 16)
        Me.lblChipset.Text = "Graphics Chipset:"
        Me.tab4Graphics.Controls.Add(Me.btnHelpNTSC)
        Me.tab4Graphics.Controls.Add(Me.btnHelpFastBlitter)
        Me.tab4Graphics.Controls.Add(Me.btnHelpFullScreen)
        Me.tab4Graphics.Controls.Add(Me.btnHelpSkipping)
        Me.tab4Graphics.Controls.Add(Me.btnHelpScreenMode)
        Me.tab4Graphics.Controls.Add(Me.chkNTSC)
        Me.tab4Graphics.Controls.Add(Me.chkFastBlitter)
        Me.tab4Graphics.Controls.Add(Me.chkFullScreen)
        Me.tab4Graphics.Controls.Add(Me.pnlVGANote)
        Me.tab4Graphics.Controls.Add(Me.trkFrameSkip)
        Me.tab4Graphics.Controls.Add(Me.lblFrameSkipping)
        Me.tab4Graphics.Controls.Add(Me.lblScreenMode)
        Me.tab4Graphics.Controls.Add(Me.cboWidth)
        Me.tab4Graphics.Location = New System.Drawing.Point(4, 4)
        Me.tab4Graphics.Size = New System.Drawing.Size(242, 214)
        Me.tab4Graphics.Text = "Video"
        Me.btnHelpNTSC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpNTSC.Location = New System.Drawing.Point(224, 136)
        Me.btnHelpNTSC.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpNTSC.Text = "?"
        Me.btnHelpFastBlitter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFastBlitter.Location = New System.Drawing.Point(224, 112)
        Me.btnHelpFastBlitter.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpFastBlitter.Text = "?"
        Me.btnHelpFullScreen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFullScreen.Location = New System.Drawing.Point(224, 88)
        Me.btnHelpFullScreen.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpFullScreen.Text = "?"
        Me.btnHelpSkipping.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpSkipping.Location = New System.Drawing.Point(224, 64)
        Me.btnHelpSkipping.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpSkipping.Text = "?"
        Me.btnHelpScreenMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpScreenMode.Location = New System.Drawing.Point(224, 24)
        Me.btnHelpScreenMode.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpScreenMode.Text = "?"
        Me.chkNTSC.Location = New System.Drawing.Point(8, 136)
        Me.chkNTSC.Size = New System.Drawing.Size(216, 16)
        Me.chkNTSC.Text = "NTSC mode (PAL = Default)"
        Me.chkFastBlitter.Location = New System.Drawing.Point(8, 112)
        Me.chkFastBlitter.Size = New System.Drawing.Size(208, 20)
        Me.chkFastBlitter.Text = "Fast Blitter (less compatible)"
        Me.chkFullScreen.Checked = True
        Me.chkFullScreen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFullScreen.Location = New System.Drawing.Point(8, 88)
        Me.chkFullScreen.Size = New System.Drawing.Size(200, 20)
        Me.chkFullScreen.Text = "Full Screen Mode"
        Me.pnlVGANote.BackColor = System.Drawing.Color.PowderBlue
        Me.pnlVGANote.Controls.Add(Me.lblVGANote)
        Me.pnlVGANote.Location = New System.Drawing.Point(0, 160)
        Me.pnlVGANote.Size = New System.Drawing.Size(240, 56)
        Me.lblVGANote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblVGANote.Location = New System.Drawing.Point(8, 0)
        Me.lblVGANote.Size = New System.Drawing.Size(224, 56)
        Me.lblVGANote.Text = "NOTE:  Use 320x240 for most Pocket PC's.  If you have a VGA compatible PPC and ar" & _
        "e booted in True VGA mode, using SE_VGA or other tool, select 640x480."
        Me.trkFrameSkip.LargeChange = 1
        Me.trkFrameSkip.Location = New System.Drawing.Point(8, 64)
        Me.trkFrameSkip.Maximum = 20
        Me.trkFrameSkip.Minimum = 1
        Me.trkFrameSkip.Size = New System.Drawing.Size(208, 45)
        Me.trkFrameSkip.Value = 1
        Me.lblFrameSkipping.Location = New System.Drawing.Point(8, 48)
        Me.lblFrameSkipping.Size = New System.Drawing.Size(208, 20)
        Me.lblFrameSkipping.Text = "Frame Skipping:"
        Me.lblScreenMode.Location = New System.Drawing.Point(8, 8)
        Me.lblScreenMode.Size = New System.Drawing.Size(96, 16)
        Me.lblScreenMode.Text = "Screen Mode:"
        Me.cboWidth.Items.Add("320x240(Standard Pocket PC)")
        Me.cboWidth.Items.Add("640x480(VGA PocketPC/True VGA)")
        Me.cboWidth.Location = New System.Drawing.Point(8, 24)
        Me.cboWidth.Size = New System.Drawing.Size(208, 22)
        Me.tab7HardDrive.Controls.Add(Me.btnHelpHardDirectory)
        Me.tab7HardDrive.Controls.Add(Me.btnHelpHardFile)
        Me.tab7HardDrive.Controls.Add(Me.pnlDriveNote)
        Me.tab7HardDrive.Controls.Add(Me.cboHardDirectory)
        Me.tab7HardDrive.Controls.Add(Me.cboHardFile)
        Me.tab7HardDrive.Controls.Add(Me.lblHardDirectory)
        Me.tab7HardDrive.Controls.Add(Me.lblHardFile)
        Me.tab7HardDrive.Location = New System.Drawing.Point(4, 4)
        Me.tab7HardDrive.Size = New System.Drawing.Size(242, 214)
        Me.tab7HardDrive.Text = "HD"
        Me.btnHelpHardDirectory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpHardDirectory.Location = New System.Drawing.Point(224, 72)
        Me.btnHelpHardDirectory.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpHardDirectory.Text = "?"
        Me.btnHelpHardFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpHardFile.Location = New System.Drawing.Point(224, 24)
        Me.btnHelpHardFile.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpHardFile.Text = "?"
        Me.pnlDriveNote.BackColor = System.Drawing.Color.PowderBlue
        Me.pnlDriveNote.Controls.Add(Me.lblDriveNote)
        Me.pnlDriveNote.Location = New System.Drawing.Point(0, 128)
        Me.pnlDriveNote.Size = New System.Drawing.Size(240, 72)
        Me.lblDriveNote.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.lblDriveNote.Location = New System.Drawing.Point(8, 8)
        Me.lblDriveNote.Size = New System.Drawing.Size(224, 56)
        Me.lblDriveNote.Text = "NOTE:  If you can boot from a file-based hard-drive file, rather than a directory" & _
        " or floppy, the Amiga Emulator will work much faster and is a more satisfying ex" & _
        "perience."
        Me.cboHardDirectory.Location = New System.Drawing.Point(8, 72)
        Me.cboHardDirectory.Size = New System.Drawing.Size(208, 22)
        Me.cboHardFile.Location = New System.Drawing.Point(8, 24)
        Me.cboHardFile.Size = New System.Drawing.Size(208, 22)
        Me.lblHardDirectory.Location = New System.Drawing.Point(8, 56)
        Me.lblHardDirectory.Size = New System.Drawing.Size(216, 20)
        Me.lblHardDirectory.Text = "Hard drive (Directory Based):"
        Me.lblHardFile.Location = New System.Drawing.Point(8, 8)
        Me.lblHardFile.Size = New System.Drawing.Size(208, 20)
        Me.lblHardFile.Text = "Hard drive (File Based):"
        Me.tab3Memory.Controls.Add(Me.btnHelpBogoMemory)
        Me.tab3Memory.Controls.Add(Me.btnHelpZ3Memory)
        Me.tab3Memory.Controls.Add(Me.btnHelpFastMemory)
        Me.tab3Memory.Controls.Add(Me.btnHelpChipMemory)
        Me.tab3Memory.Controls.Add(Me.lblBogoMemory)
        Me.tab3Memory.Controls.Add(Me.lblZ3Memory)
        Me.tab3Memory.Controls.Add(Me.trkBogoMemory)
        Me.tab3Memory.Controls.Add(Me.trkZ3Memory)
        Me.tab3Memory.Controls.Add(Me.trkFastMemory)
        Me.tab3Memory.Controls.Add(Me.lblFastMemory)
        Me.tab3Memory.Controls.Add(Me.trkChipMemory)
        Me.tab3Memory.Controls.Add(Me.lblChipMemory)
        Me.tab3Memory.Location = New System.Drawing.Point(4, 4)
        Me.tab3Memory.Size = New System.Drawing.Size(242, 214)
        Me.tab3Memory.Text = "Mem"
        Me.btnHelpBogoMemory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpBogoMemory.Location = New System.Drawing.Point(224, 168)
        Me.btnHelpBogoMemory.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpBogoMemory.Text = "?"
        Me.btnHelpZ3Memory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpZ3Memory.Location = New System.Drawing.Point(224, 120)
        Me.btnHelpZ3Memory.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpZ3Memory.Text = "?"
        Me.btnHelpFastMemory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFastMemory.Location = New System.Drawing.Point(224, 72)
        Me.btnHelpFastMemory.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpFastMemory.Text = "?"
        Me.btnHelpChipMemory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpChipMemory.Location = New System.Drawing.Point(224, 24)
        Me.btnHelpChipMemory.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpChipMemory.Text = "?"
        Me.lblBogoMemory.Location = New System.Drawing.Point(8, 152)
        Me.lblBogoMemory.Size = New System.Drawing.Size(216, 16)
        Me.lblBogoMemory.Text = "Bogo Memory:"
        Me.lblZ3Memory.Location = New System.Drawing.Point(8, 104)
        Me.lblZ3Memory.Size = New System.Drawing.Size(216, 16)
        Me.lblZ3Memory.Text = "Zoro III Memory:"
        Me.trkBogoMemory.LargeChange = 1
        Me.trkBogoMemory.Location = New System.Drawing.Point(8, 168)
        Me.trkBogoMemory.Size = New System.Drawing.Size(208, 45)
        Me.trkBogoMemory.Value = 1
        Me.trkZ3Memory.LargeChange = 1
        Me.trkZ3Memory.Location = New System.Drawing.Point(8, 120)
        Me.trkZ3Memory.Size = New System.Drawing.Size(208, 45)
        Me.trkZ3Memory.Value = 1
        Me.trkFastMemory.LargeChange = 1
        Me.trkFastMemory.Location = New System.Drawing.Point(8, 72)
        Me.trkFastMemory.Size = New System.Drawing.Size(208, 45)
        Me.trkFastMemory.Value = 1
        Me.lblFastMemory.Location = New System.Drawing.Point(8, 56)
        Me.lblFastMemory.Size = New System.Drawing.Size(216, 20)
        Me.lblFastMemory.Text = "Fast Memory:"
        Me.trkChipMemory.LargeChange = 1
        Me.trkChipMemory.Location = New System.Drawing.Point(8, 24)
        Me.trkChipMemory.Maximum = 4
        Me.trkChipMemory.Minimum = 1
        Me.trkChipMemory.Size = New System.Drawing.Size(208, 45)
        Me.trkChipMemory.Value = 2
        Me.lblChipMemory.Location = New System.Drawing.Point(8, 8)
        Me.lblChipMemory.Size = New System.Drawing.Size(216, 20)
        Me.lblChipMemory.Text = "Chip Memory:"
        Me.tab5Sound.Controls.Add(Me.btnHelpMaxBuffer)
        Me.tab5Sound.Controls.Add(Me.btnHelpMinBuffer)
        Me.tab5Sound.Controls.Add(Me.btnHelpFrequency)
        Me.tab5Sound.Controls.Add(Me.btnHelpStereo)
        Me.tab5Sound.Controls.Add(Me.btnHelpSoundOutput)
        Me.tab5Sound.Controls.Add(Me.trkMaximumBuffer)
        Me.tab5Sound.Controls.Add(Me.lblMaximumBuffer)
        Me.tab5Sound.Controls.Add(Me.trkMinimumBuffer)
        Me.tab5Sound.Controls.Add(Me.lblMinimumBuffer)
        Me.tab5Sound.Controls.Add(Me.trkFrequency)
        Me.tab5Sound.Controls.Add(Me.lblFrequency)
        Me.tab5Sound.Controls.Add(Me.radStereo)
        Me.tab5Sound.Controls.Add(Me.radMono)
        Me.tab5Sound.Controls.Add(Me.lblChannels)
        Me.tab5Sound.Controls.Add(Me.cboSoundOutput)
        Me.tab5Sound.Controls.Add(Me.lblSoundOutput)
        Me.tab5Sound.Location = New System.Drawing.Point(4, 4)
        Me.tab5Sound.Size = New System.Drawing.Size(242, 214)
        Me.tab5Sound.Text = "Audio"
        Me.btnHelpMaxBuffer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpMaxBuffer.Location = New System.Drawing.Point(224, 184)
        Me.btnHelpMaxBuffer.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpMaxBuffer.Text = "?"
        Me.btnHelpMinBuffer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpMinBuffer.Location = New System.Drawing.Point(224, 136)
        Me.btnHelpMinBuffer.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpMinBuffer.Text = "?"
        Me.btnHelpFrequency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFrequency.Location = New System.Drawing.Point(224, 88)
        Me.btnHelpFrequency.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpFrequency.Text = "?"
        Me.btnHelpStereo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpStereo.Location = New System.Drawing.Point(224, 40)
        Me.btnHelpStereo.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpStereo.Text = "?"
        Me.btnHelpSoundOutput.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpSoundOutput.Location = New System.Drawing.Point(224, 8)
        Me.btnHelpSoundOutput.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpSoundOutput.Text = "?"
        Me.trkMaximumBuffer.LargeChange = 1
        Me.trkMaximumBuffer.Location = New System.Drawing.Point(8, 184)
        Me.trkMaximumBuffer.Maximum = 7
        Me.trkMaximumBuffer.Minimum = 1
        Me.trkMaximumBuffer.Size = New System.Drawing.Size(208, 45)
        Me.trkMaximumBuffer.Value = 1
        Me.lblMaximumBuffer.Location = New System.Drawing.Point(8, 168)
        Me.lblMaximumBuffer.Size = New System.Drawing.Size(208, 20)
        Me.lblMaximumBuffer.Text = "Max Sound Buffer:"
        Me.trkMinimumBuffer.LargeChange = 1
        Me.trkMinimumBuffer.Location = New System.Drawing.Point(8, 136)
        Me.trkMinimumBuffer.Maximum = 7
        Me.trkMinimumBuffer.Minimum = 1
        Me.trkMinimumBuffer.Size = New System.Drawing.Size(208, 45)
        Me.trkMinimumBuffer.Value = 1
        Me.lblMinimumBuffer.Location = New System.Drawing.Point(8, 120)
        Me.lblMinimumBuffer.Size = New System.Drawing.Size(208, 20)
        Me.lblMinimumBuffer.Text = "Min Sound Buffer:"
        Me.trkFrequency.LargeChange = 1
        Me.trkFrequency.Location = New System.Drawing.Point(8, 88)
        Me.trkFrequency.Maximum = 7
        Me.trkFrequency.Minimum = 1
        Me.trkFrequency.Size = New System.Drawing.Size(208, 45)
        Me.trkFrequency.Value = 1
        Me.lblFrequency.Location = New System.Drawing.Point(8, 72)
        Me.lblFrequency.Size = New System.Drawing.Size(224, 20)
        Me.lblFrequency.Text = "Sound Frequency:"
        Me.radStereo.Location = New System.Drawing.Point(160, 40)
        Me.radStereo.Size = New System.Drawing.Size(64, 20)
        Me.radStereo.Text = "Stereo"
        Me.radMono.Checked = True
        Me.radMono.Location = New System.Drawing.Point(104, 40)
        Me.radMono.Size = New System.Drawing.Size(56, 20)
        Me.radMono.Text = "Mono"
        Me.lblChannels.Location = New System.Drawing.Point(8, 40)
        Me.lblChannels.Size = New System.Drawing.Size(144, 20)
        Me.lblChannels.Text = "Sound Channel:"
        Me.cboSoundOutput.Items.Add("Normal (slower)")
        Me.cboSoundOutput.Items.Add("Exact (slowest)")
        Me.cboSoundOutput.Items.Add("Interrupts(emulated)")
        Me.cboSoundOutput.Items.Add("None")
        Me.cboSoundOutput.Location = New System.Drawing.Point(104, 8)
        Me.cboSoundOutput.Size = New System.Drawing.Size(112, 22)
        Me.lblSoundOutput.Location = New System.Drawing.Point(8, 8)
        Me.lblSoundOutput.Size = New System.Drawing.Size(128, 20)
        Me.lblSoundOutput.Text = "Sound Output:"
        Me.tabUAE.Controls.Add(Me.tab1Files)
        Me.tabUAE.Controls.Add(Me.tab2Chipset)
        Me.tabUAE.Controls.Add(Me.tab3Memory)
        Me.tabUAE.Controls.Add(Me.tab4Graphics)
        Me.tabUAE.Controls.Add(Me.tab5Sound)
        Me.tabUAE.Controls.Add(Me.tab6Floppies)
        Me.tabUAE.Controls.Add(Me.tab7HardDrive)
        Me.tabUAE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.tabUAE.SelectedIndex = 0
        Me.tabUAE.Size = New System.Drawing.Size(250, 240)
        Me.tab6Floppies.Controls.Add(Me.btnHelpFloppySpeed)
        Me.tab6Floppies.Controls.Add(Me.btnHelpDF3)
        Me.tab6Floppies.Controls.Add(Me.btnHelpDF2)
        Me.tab6Floppies.Controls.Add(Me.btnHelpDF1)
        Me.tab6Floppies.Controls.Add(Me.btnHelpDF0)
        Me.tab6Floppies.Controls.Add(Me.cboFloppySpeed)
        Me.tab6Floppies.Controls.Add(Me.lblFloppySpeed)
        Me.tab6Floppies.Controls.Add(Me.cboDF3)
        Me.tab6Floppies.Controls.Add(Me.cboDF2)
        Me.tab6Floppies.Controls.Add(Me.cboDF1)
        Me.tab6Floppies.Controls.Add(Me.cboDF0)
        Me.tab6Floppies.Controls.Add(Me.lblDF3)
        Me.tab6Floppies.Controls.Add(Me.lblDF2)
        Me.tab6Floppies.Controls.Add(Me.lblDF1)
        Me.tab6Floppies.Controls.Add(Me.lblDF0)
        Me.tab6Floppies.Location = New System.Drawing.Point(4, 4)
        Me.tab6Floppies.Size = New System.Drawing.Size(242, 214)
        Me.tab6Floppies.Text = "Disk"
        Me.btnHelpFloppySpeed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpFloppySpeed.Location = New System.Drawing.Point(224, 184)
        Me.btnHelpFloppySpeed.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpFloppySpeed.Text = "?"
        Me.btnHelpDF3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpDF3.Location = New System.Drawing.Point(224, 144)
        Me.btnHelpDF3.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpDF3.Text = "?"
        Me.btnHelpDF2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpDF2.Location = New System.Drawing.Point(224, 104)
        Me.btnHelpDF2.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpDF2.Text = "?"
        Me.btnHelpDF1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpDF1.Location = New System.Drawing.Point(224, 64)
        Me.btnHelpDF1.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpDF1.Text = "?"
        Me.btnHelpDF0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnHelpDF0.Location = New System.Drawing.Point(224, 24)
        Me.btnHelpDF0.Size = New System.Drawing.Size(12, 20)
        Me.btnHelpDF0.Text = "?"
        Me.cboFloppySpeed.Items.Add("Turbo")
        Me.cboFloppySpeed.Items.Add("100% Compatible")
        Me.cboFloppySpeed.Items.Add("200%")
        Me.cboFloppySpeed.Items.Add("400%")
        Me.cboFloppySpeed.Items.Add("800%")
        Me.cboFloppySpeed.Location = New System.Drawing.Point(104, 184)
        Me.cboFloppySpeed.Size = New System.Drawing.Size(112, 22)
        Me.lblFloppySpeed.Location = New System.Drawing.Point(8, 184)
        Me.lblFloppySpeed.Text = "Floppy Speed:"
        Me.cboDF3.Location = New System.Drawing.Point(8, 144)
        Me.cboDF3.Size = New System.Drawing.Size(208, 22)
        Me.cboDF2.Location = New System.Drawing.Point(8, 104)
        Me.cboDF2.Size = New System.Drawing.Size(208, 22)
        Me.cboDF1.Items.Add("2")
        Me.cboDF1.Location = New System.Drawing.Point(8, 64)
        Me.cboDF1.Size = New System.Drawing.Size(208, 22)
        Me.cboDF0.Items.Add("1")
        Me.cboDF0.Location = New System.Drawing.Point(8, 24)
        Me.cboDF0.Size = New System.Drawing.Size(208, 22)
        Me.lblDF3.Location = New System.Drawing.Point(8, 128)
        Me.lblDF3.Size = New System.Drawing.Size(100, 16)
        Me.lblDF3.Text = "Floppy Disk 3:"
        Me.lblDF2.Location = New System.Drawing.Point(8, 88)
        Me.lblDF2.Text = "Floppy Disk 2:"
        Me.lblDF1.Location = New System.Drawing.Point(8, 48)
        Me.lblDF1.Text = "Floppy Disk 1:"
        Me.lblDF0.Location = New System.Drawing.Point(8, 8)
        Me.lblDF0.Size = New System.Drawing.Size(96, 16)
        Me.lblDF0.Text = "Floppy Disk 0:"
        Me.Sticky.Text = "Label1"
        Me.picPushPin.Image = CType(resources.GetObject("picPushPin.Image"), System.Drawing.Image)
        Me.picPushPin.Location = New System.Drawing.Point(108, 241)
        Me.picPushPin.Size = New System.Drawing.Size(24, 32)
        Me.pnlCoverPushPin.Location = New System.Drawing.Point(96, 267)
        Me.pnlCoverPushPin.Size = New System.Drawing.Size(24, 24)
        Me.pnlCoverPushPin.Visible = False
        Me.ClientSize = New System.Drawing.Size(250, 256)
        Me.Controls.Add(Me.pnlCoverPushPin)
        Me.Controls.Add(Me.picPushPin)
        Me.Controls.Add(Me.pnlRed)
        Me.Controls.Add(Me.pnlGreen)
        Me.Controls.Add(Me.tabUAE)
        Me.Menu = Me.mnuHelp
        Me.Text = "Pocket UAE Launcher"
    End Sub

#End Region

End Class
