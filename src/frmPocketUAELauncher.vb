Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Public and without an initializer, so it holds Nothing until some code assigns it. Any
    ''' caller may overwrite it, so its value at a given moment depends on the order in which
    ''' assignments and reads happen.
    ''' </summary>
    Public path As String
    ''' <summary>
    ''' Also starts as Nothing. With Option Strict Off, concatenating Nothing into a string yields
    ''' an empty string rather than an error, but calling a String method on it directly throws a
    ''' NullReferenceException.
    ''' </summary>
    Public strExtraConfigItems As String
    ''' <summary>
    ''' On Windows CE, CreateProcess does not support security attributes, handle inheritance, an
    ''' environment block, a current directory or startup info. Those parameters are declared as
    ''' Integer so callers can pass 0 for each. A nonzero return means the process was created. Zero
    ''' means it failed.
    ''' </summary>
    Public Declare Function CreateProcess Lib "coredll.dll" (ByVal imageName As _
    String, ByVal cmdLine As String, ByVal lpProcessAttributes As Integer, ByVal _
    lpThreadAttributes As Integer, ByVal boolInheritHandles As Integer, ByVal _
    dwCreationFlags As Integer, ByVal lpEnvironment As Integer, ByVal _
    lpszCurrentDir As Integer, ByVal si As Integer, ByVal pi As Integer) As Integer



    ''' <summary>
    ''' Shared entry point. Application.Run shows this form and does not return until the form
    ''' closes, so the launcher exits when the form closes.
    ''' </summary>
    Public Shared Sub Main()
        ' The New expression builds the form before the message loop starts, which runs the
        ' constructor and so InitializeComponent. An exception thrown while the controls are built
        ' therefore surfaces here, before any window is shown.
        Application.Run(New frmPocketUAELauncher)
    End Sub


    'Required by the Visual Basic .NET Windows Form Designer
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any setup that reads or changes controls must go after InitializeComponent, because the
    ''' control fields are Nothing until that call assigns them.
    ''' </summary>
    Public Sub New()
        ' The base Form constructor has to run before InitializeComponent, because the designer
        ' code sets form properties and adds child controls to a form whose own state must already
        ' exist.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the base form's cleanup runs here.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls with Handles clauses. Assigning a new
    ''' control to one of these fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    ''' <summary>
    ''' A MenuItem is an entry inside a MainMenu. The MainMenu itself appears only after it is
    ''' assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents mnuPUAEHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MainMenu
    Friend WithEvents btnHelpSave As System.Windows.Forms.Button
    Friend WithEvents btnHelpConfigs As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    ''' <summary>
    ''' TextBox.Text returns an empty string rather than Nothing when the box is empty, so reading
    ''' it needs no Nothing check, but an empty name still has to be tested for explicitly.
    ''' </summary>
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 while no item is chosen. Assigning a value outside -1 through
    ''' Items.Count - 1 throws an ArgumentOutOfRangeException; for example, with 3 items the legal
    ''' range is -1 through 2.
    ''' </summary>
    Friend WithEvents cboConfigs As System.Windows.Forms.ComboBox
    Friend WithEvents lblConfigs As System.Windows.Forms.Label
    Friend WithEvents lblBy As System.Windows.Forms.Label
    Friend WithEvents lblPocketUAEL2 As System.Windows.Forms.Label
    Friend WithEvents lblPocketUAEL As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents chkFastCopper As System.Windows.Forms.CheckBox
    Friend WithEvents chkCPUCompatible As System.Windows.Forms.CheckBox
    Friend WithEvents cboKickstart As System.Windows.Forms.ComboBox
    Friend WithEvents lblKickstart As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar does not clamp on assignment. Setting Value below Minimum or above Maximum throws
    ''' an ArgumentException, so code that restores saved settings must check the range first. For
    ''' example, if Minimum were 0 and Maximum 10, a stored value of 12 would throw.
    ''' </summary>
    Friend WithEvents trkSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents lblSpeed As System.Windows.Forms.Label
    Friend WithEvents cboProcessor As System.Windows.Forms.ComboBox
    Friend WithEvents lblProcessor As System.Windows.Forms.Label
    Friend WithEvents cboHardFile As System.Windows.Forms.ComboBox
    Friend WithEvents cboHardDirectory As System.Windows.Forms.ComboBox
    Friend WithEvents lblDriveNote As System.Windows.Forms.Label
    Friend WithEvents pnlDriveNote As System.Windows.Forms.Panel
    Friend WithEvents lblHardFile As System.Windows.Forms.Label
    Friend WithEvents cboWidth As System.Windows.Forms.ComboBox
    Friend WithEvents lblScreenMode As System.Windows.Forms.Label
    Friend WithEvents lblFrameSkipping As System.Windows.Forms.Label
    Friend WithEvents lblBogoMemory As System.Windows.Forms.Label
    Friend WithEvents lblZ3Memory As System.Windows.Forms.Label
    Friend WithEvents trkFrameSkip As System.Windows.Forms.TrackBar
    Friend WithEvents trkBogoMemory As System.Windows.Forms.TrackBar
    Friend WithEvents trkZ3Memory As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' CheckBox.Checked is a Boolean. Under Option Strict Off it converts implicitly to and from
    ''' strings such as "True" and "False", and a string that is not a valid Boolean throws an
    ''' InvalidCastException at run time rather than failing to compile.
    ''' </summary>
    Friend WithEvents chkFullScreen As System.Windows.Forms.CheckBox
    Friend WithEvents trkFastMemory As System.Windows.Forms.TrackBar
    Friend WithEvents lblFastMemory As System.Windows.Forms.Label
    Friend WithEvents trkChipMemory As System.Windows.Forms.TrackBar
    Friend WithEvents chkFastBlitter As System.Windows.Forms.CheckBox
    Friend WithEvents lblChipMemory As System.Windows.Forms.Label
    Friend WithEvents btnHelpMaxBuffer As System.Windows.Forms.Button
    Friend WithEvents btnHelpMinBuffer As System.Windows.Forms.Button
    Friend WithEvents chkNTSC As System.Windows.Forms.CheckBox
    Friend WithEvents btnHelpFrequency As System.Windows.Forms.Button
    Friend WithEvents btnHelpStereo As System.Windows.Forms.Button
    Friend WithEvents btnHelpSoundOutput As System.Windows.Forms.Button
    Friend WithEvents lblChipset As System.Windows.Forms.Label
    Friend WithEvents trkMaximumBuffer As System.Windows.Forms.TrackBar
    Friend WithEvents lblMaximumBuffer As System.Windows.Forms.Label
    Friend WithEvents cboChipset As System.Windows.Forms.ComboBox
    Friend WithEvents trkMinimumBuffer As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinimumBuffer As System.Windows.Forms.Label
    Friend WithEvents trkFrequency As System.Windows.Forms.TrackBar
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share a parent container act as one group, so checking one of these two
    ''' clears the other. Moving either one to a different container breaks that link.
    ''' </summary>
    Friend WithEvents radStereo As System.Windows.Forms.RadioButton
    Friend WithEvents radMono As System.Windows.Forms.RadioButton
    Friend WithEvents lblChannels As System.Windows.Forms.Label
    Friend WithEvents cboSoundOutput As System.Windows.Forms.ComboBox
    Friend WithEvents lblSoundOutput As System.Windows.Forms.Label
    Friend WithEvents cboFloppySpeed As System.Windows.Forms.ComboBox
    Friend WithEvents lblFloppySpeed As System.Windows.Forms.Label
    ''' <summary>
    ''' The four drive combo boxes are declared from DF3 down to DF0. Declaration order has no
    ''' effect on layout or tab order, which come from the properties InitializeComponent sets.
    ''' </summary>
    Friend WithEvents cboDF3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDF2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDF1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDF0 As System.Windows.Forms.ComboBox
    Friend WithEvents btnHelpFastCopper As System.Windows.Forms.Button
    Friend WithEvents btnHelpCpuCompatible As System.Windows.Forms.Button
    Friend WithEvents btnHelpSpeed As System.Windows.Forms.Button
    Friend WithEvents btnHelpKickstart As System.Windows.Forms.Button
    Friend WithEvents btnHelpChipset As System.Windows.Forms.Button
    Friend WithEvents btnHelpProcessor As System.Windows.Forms.Button
    Friend WithEvents btnHelpNTSC As System.Windows.Forms.Button
    Friend WithEvents btnHelpFastBlitter As System.Windows.Forms.Button
    Friend WithEvents btnHelpFullScreen As System.Windows.Forms.Button
    Friend WithEvents lblHardDirectory As System.Windows.Forms.Label
    Friend WithEvents btnHelpSkipping As System.Windows.Forms.Button
    Friend WithEvents btnHelpScreenMode As System.Windows.Forms.Button
    Friend WithEvents btnHelpFloppySpeed As System.Windows.Forms.Button
    Friend WithEvents btnHelpDF3 As System.Windows.Forms.Button
    Friend WithEvents btnHelpDF2 As System.Windows.Forms.Button
    Friend WithEvents btnHelpDF1 As System.Windows.Forms.Button
    Friend WithEvents btnHelpDF0 As System.Windows.Forms.Button
    Friend WithEvents btnHelpHardDirectory As System.Windows.Forms.Button
    Friend WithEvents btnHelpHardFile As System.Windows.Forms.Button
    Friend WithEvents btnHelpBogoMemory As System.Windows.Forms.Button
    Friend WithEvents btnHelpZ3Memory As System.Windows.Forms.Button
    Friend WithEvents btnHelpFastMemory As System.Windows.Forms.Button
    Friend WithEvents btnHelpChipMemory As System.Windows.Forms.Button
    ''' <summary>
    ''' The numbers in these tab page names do not set their display order. Pages appear in the
    ''' order they are added to their TabControl's TabPages collection, and tab7HardDrive is
    ''' declared before tab6Floppies below.
    ''' </summary>
    Friend WithEvents tab1Files As System.Windows.Forms.TabPage
    Friend WithEvents tab2Chipset As System.Windows.Forms.TabPage
    Friend WithEvents tab3Memory As System.Windows.Forms.TabPage
    Friend WithEvents btnHelpKickstartKEY As System.Windows.Forms.Button
    Friend WithEvents cboKickstartKEY As System.Windows.Forms.ComboBox
    Friend WithEvents lblKickstartKEY As System.Windows.Forms.Label
    Friend WithEvents pnlCoverPushPin As System.Windows.Forms.Panel
    Friend WithEvents picPushPin As System.Windows.Forms.PictureBox
    Friend WithEvents Sticky As System.Windows.Forms.Label
    Friend WithEvents lblVGANote As System.Windows.Forms.Label
    ''' <summary>
    ''' These labels share the DF0 to DF3 suffixes of the combo boxes declared above. Renaming a
    ''' field also renames any Handles clause target that refers to it, so both must change
    ''' together.
    ''' </summary>
    Friend WithEvents lblDF0 As System.Windows.Forms.Label
    Friend WithEvents lblDF1 As System.Windows.Forms.Label
    Friend WithEvents lblDF2 As System.Windows.Forms.Label
    Friend WithEvents lblDF3 As System.Windows.Forms.Label
    Friend WithEvents pnlVGANote As System.Windows.Forms.Panel
    Friend WithEvents lblURL As System.Windows.Forms.Label
    Friend WithEvents picFloppy As System.Windows.Forms.PictureBox
    Friend WithEvents pnlConfigs As System.Windows.Forms.Panel
    Friend WithEvents pnlGreen As System.Windows.Forms.Panel
    Friend WithEvents pnlRed As System.Windows.Forms.Panel
    ''' <summary>
    ''' Declaring these pages after the others changes nothing at run time. Reordering tabs means
    ''' changing the order in which InitializeComponent adds them to the TabPages collection.
    ''' </summary>
    Friend WithEvents tab7HardDrive As System.Windows.Forms.TabPage
    Friend WithEvents tab6Floppies As System.Windows.Forms.TabPage
    Friend WithEvents tab4Graphics As System.Windows.Forms.TabPage
    Friend WithEvents tab5Sound As System.Windows.Forms.TabPage
#End Region

End Class
