' Holds the launcher form's load and launch logic. On load it checks that uae.exe and a roms
' folder sit beside the executable, fills the floppy, kickstart, key, hard file and folder lists
' from the subfolders, and then restores settings from .uaerc. The slider handlers turn positions
' into readable labels on the same unit scales that fLoadConfig uses when it puts saved numbers
' back into the sliders. Start writes the current settings to .uaerc through fBuildConfig and
' fWrite, then runs uae.exe. The shared path field is set in Load and used by every later file
' access, so Load must run before the other routines.
Imports System.IO

Partial Public Class frmPocketUAELauncher
    Inherits System.Windows.Forms.Form

    Private Sub frmPocketUAELauncher_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets pending window messages be handled before the folder scans begin.
        Application.DoEvents()
        On Error Resume Next ' BAD IDEA FOR PRODUCTION CODE, OK FOR HACKED TOGETHER APP

        ' path is the folder of the running assembly with no trailing backslash, so every later
        ' path is built as path & "\name".
        path = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Only uae.exe and the roms folder stop loading here; the disks, keys, hdd and configs
        ' folders are read without this kind of check.
        If Not (File.Exists(path & "\uae.exe")) Then
            MsgBox("ERROR: 'UAE.exe' could not be found.  Please make sure you are running this program from the same directory where you have the emulator installed.", MsgBoxStyle.Critical)
            Application.Exit()
            Exit Sub
        End If
        If Not (Directory.Exists(path & "\roms")) Then
            MsgBox("ERROR: The 'ROMS' directory could not be found.  Please make sure you are running this program from the same directory where you installed the emulator and that you have copied some ROM images into the 'ROMS' directory.", MsgBoxStyle.Critical)
            Application.Exit()
            Exit Sub
        End If

        'Fill floppy drive information
        Dim sortFloppy As New ArrayList
        ' The blank entry sorts ahead of any file name, so index 0 of each drive list means no
        ' disk, and fLoadConfig relies on this when it resets the drives.
        sortFloppy.Add("")
        For Each itmX In Directory.GetFiles(path & "\disks")
            ' Keeps files whose last three characters are ADF in any case, and cuts off path plus
            ' the 7 characters of "\disks\"; with path C:\UAE, C:\UAE\disks\game.adf becomes
            ' game.adf.
            If (itmX.ToUpper.Substring(Len(itmX) - 3, 3) = "ADF") Then sortFloppy.Add(itmX.Substring(Len(path) + 7, Len(itmX) - Len(path) - 7))
        Next

        sortFloppy.Sort()

        ' Each wrapper shares the items of sortFloppy but is a separate object, so each drive
        ' combo gets its own binding position and choosing a disk in one does not move the others.
        Dim myCollectionB As ArrayList = ArrayList.Synchronized(sortFloppy)
        Dim myCollectionC As ArrayList = ArrayList.Synchronized(sortFloppy)
        Dim myCollectionD As ArrayList = ArrayList.Synchronized(sortFloppy)

        Me.cboDF0.DataSource = sortFloppy
        Me.cboDF1.DataSource = myCollectionB
        Me.cboDF2.DataSource = myCollectionC
        Me.cboDF3.DataSource = myCollectionD

        Me.cboFloppySpeed.SelectedIndex = 1

        'Configuration
        If (Directory.Exists(path & "\configs")) Then
            fRefreshConfigs()
        Else
            Me.btnHelpConfigs.Visible = False
            Me.lblConfigs.Visible = False
            Me.cboConfigs.Visible = False
            Me.btnDelete.Visible = False
        End If


        'Fill for kickstart lists
        Dim sortKickstart As New ArrayList
        For Each itmX In Directory.GetFiles(path & "\roms")
            ' Names are uppercased before the 6 characters of "\roms\" are cut, so the list shows
            ' names such as KICK.ROM whatever their case on disk.
            If (itmX.ToUpper.Substring(Len(itmX) - 3, 3) = "ROM") Then sortKickstart.Add(itmX.ToUpper.Substring(Len(path) + 6, Len(itmX) - Len(path) - 6))
        Next

        ' Loading goes on after this message; with an empty list, the SelectedIndex = 0 below
        ' raises an error that On Error Resume Next passes over.
        If (sortKickstart.Count < 1) Then MsgBox("ERROR: No '.ROM' files were found in the ROMS folder", MsgBoxStyle.Critical)

        sortKickstart.Sort()

        Me.cboKickstart.DataSource = sortKickstart
        Me.cboKickstart.SelectedIndex = 0

        If Directory.Exists(path & "\keys") Then
            Dim sortKickKEY As New ArrayList
            sortKickKEY.Add("")
            For Each itmX In Directory.GetFiles(path & "\keys")
                ' "\keys\" is 6 characters long. The blank entry added first sorts to index 0, so
                ' the SelectedIndex = 1 below picks the first key file.
                If (itmX.ToUpper.Substring(Len(itmX) - 3, 3) = "KEY") Then sortKickKEY.Add(itmX.Substring(Len(path) + 6, Len(itmX) - Len(path) - 6))
            Next
            sortKickKEY.Sort()
            Me.cboKickstartKEY.DataSource = sortKickKEY
            Me.cboKickstartKEY.SelectedIndex = 1
        End If

        Dim sortHDFiles As New ArrayList
        sortHDFiles.Add("")
        For Each itmX In Directory.GetFiles(path & "\hdd")
            ' "\hdd\" is 5 characters long; SelectedIndex = 1 below preselects the first hard file
            ' after the blank entry.
            If (itmX.ToUpper.Substring(Len(itmX) - 3, 3) = "HDF") Then sortHDFiles.Add(itmX.Substring(Len(path) + 5, Len(itmX) - Len(path) - 5))
        Next

        sortHDFiles.Sort()

        Me.cboHardFile.DataSource = sortHDFiles
        Me.cboHardFile.SelectedIndex = 1

        Dim sortDirectories As New ArrayList
        sortDirectories.Add("")
        For Each itmX In Directory.GetDirectories(path)
            Dim strDir As Object
            ' Drops path and its backslash, leaving only the subfolder name, so every folder
            ' beside uae.exe is offered, roms and disks included.
            strDir = itmX.Trim().Substring(Len(path) + 1, Len(itmX) - Len(path) - 1)
            sortDirectories.Add(strDir)
        Next
        sortDirectories.Sort()
        Me.cboHardDirectory.DataSource = sortDirectories

        'Try to Load Config
        fLoadConfig("\.uaerc")

    End Sub

    Private Sub trkSpeed_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkSpeed.ValueChanged
        ' Positions 0 to 20 are numeric speeds, and 21 and 22 are the REAL and MAX settings, the
        ' same mapping fLoadConfig uses for cpu_speed.
        If Me.trkSpeed.Value <= 20 Then
            Me.lblSpeed.Text = "CPU/Chip (" & Me.trkSpeed.Value & ")"
        ElseIf Me.trkSpeed.Value = 21 Then
            Me.lblSpeed.Text = "CPU/Chip (REAL)"
        ElseIf Me.trkSpeed.Value = 22 Then
            Me.lblSpeed.Text = "CPU/Chip (MAX)"
        End If
    End Sub

    Private Sub trkChipMemory_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkChipMemory.ValueChanged
        ' One slider step is 512 KB; the default position of 4 set in fLoadConfig reads 2048
        ' kilobytes.
        Me.lblChipMemory.Text = "Chip Memory: (" & Me.trkChipMemory.Value * 512 & " kilobytes)"
    End Sub


    Private Sub trkFastMemory_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkFastMemory.ValueChanged
        Me.lblFastMemory.Text = "Fast Memory: (" & Me.trkFastMemory.Value & " megabytes)"
    End Sub


    Private Sub trkZ3Memory_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkZ3Memory.ValueChanged
        Me.lblZ3Memory.Text = "Zoro III Memory: (" & Me.trkZ3Memory.Value & " megabytes)"

    End Sub

    Private Sub trkBogoMemory_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkBogoMemory.ValueChanged
        ' One step is 256 KB, so position 2 reads 512 kilobytes.
        Me.lblBogoMemory.Text = "Bogo Memory: (" & Me.trkBogoMemory.Value * 256 & " kilobytes)"
    End Sub

    Private Sub trkFrameSkip_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkFrameSkip.ValueChanged
        Me.lblFrameSkipping.Text = "Frame Skipping: (" & Me.trkFrameSkip.Value & " frames)"
    End Sub

    Private Sub trkFrequency_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkFrequency.ValueChanged
        ' Seven positions map to fixed rates. fLoadConfig uses this table in reverse, and a saved
        ' rate outside it leaves the slider where it was.
        If Me.trkFrequency.Value = 1 Then
            Me.lblFrequency.Text = "Sound Frequency: 5kHz non-standard"
        ElseIf Me.trkFrequency.Value = 2 Then
            Me.lblFrequency.Text = "Sound Frequency: (11,025 Hz)"
        ElseIf Me.trkFrequency.Value = 3 Then
            Me.lblFrequency.Text = "Sound Frequency: (15,000 Hz)"
        ElseIf Me.trkFrequency.Value = 4 Then
            Me.lblFrequency.Text = "Sound Frequency: (22,050 Hz)"
        ElseIf Me.trkFrequency.Value = 5 Then
            Me.lblFrequency.Text = "Sound Frequency: (32,000 Hz)"
        ElseIf Me.trkFrequency.Value = 6 Then
            Me.lblFrequency.Text = "Sound Frequency: (44,100 Hz)"
        ElseIf Me.trkFrequency.Value = 7 Then
            Me.lblFrequency.Text = "Sound Frequency: (48,000 Hz)"
        End If
    End Sub

    Private Sub trkMinimumBuffer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkMinimumBuffer.ValueChanged
        ' The label multiplies fToBinary of the position by 2048. fLoadConfig goes the other way,
        ' dividing the saved byte count by 2048 and passing the result through fToInteger.
        Me.lblMinimumBuffer.Text = "Min Sound Buffer: (" & fToBinary(Me.trkMinimumBuffer.Value) * 2048 & " bytes)"
    End Sub

    Private Sub trkMaximumBuffer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkMaximumBuffer.ValueChanged
        Me.lblMaximumBuffer.Text = "Max Sound Buffer: (" & fToBinary(Me.trkMaximumBuffer.Value) * 2048 & " bytes)"
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        Application.Exit()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        'Setup our configuration file and run

        Me.btnStart.Enabled = False


        ' The config is written before uae.exe starts, so the emulator gets the settings as they
        ' are shown on screen.
        fWrite(".uaerc", fBuildConfig, False)

        Execute(path + "\uae.exe", "")


        ' While the push-pin panel is visible the launcher stays open for another run and Start is
        ' enabled again; otherwise the app exits once the launch step returns.
        If (Me.pnlCoverPushPin.Visible) Then
            Me.btnStart.Enabled = True
        Else
            Application.Exit()
        End If

    End Sub


    '*******************************************************
    '
    'GENERAL FUNCTIONS AND ROUTINES
    '
    '*******************************************************


    Public Function fFixString(ByVal StringIn As String)
        On Error GoTo ErrHand
        ' The text is returned whole, so each line of .uaerc names the chosen file or folder.
        Return StringIn
ErrHand:
        MsgBox("Error during 'fFixString' with data of '" & StringIn & "'")
    End Function

    Public Function fLoadConfig(ByVal sFilename As String)
        On Error GoTo ErrHand
        If Not (File.Exists(path & "\" & sFilename)) Then
            MsgBox("ERROR: The configuration file '" & sFilename & "' could not be found.", MsgBoxStyle.Critical)
            Exit Function
        End If
        ' Every control is reset to a default first, so a key missing from the file shows its
        ' default rather than a value left by an earlier load. cboKickstart is not reset and keeps
        ' its current pick.
        Me.tabUAE.SelectedIndex = 0
        Me.cboProcessor.SelectedIndex = 0
        Me.cboChipset.SelectedIndex = 0
        Me.cboKickstartKEY.SelectedIndex = 0
        Me.trkSpeed.Value = 8
        Me.trkChipMemory.Value = 4
        Me.trkFastMemory.Value = 0
        Me.trkZ3Memory.Value = 0
        Me.trkBogoMemory.Value = 0
        Me.cboWidth.SelectedIndex = 0
        Me.trkFrameSkip.Value = 4
        Me.cboSoundOutput.SelectedIndex = 0
        Me.trkFrequency.Value = 4
        Me.trkMinimumBuffer.Value = 4
        Me.trkMaximumBuffer.Value = 4
        Me.cboDF0.SelectedIndex = 0
        Me.cboDF1.SelectedIndex = 0
        Me.cboDF2.SelectedIndex = 0
        Me.cboDF3.SelectedIndex = 0
        Me.cboHardFile.SelectedIndex = 0
        Me.cboHardDirectory.SelectedIndex = 0
        Me.cboKickstartKEY.SelectedIndex = 0

        Dim objReader As System.IO.StreamReader = System.IO.File.OpenText(path & sFilename)
        ' Seeded with non-empty text so the loop starts. It ends after reading an empty line or
        ' the end of the file, because VB treats Nothing as equal to "".
        Dim strLineIn As String = "start"
        Dim strKey As String
        Dim strValue As String
        Me.strExtraConfigItems = ""
        ' Becomes True once a joyport1 line is met; from then on, lines with keys not handled
        ' below are collected.
        Dim blnParseExtra As Boolean = False
        While (strLineIn <> "")

            strLineIn = objReader.ReadLine
            ' The key is the text before the last "=", lowercased. The value starts just after
            ' that "=": Mid is 1-based and LastIndexOf is 0-based, hence the +2. For "ntsc=true",
            ' the "=" is at index 4, the key is "ntsc" and the value is "true". A value containing
            ' "=" is split at its last one. A line without "=" has an empty key, so it is not
            ' read as the setting before it.
            strKey = Mid(strLineIn, 1, Math.Max(0, strLineIn.LastIndexOf("="))).ToLower
            strValue = Mid(strLineIn, strLineIn.LastIndexOf("=") + 2, Len(strLineIn) - Len(strKey))

            ' Keys are matched in lowercase, but values are compared exactly as written, so "AGA"
            ' does not match "aga".
            Select Case strKey
                Case "cpu_type"
                    Me.cboProcessor.Text = strValue
                Case "chipset"
                    Select Case strValue
                        Case "ecs"
                            ' Any other chipset value leaves index 0 from the reset.
                            Me.cboChipset.SelectedIndex = 1
                        Case "ecs_agnus"
                            Me.cboChipset.SelectedIndex = 2
                        Case "ecs_denise"
                            Me.cboChipset.SelectedIndex = 3
                        Case "aga"
                            Me.cboChipset.SelectedIndex = 4
                    End Select
                Case "kickstart_rom_file"
                    ' Drops the first five characters, so a value of roms\KICK.ROM selects
                    ' KICK.ROM, matching the folder-free names listed in Load.
                    Me.cboKickstart.Text = Mid(strValue, 6, Len(strValue) - 5)
                Case "kickstart_key_file"
                    Me.cboKickstartKEY.Text = Mid(strValue, 6, Len(strValue) - 5)
                Case "cpu_speed"
                    Select Case strValue
                        Case "real"
                            Me.trkSpeed.Value = 21
                        Case "max"
                            Me.trkSpeed.Value = 22
                        Case Else
                            ' Numeric text converts implicitly, so "8" sets position 8; text that
                            ' is not a number raises an error, and ErrHand passes over it.
                            Me.trkSpeed.Value = strValue
                    End Select
                Case "cpu_compatible"
                    ' The text is converted to Boolean, so true and false work; other text raises
                    ' an error that ErrHand passes over.
                    Me.chkCPUCompatible.Checked = strValue
                Case "fast_copper"
                    Me.chkFastCopper.Checked = strValue
                Case "floppy0"
                    ' Drops the first six characters, so disks\game.adf selects game.adf as listed
                    ' in Load.
                    Me.cboDF0.Text = Mid(strValue, 7, Len(strValue) - 6)
                Case "floppy1"
                    Me.cboDF1.Text = Mid(strValue, 7, Len(strValue) - 6)
                Case "floppy2"
                    Me.cboDF2.Text = Mid(strValue, 7, Len(strValue) - 6)
                Case "floppy3"
                    Me.cboDF3.Text = Mid(strValue, 7, Len(strValue) - 6)
                Case "floppy_speed"
                    Select Case strValue
                        Case "0"
                            Me.cboFloppySpeed.SelectedIndex = 0
                        Case "100"
                            Me.cboFloppySpeed.SelectedIndex = 1
                        Case "200"
                            Me.cboFloppySpeed.SelectedIndex = 2
                        Case "400"
                            Me.cboFloppySpeed.SelectedIndex = 3
                        Case "800"
                            Me.cboFloppySpeed.SelectedIndex = 4
                    End Select
                Case "sound_output"
                    Select Case strValue
                        Case "normal"
                            Me.cboSoundOutput.SelectedIndex = 0
                        Case "exact"
                            Me.cboSoundOutput.SelectedIndex = 1
                        Case "interrupts"
                            Me.cboSoundOutput.SelectedIndex = 2
                        Case "none"
                            Me.cboSoundOutput.SelectedIndex = 3
                    End Select
                Case "sound_channels"
                    Select Case strValue
                        Case "mono"
                            Me.radMono.Checked = True
                        Case "stereo"
                            Me.radStereo.Checked = True
                    End Select
                Case "sound_frequency"
                    ' Only these seven rates move the slider; for example, 44100 gives position 6.
                    If CDbl(strValue) = 5000 Then
                        Me.trkFrequency.Value = 1
                    ElseIf CDbl(strValue) = 11025 Then
                        Me.trkFrequency.Value = 2
                    ElseIf CDbl(strValue) = 15000 Then
                        Me.trkFrequency.Value = 3
                    ElseIf CDbl(strValue) = 22050 Then
                        Me.trkFrequency.Value = 4
                    ElseIf CDbl(strValue) = 32000 Then
                        Me.trkFrequency.Value = 5
                    ElseIf CDbl(strValue) = 44100 Then
                        Me.trkFrequency.Value = 6
                    ElseIf CDbl(strValue) = 48000 Then
                        Me.trkFrequency.Value = 7
                    End If
                Case "sound_min_buff"
                    ' For example, 8192 bytes gives 4, which is then passed through fToInteger.
                    Me.trkMinimumBuffer.Value = fToInteger(CInt(CDbl(strValue) / 2048))
                Case "sound_max_buff"
                    Me.trkMaximumBuffer.Value = fToInteger(CInt(CDbl(strValue) / 2048))
                Case "hardfile"
                    ' Drops the first 18 characters of the value and keeps the rest.
                    Me.cboHardFile.Text = Mid(strValue, 19, Len(strValue) - 18)
                Case "filesystem"
                    ' Starts at the eighth character and takes the length minus the 0-based index
                    ' of the last ":" minus 1; for xxxxxx:games (12 characters, last ":" at index
                    ' 6) this takes 5 characters from position 8, giving games.
                    Me.cboHardDirectory.Text = Mid(strValue, 8, Len(strValue) - strValue.LastIndexOf(":") - 1)
                Case "gfx_width"
                    ' Only "320" selects the first width; any other value selects the second.
                    If strValue = "320" Then
                        Me.cboWidth.SelectedIndex = 0
                    Else
                        Me.cboWidth.SelectedIndex = 1
                    End If
                Case "gfx_framerate"
                    Me.trkFrameSkip.Value = strValue
                Case "gfx_fullscreen_amiga"
                    If strValue = "yes" Then
                        Me.chkFullScreen.Checked = True
                    Else
                        Me.chkFullScreen.Checked = False
                    End If
                Case "immediate_blits"
                    Me.chkFastBlitter.Checked = strValue
                Case "ntsc"
                    If strValue = "true" Then
                        Me.chkNTSC.Checked = True
                    Else
                        Me.chkNTSC.Checked = False
                    End If
                Case "chipmem_size"
                    ' The saved number is a slider position, not a size, so chipmem_size=4 shows
                    ' 2048 kilobytes.
                    Me.trkChipMemory.Value = strValue
                Case "bogomem_size"
                    Me.trkBogoMemory.Value = strValue
                Case "fastmem_size"
                    Me.trkFastMemory.Value = strValue
                Case "z3mem_size"
                    Me.trkZ3Memory.Value = strValue

                Case Else
                    ' Unhandled lines are kept whole, one per line, in strExtraConfigItems, but
                    ' only after a joyport1 line has been read. The joyport1 line itself is not
                    ' kept, because the flag is set after this check.
                    If blnParseExtra Then
                        Me.strExtraConfigItems = Me.strExtraConfigItems & strLineIn & vbNewLine
                    End If
                    If strKey = "joyport1" Then blnParseExtra = True
            End Select
        End While

        ' The reader is closed here only when the loop ends normally.
        objReader.Close()
        objReader = Nothing
        strLineIn = Nothing
        strKey = Nothing
        strValue = Nothing
        Exit Function
ErrHand:
        ' Resume Next continues with the statement after the one that failed, so a bad value skips
        ' only its own assignment and parsing goes on.
        Resume Next
    End Function

End Class
